/*
 * Holds the data for one chart page: its name, the name of its chart, a page index, a Cap value,
 * an int-to-int map and a list of DataPoint values. Each property is a plain field read or write
 * inside a try/catch that logs through ErrorReporter and rethrows with the original stack trace.
 * Only Area derives a value, and it derives it from Cap. Nothing validates input, so the setters
 * accept null and any number.
 */
using System;
using System.Collections.Generic;

namespace Helpers
{
    public class ChartPageData
    {
        private string name;
        private string chartName;
        private int pageIndex;
        private double cap;
        /// <summary>
        /// This starts empty, so an instance built by the default or name constructor can be filled
        /// without a null check. Setting IndexMap to null replaces it.
        /// </summary>
        private Dictionary<int, int> indexMap = new Dictionary<int, int>();
        /// <summary>
        /// This starts as an empty list too. The list constructor replaces it.
        /// </summary>
        private List<DataPoint> points = new List<DataPoint>();

        public ChartPageData()
        {
        }

        /// <summary>
        /// This stores the caller's list reference itself, so later changes made through either
        /// reference are seen by both. Passing null leaves Points null.
        /// </summary>
        public ChartPageData(List<DataPoint> points)
        {
            this.points = points;
        }

        /// <summary>
        /// This goes through the Name setter. ChartName stays null, and PageIndex and Cap stay 0,
        /// until they are set.
        /// </summary>
        public ChartPageData(string name)
        {
            Name = name;
        }

        public string ChartName
        {
            get
            {
                try
                {
                    return chartName;
                }
                catch (Exception ex)
                {
                    // Getters log with the instance only. Setters also pass the incoming value.
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    // No check is made here, so null is stored. A page with a null ChartName then
                    // matches only a chart whose Name is also null under string.Equals.
                    chartName = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        public Dictionary<int, int> IndexMap
        {
            get
            {
                try
                {
                    return indexMap;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    indexMap = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        public int PageIndex
        {
            get
            {
                try
                {
                    return pageIndex;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    // Any int, including a negative one, is stored unchanged.
                    pageIndex = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        public List<DataPoint> Points
        {
            get
            {
                try
                {
                    return points;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    // This replaces the reference and does not copy items. The former list is left
                    // as it was.
                    points = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        public string Name
        {
            get
            {
                try
                {
                    return name;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    name = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        public double Cap
        {
            get
            {
                try
                {
                    return cap;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }

            set
            {
                try
                {
                    // The value is stored as given. Area reads it on every access, so a change
                    // here shows up in the next Area read.
                    cap = value;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogErrorWithArgs(ex, this, value);
                    throw;
                }
            }
        }

        /// <summary>
        /// Computed on every read from Cap and never stored. This is the circle
        /// area formula π·d²/4, so a value of 10 gives about 78.54 and a value of 0 gives 0.
        /// </summary>
        public double Area
        {
            get
            {
                try
                {
                    // Squaring drops the sign, so a Cap of -10 gives the same 78.54 as 10. A NaN
                    // Cap gives NaN.
                    return Math.PI * (Cap * Cap) / 4d;
                }
                catch (Exception ex)
                {
                    ErrorReporter.LogError(ex, this);
                    throw;
                }
            }
        }
    }
}

/*
 * Turns measurement source files into lists of samples, from three formats: a line-based text
 * file, a text file of fixed 61-character records, and an Access database table. Each reader first
 * loads its source, returns an empty list with sExecutionMessage set when the source is missing or
 * unusable, and otherwise builds samples tagged with the source path. The fixed-record reader and
 * the database reader both set the shared Scale member from the file and divide each reading by
 * it. Any unexpected exception has the method's local state logged and is then rethrown unchanged.
 */
using System;
using Sample = Helpers.DataPoint;
using System.Collections.Generic;
using System.Data.OleDb;
using System.IO;
using System.Linq;

using Cyritia.DataSets;
using Cyritia.DataSets.DsAccessTableAdapters;

namespace Helpers
{

	public partial class ChartBuilder
	{

		/// <summary>
		/// Reads the source file and converts each line after the header into a sample.
		/// </summary>
		/// <param name="sFormattedString">Path of the source file.</param>
		/// <param name="sExecutionMessage">Error text, empty on success.</param>
		/// <returns>The samples read.</returns>
		private static List<Sample> ParseRows(string sFormattedString, out string sExecutionMessage)
		{

			List<Sample> m_Measuerments = null;
			string sWorkingString = null;
			String[] arrAllStrings = null;
			String[] arrWorkingString = null;
			Int32 iIndex = 0;
			Sample measurement = null;
			sExecutionMessage = null;
			try
			{
				m_Measuerments = new List<Sample>();
				// The text is read through ReadFileText, and a non-empty message from it means no
				// samples are produced.
				sWorkingString = ReadFileText(sFormattedString, out sExecutionMessage);
				if (!string.IsNullOrEmpty(sExecutionMessage))
				{
					m_Measuerments.Clear();
					return m_Measuerments;
				}

				// The split uses Environment.NewLine exactly, so on Windows a file whose lines end
				// in a bare line feed stays one element.
				arrAllStrings = sWorkingString.Split(new string[] { Environment.NewLine }, StringSplitOptions.None);
				// The first 43 lines are a header. Each record after it spans four lines: an id
				// line, one line not read, then Zaman, then Yuk.
				arrWorkingString = arrAllStrings.Skip(43).ToArray();
				for (iIndex = 0; iIndex < arrWorkingString.Length; iIndex++)
				{
					measurement = new Sample() { 
					Id = Convert.ToInt32(arrWorkingString[iIndex].Trim()) + 1,
					RowIndex = 0,
					Yuk = Convert.ToDouble(arrWorkingString[iIndex + 3].Replace('.', ',')),
					Zaman = Convert.ToDouble(arrWorkingString[iIndex + 2].Replace('.', ',')),
					DosyaPath = sFormattedString
					};
					m_Measuerments.Add(measurement);

					iIndex = iIndex + 3;
					// Stops when fewer than four lines follow the current record, so trailing
					// lines that make no whole record are never parsed as one.
					if (iIndex >= arrWorkingString.Length - 4)
					{
						break;
					}
				}
				return m_Measuerments;
			}
			catch (Exception e)
			{
				// The inputs and all locals are logged, and the exception is then rethrown so the
				// caller still sees the failure.
				ErrorReporter.Log(e, sFormattedString, sExecutionMessage, m_Measuerments, sWorkingString, arrAllStrings, arrWorkingString, iIndex, measurement);
				throw;
			}
		}
        
		/// <summary>
		/// Reads the source file as fixed-width records and converts the values of each
		/// active channel into samples scaled by the target volume flow.
		/// </summary>
		/// <param name="sFormattedString">Path of the source file.</param>
		/// <param name="sExecutionMessage">Error text, empty on success.</param>
		/// <returns>The samples read.</returns>
		private List<Sample> ParseScaledRecords(string sFormattedString, out string sExecutionMessage)
		{

				List<Sample> m_Measuerments = null; 
				string sWorkingString = null;
				List<string> sListRecords = null;            
                Int32 iIndex = 0, iStartIndex = 0;
                String[] arrStrRecords = null;
				List<Int32> arriChannels = null;
				Int32 iIndex1 = 0, iOffsetCounter = 0, iThresholdIndex = 0;
				double dThreshold = 0;
				Exception exception = null;
				Int32 iPointCounter = -1, iChannel = 0, iValueIndex = 0;
				double dPosition = 0, dReading = 0;
				Sample m_OnlineResult1 = null, m_Header = null;
				sExecutionMessage = null;
         
			try
			{
				Dictionary<int, double> thresholds;

				m_Measuerments = new List<Sample>();
				sWorkingString = ReadFileText(sFormattedString, out sExecutionMessage);
				if (!string.IsNullOrEmpty(sExecutionMessage))
				{
					m_Measuerments.Clear();
					return m_Measuerments;
				}

				// Line breaks are removed first, so the records are cut by position across the
				// whole text, not by line.
				sWorkingString = sWorkingString.Replace(Environment.NewLine, "");
				sListRecords = new List<string>();
				iIndex = 1;
				// Record n starts at (n - 1) * 61. Record 1 starts at 0, record 2 at 61, and so
				// on. The loop ends when a start lands exactly on the text length.
				while (iIndex < sWorkingString.Length + 1)
				{
					if (iIndex == 1)
					{
						iStartIndex = 0;
					}
					else
					{
						iStartIndex = (iIndex - 1) * 61;
					}
					if (iStartIndex == sWorkingString.Length)
					{
						break;
					}

                    // Null characters are stripped, and the rest is passed through
                    // FilterCharacters after the 61-character slice is taken. The removal
                    // therefore never shifts where the next record begins.
                    sListRecords.Add(FilterCharacters(sWorkingString.Substring(iStartIndex, 61).Replace("\0", string.Empty)));

					iIndex++;
				}
				arrStrRecords = sListRecords.ToArray();
				arriChannels = new List<Int32>();
				// Records 200 to 223 are 24 channel flags. A record equal to the marker text makes
				// channel iIndex1 - 199 active, which gives numbers 1 to 24. For example, record
				// 203 means channel 4.
				for (iIndex1 = 200; iIndex1 < 224; iIndex1++)
				{

					if (arrStrRecords[iIndex1].Trim() == ResourceStrings.GetMessage(48889))
					{
						arriChannels.Add(iIndex1 - 199);
						// Scale is taken from the record 29 slots after the first active channel
						// of this file.
						if (arriChannels.Count == 1)
						{
							Scale = Convert.ToDouble(arrStrRecords[iIndex1 + 29].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454))) / 1000;
						}
					}

				}
				// Scale is checked before the channel count. A file with no active channel still
				// reaches this test with whatever Scale already holds.
				if (Scale <= 0)
				{
                    sExecutionMessage = ResourceStrings.GetMessage(51923);
					m_Measuerments.Clear();
					return m_Measuerments;
				}
				if (arriChannels.Count == 0)
				{
                    sExecutionMessage = ResourceStrings.GetMessage(52069);
					m_Measuerments.Clear();
					return m_Measuerments;
				}
				thresholds = new Dictionary<int, double>();
				iOffsetCounter = 0;
                // Every 20th record from 224 to 684 holds one channel's threshold, which makes 24
                // values. The key works out to 1 plus the step count. For example, record 244
                // gives 244 - 223 - 19 = 2, so the keys match channel numbers 1 to 24.
                for (iThresholdIndex = 224; iThresholdIndex < 685; iThresholdIndex += 20)
				{
					dThreshold = Convert.ToDouble(arrStrRecords[iThresholdIndex].Replace(ResourceStrings.GetMessage(48451), ResourceStrings.GetMessage(48454)));
					thresholds[iThresholdIndex - 223 - iOffsetCounter * 19] = dThreshold;
					iOffsetCounter++;
				}
				// A file with channel 2 or 3 active is rejected as a whole, even if other channels
				// are also active. Unlike the other early returns, this one is also written to the
				// log.
				if (arriChannels.Any(Set => (Set.Equals(2) || Set.Equals(3))))
				{
                    sExecutionMessage = ResourceStrings.GetMessage(52162);
					m_Measuerments.Clear();
					exception = new Exception(sExecutionMessage);
					ExceptionDataSetter.AddData(exception, "sFormattedString:" + sFormattedString, sFormattedString);
					Logger.WriteLog(exception);
					return m_Measuerments;
				}

                // Channels are read in ascending order because the flags were scanned in record
                // order.
                foreach (int Channel in arriChannels)
				{
					iChannel = Channel;
					iPointCounter = -1;

					// Each channel's samples start with a zero header sample whose Id is the
					// channel number, so a caller can find where one channel's run begins.
					m_Header = new Sample();
					m_Header.Yuk = 0;
					m_Header.Zaman = 0;
					m_Header.DosyaPath = sFormattedString;
					m_Header.Id = iChannel;
					m_Measuerments.Add(m_Header);

                    // Each channel owns a block of 1000 records starting at 704. For example,
                    // channel 4 covers records 3704 to 4703.
                    for (iValueIndex = 704 + (iChannel - 1) * 1000; iValueIndex < 704 + iChannel * 1000; iValueIndex++)
					{
						// The counter starts again for each channel, so each channel's x positions
						// run from 0 at 0.265 per point. It wraps to 0 once it passes 1000.
						iPointCounter++;
						if (iPointCounter > 1000)
						{
							iPointCounter = 0;
						}
						// The position advances even for readings that are skipped below. A
						// dropped point therefore leaves a gap in Zaman instead of shifting later
						// points. For example, point 10 sits at 2.65.
						dPosition = iPointCounter * 0.265;

						// The marker text ends this channel's block early. The next channel still
						// starts at its own fixed offset.
						if (arrStrRecords[iValueIndex].Trim() == ResourceStrings.GetMessage(49005))
						{
							break;
						}

						dReading = Convert.ToDouble(arrStrRecords[iValueIndex].Replace('.', ','));
						// Only readings from 0 up to this channel's threshold, inclusive, are
						// kept. A kept reading is divided by Scale, and Index records the record
						// it came from.
						if (dReading >= 0)
						{
							if (dReading <= thresholds[iChannel])
							{
								m_OnlineResult1 = new Sample();
								
								m_OnlineResult1.Id = iChannel;
								m_OnlineResult1.Yuk = dReading / Scale;
								m_OnlineResult1.Zaman = dPosition;
								m_OnlineResult1.DosyaPath = sFormattedString;
								m_OnlineResult1.Index = iValueIndex;
								m_Measuerments.Add(m_OnlineResult1);
							}
						}
					}
				}
				return m_Measuerments;
			}
			catch (Exception e)
			{
				// The object and every local are collected in declaration order so the log shows
				// how far parsing got before the failure.
				object[] paramsArray = new object[] {                                                
                                                this, 
                                                sFormattedString, 
                                                sExecutionMessage, 
                                                m_Measuerments,
                                                sWorkingString, 
                                                sListRecords,
                                                iIndex, 
                                                iStartIndex, 
                                                arrStrRecords,
                                                arriChannels,
                                                iIndex1,
                                                iOffsetCounter,
                                                iThresholdIndex,
                                                dThreshold,
                                                exception,
                                                iPointCounter,
                                                iChannel,
                                                iValueIndex,
                                                dPosition,
                                                dReading,
                                                m_OnlineResult1,
                                                m_Header
                                            };
				ErrorReporter.LogParameters(e, paramsArray);				
				throw;
			}
		}

        /// <summary>
        /// Reads the raw values from the Access database file into samples.
        /// </summary>
        /// <param name="sFormattedString">Path of the database file.</param>
        /// <param name="sExecutionMessage">Error text, empty on success.</param>
        /// <returns>The samples read.</returns>
        private List<Sample> LoadFromDatabase(string sFormattedString, out string sExecutionMessage)
        {

            List<Sample> m_Measuerments = null;            
            BetonGrafikTableAdapter m_BetonGrafikTableAdapter = null;
            DsAccess.BetonGrafikDataTable m_DataTable = null;
            OleDbException oleDbExceptionError = null;
            Exception exception = null;
            Int32 iIndex = 0, iInnerIndex = 0;
            DsAccess.BetonGrafikRow m_BetonGrafikRow = null;
            String[] values = null;
            Sample measurements = null;
            long? logId = null;
            sExecutionMessage = "";
            
            try
            {
                sExecutionMessage = "";
                m_Measuerments = new List<Sample>();
                if (!File.Exists(sFormattedString))
                {                    
                    m_Measuerments.Clear();
                    sExecutionMessage = ResourceStrings.GetMessage(50522) + sFormattedString;
                    return m_Measuerments;
                }
                // The message prefix and the path are stored in TextResources.SecondaryText. That
                // same text is then handed to Fill and, on a database error, written to the log.
                TextResources.SecondaryText = ResourceStrings.GetMessage(50607) + sFormattedString;
                m_BetonGrafikTableAdapter = new BetonGrafikTableAdapter();
                m_DataTable = new DsAccess.BetonGrafikDataTable();                
                try
                {
					m_BetonGrafikTableAdapter.Fill(m_DataTable, TextResources.SecondaryText);
                }
                catch (OleDbException e)
                {
                    oleDbExceptionError = e;
                    m_Measuerments.Clear();
                    sExecutionMessage = GetOleDBExceptionDescription(oleDbExceptionError) + ResourceStrings.GetMessage(50706);
                    string sLogMessage = "Attemted to connect to:" + TextResources.SecondaryText;
                    logId = null;
                    ExceptionDataSetter.WriteLog(oleDbExceptionError, sLogMessage, logId, new string[0]);
                    return m_Measuerments;
                }
                catch (Exception ex)
                {
                    exception = ex;
                    m_DataTable = null;
                    Logger.WriteLog(exception);
                }
				if ((m_DataTable == null) || m_DataTable.Rows.Count == 0)
				{                    
					m_Measuerments.Clear();
					sExecutionMessage = "Die angegebene Datei hatte keinen Beton Grafik Rohdaten!";
                    return m_Measuerments;
                }
                // Scale comes from the first row only, divided by 10, and applies to the readings
                // of every row.
                Scale = Convert.ToDouble(m_DataTable.Rows[0][ResourceStrings.GetMessage(164)]) / 10;
                if (Scale <= 0)
                {                    
					sExecutionMessage = "Es ist kein Sollvolumenstrom in der Datei!";
					m_Measuerments.Clear();
                    return m_Measuerments;
                }

                for (iIndex = 0; iIndex < (m_DataTable.Rows.Count); iIndex++)
                {
                    m_BetonGrafikRow = (DsAccess.BetonGrafikRow)m_DataTable.Rows[iIndex];
                    // A row with empty raw data ends the read with an empty list and the
                    // no-raw-data error text.
                    if (String.IsNullOrEmpty(m_BetonGrafikRow.f1t32))                    
                    {                        
                        m_Measuerments.Clear();
                        sExecutionMessage = "Die angegebene Datei hatte keinen Beton Grafik Rohdaten!";
                        return m_Measuerments;
                    }

                    // The raw column holds values separated by semicolons, and empty entries are
                    // removed, so ";;" between values does not create a sample.
                    values = m_BetonGrafikRow.f1t32.Split(new string[] { ";" }, StringSplitOptions.RemoveEmptyEntries);
                    if (values.Length == 0)
                    {                        
                        m_Measuerments.Clear();
                        sExecutionMessage = "There was a problem with the source string";
                        return m_Measuerments;
                    }
                    // Values are read in pairs, with Yuk first and Zaman second. Integer division
                    // drops an odd last value. For example, "5;1;7;2;9" gives two samples, and the
                    // 9 is ignored.
                    for(iInnerIndex = 0; iInnerIndex < (values.Length/2); iInnerIndex++)
                    {
                        measurements = new Sample();
                        // Unlike the text readers, these values are converted with the current
                        // culture and no point-to-comma replacement.
                        measurements.Yuk = Convert.ToDouble(values[2*iInnerIndex])/Scale;
                        measurements.Zaman = Convert.ToDouble(values[2 * iInnerIndex + 1]);
                        measurements.DosyaPath = sFormattedString;               
                        // Id is the 1-based row number, so all samples from one row share it.
                        measurements.Id = iIndex + 1;
                        m_Measuerments.Add(measurements);
                    }                    
                }
                return m_Measuerments;
            }
            catch (Exception e)
            {
                object[] paramsArray = new object[] {                                                
                                                this, 
                                                sFormattedString, 
                                                sExecutionMessage, 
                                                m_Measuerments,
                                                m_BetonGrafikTableAdapter,
                                                m_DataTable,
                                                oleDbExceptionError,
                                                exception,
                                                iIndex,
                                                m_BetonGrafikRow,
                                                values,
                                                iInnerIndex,
                                                measurements
                                            };
                // The inputs and locals are logged, and the exception is rethrown for the caller.
                ErrorReporter.LogParameters(e, paramsArray);                
                throw;
            }
        }	
	}
}

/*
 * Data holder for one tray entry: an id, a text, a Priority that also serves as an icon index, a
 * balloon-tooltip flag and the moment the object was made.
 */
namespace App
{
    using System;

    public class TrayItem
    {
        private int id;
        private string islem;
        private Priority imageIndex;
        private bool showToolTipBalon;
        /// <summary>
        /// Taken in local time at construction and readonly, so CreatedAt never changes afterward.
        /// </summary>
        private readonly DateTime createdAt = DateTime.Now;

        public TrayItem()
        {
        }

        public int Id
        {
            get
            {
                return this.id;
            }
            set
            {
                this.id = value;
            }
        }

        public string Islem
        {
            get
            {
                return this.islem;
            }
            set
            {
                this.islem = value;
            }
        }

        public DateTime CreatedAt
        {
            get
            {
                return this.createdAt;
            }
        }

        public Priority ImageIndex
        {
            get
            {
                return this.imageIndex;
            }
            set
            {
                this.imageIndex = value;
            }
        }

        public short IconIndex
        {
            get
            {
                // Casts the Priority value to short, so a member whose numeric value is 2 gives
                // icon index 2.
                return (short) this.ImageIndex;
            }
        }

        public bool ShowToolTipBalon
        {
            get
            {
                return this.showToolTipBalon;
            }
            set
            {
                this.showToolTipBalon = value;
            }
        }
    }
}

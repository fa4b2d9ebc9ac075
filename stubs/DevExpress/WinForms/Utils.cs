// Stand-in for DevExpress.Utils (DevExpress): the appearance objects and text options that 003_Lookup's
// forms set. An appearance forwards its font, colour and alignment to the control it belongs to.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum HorzAlignment
    {
        Default,
        Near,
        Center,
        Far
    }

    public enum WordWrap
    {
        Default,
        NoWrap,
        Wrap
    }

    public partial class AppearanceOptions
    {
        public bool UseFont { get; set; }

        public bool UseForeColor { get; set; }

        public bool UseTextOptions { get; set; }
    }

    public partial class TextOptions
    {
        private readonly AppearanceObject _owner;
        private HorzAlignment _hAlignment;
        private WordWrap _wordWrap;

        public TextOptions(AppearanceObject owner)
        {
            _owner = owner;
        }

        public HorzAlignment HAlignment
        {
            get { return _hAlignment; }
            set { _hAlignment = value; _owner.Apply(); }
        }

        public WordWrap WordWrap
        {
            get { return _wordWrap; }
            set { _wordWrap = value; _owner.Apply(); }
        }
    }

    public partial class AppearanceObject
    {
        private readonly Control _control;

        public AppearanceObject(Control control)
        {
            _control = control;
            Options = new AppearanceOptions();
            TextOptions = new TextOptions(this);
        }

        public AppearanceOptions Options { get; private set; }

        public TextOptions TextOptions { get; private set; }

        public Font Font
        {
            get { return _control.Font; }
            set { _control.Font = value; }
        }

        public Color ForeColor
        {
            get { return _control.ForeColor; }
            set { _control.ForeColor = value; }
        }

        internal void Apply()
        {
            var textBox = _control as TextBox;
            if (textBox != null)
                textBox.TextAlign = TextOptions.HAlignment == HorzAlignment.Center ? HorizontalAlignment.Center
                    : TextOptions.HAlignment == HorzAlignment.Far ? HorizontalAlignment.Right : HorizontalAlignment.Left;
            var label = _control as Label;
            if (label != null)
                label.TextAlign = TextOptions.HAlignment == HorzAlignment.Center ? ContentAlignment.MiddleCenter
                    : TextOptions.HAlignment == HorzAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft;
        }
    }
}

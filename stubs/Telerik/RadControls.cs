// Stand-in for Telerik UI for WinForms (namespace Telerik.WinControls.UI), which cannot be had
// here: only the controls and members that AccWin calls, each the plain WinForms control
// underneath. BeginInit and EndInit of ISupportInitialize suspend and resume the layout.
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Telerik.WinControls.UI
{
    /// <summary>The form's root element; ApplyShapeToControl asks the form to take its shape.</summary>
    public class RootRadElement
    {
        public bool ApplyShapeToControl { get; set; }
    }

    public class RadForm : Form, ISupportInitialize
    {
        private readonly RootRadElement rootElement = new RootRadElement();

        public RootRadElement RootElement
        {
            get { return rootElement; }
        }

        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
    }

    public class RadPanel : Panel, ISupportInitialize
    {
        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
    }

    public class RadTextBox : TextBox, ISupportInitialize
    {
        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
    }

    public class RadButton : Button, ISupportInitialize
    {
        public ContentAlignment ImageAlignment
        {
            get { return ImageAlign; }
            set { ImageAlign = value; }
        }

        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
    }

    public class RadLabel : Label, ISupportInitialize
    {
        private bool textWrap = true;

        public ContentAlignment TextAlignment
        {
            get { return TextAlign; }
            set { TextAlign = value; }
        }

        /// <summary>False keeps the text on one line, cut with an ellipsis where it does not fit.</summary>
        public bool TextWrap
        {
            get { return textWrap; }
            set { textWrap = value; Invalidate(); }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            if (textWrap)
            {
                base.OnPaint(e);
                return;
            }
            var flags = TextFormatFlags.SingleLine | TextFormatFlags.EndEllipsis;
            int align = (int)TextAlign;
            if ((align & 0x222) != 0)
                flags |= TextFormatFlags.HorizontalCenter;
            else if ((align & 0x444) != 0)
                flags |= TextFormatFlags.Right;
            if ((align & 0x070) != 0)
                flags |= TextFormatFlags.VerticalCenter;
            else if ((align & 0x700) != 0)
                flags |= TextFormatFlags.Bottom;
            if (RightToLeft == RightToLeft.Yes)
                flags |= TextFormatFlags.RightToLeft;
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, flags);
        }

        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
    }
}

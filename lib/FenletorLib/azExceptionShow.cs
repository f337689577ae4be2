using System;
using System.Windows.Forms;

namespace FenletorLib
{
    /// <summary>
    /// Shows an error to the user: the message that explains it, then the exception's own text.
    /// </summary>
    public static class azExceptionShow
    {
        public static void Show(ref Exception exception, string message, string caption)
        {
            MessageBox.Show(message + Environment.NewLine + Environment.NewLine + exception.Message, caption,
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1,
                MessageBoxOptions.RtlReading | MessageBoxOptions.RightAlign);
        }
    }
}

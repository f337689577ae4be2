/*
 * Keeps at most one wait window open, held in a static field. Each Show first closes any window an
 * earlier Show left open, then builds a top-most tool window with the text centred in a label.
 * Hide closes that window and clears the field, so a second Hide does nothing.
 */
using System.Drawing;
using System.Windows.Forms;

namespace FenletorLib
{
    /// <summary>
    /// A small window, not modal, that tells the user to wait while work goes on.
    /// </summary>
    public static class WaitMessage
    {
        private static Form window;

        public static void Show(string text)
        {
            Show(text, string.Empty);
        }

        public static void Show(string text, string caption)
        {
            Hide();
            window = new Form
            {
                Text = caption,
                FormBorderStyle = FormBorderStyle.FixedToolWindow,
                StartPosition = FormStartPosition.CenterScreen,
                ClientSize = new Size(320, 60),
                ShowInTaskbar = false,
                TopMost = true,
                RightToLeft = RightToLeft.Yes
            };
            window.Controls.Add(new Label { Text = text, Dock = DockStyle.Fill, TextAlign = ContentAlignment.MiddleCenter });
            window.Show();
            // Refresh paints the window now rather than when the message loop next gets to it.
            window.Refresh();
        }

        public static void Hide()
        {
            if (window == null)
                return;
            window.Close();
            window = null;
        }
    }
}

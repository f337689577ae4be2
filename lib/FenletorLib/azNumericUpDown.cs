/*
 * Adds nothing to NumericUpDown, so it behaves as the base control.
 */
using System.Windows.Forms;

namespace FenletorLib
{
    public class azNumericUpDown : NumericUpDown
    {
    }
}

using System.Windows.Forms;

namespace csTools
{
    public partial class Form1 : Form
    {
    }
}

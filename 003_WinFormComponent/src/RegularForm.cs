using System.Windows.Forms;

namespace WinFormComponent
{
    /// <summary>
    /// A borderless form on the library's dark colour: the form built on it draws its own caption
    /// and moves itself.
    /// </summary>
    public class RegularForm : Form
    {
        public RegularForm()
        {
            InitializeComponent();
        }


        private void InitializeComponent()
        {
            this.FormBorderStyle = FormBorderStyle.None;
            this.BackColor = CustomColor.DARK_GREEN_CHOCO;
            this.StartPosition = FormStartPosition.CenterScreen;
        }
    }
}

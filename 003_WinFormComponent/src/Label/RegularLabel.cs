using System.ComponentModel;
using System.Drawing;

namespace WinFormComponent.Label
{
    /// <summary>
    /// The label twin of RegularButton: its font, white text on a transparent back.
    /// </summary>
    [ToolboxItem(true)]
    public class RegularLabel : System.Windows.Forms.Label
    {
        public RegularLabel()
        {
            InitializeComponent();
        }

        public RegularLabel(IContainer container)
        {
            container.Add(this);

            InitializeComponent();
        }


        private void InitializeComponent()
        {
            this.Font = new Font("Century Gothic", 10);
            this.TextAlign = ContentAlignment.MiddleLeft;
            this.BackColor = Color.Transparent;
            this.ForeColor = Color.White;
        }
    }
}

/*
 * Draws a cross on the button's face and recolours it as the pointer comes and goes. The mouse
 * handlers set penColor and call Invalidate, so OnPaint repaints the two diagonals in the new
 * colour over whatever the base class painted.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;

namespace WinFormComponent.CaptionPanel
{
    public class Close : RegularButton
    {
        private Color penColor = Color.White;

        public Close()
        {
            InitializeComponent();
        }

        public Close(IContainer container)
        {
            container.Add(this);

            InitializeComponent();
        }


        /// <summary>
        /// At the default 22x32 size, the cross's 10x10 box sits at x 6, y 11, since (22-10)/2 = 6
        /// and (32-10)/2 = 11.
        /// </summary>
        private void InitializeComponent()
        {
            this.Size = new Size(22, 32);

            this.MouseEnter += new EventHandler(Close_MouseEnter);
            this.MouseLeave += new EventHandler(Close_MouseLeave);
        }


        protected override void OnPaint(PaintEventArgs pevent)
        {
            base.OnPaint(pevent);

            Graphics originalG = pevent.Graphics;
            Pen pen = new Pen(penColor);

            // Draws a cross through a centred 10x10 box: its two diagonals.
            Rectangle box = new Rectangle((this.Width - 10) / 2, (this.Height - 10) / 2, 10, 10);
            originalG.DrawLine(pen, box.Left, box.Top, box.Right, box.Bottom);
            originalG.DrawLine(pen, box.Left, box.Bottom, box.Right, box.Top);
            pen.Dispose();
        }

        private void Close_MouseEnter(object sender, EventArgs e)
        {
            penColor = CustomColor.WHITE_GREEN_CHOCO;
            this.Invalidate();
        }

        private void Close_MouseLeave(object sender, EventArgs e)
        {
            penColor = Color.White;
            this.Invalidate();
        }
    }
}

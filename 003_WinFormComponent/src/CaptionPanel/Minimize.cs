/*
 * Paints a minimize glyph, a 10-pixel horizontal line, on a flat caption button. The pen color
 * turns green on mouse enter and back to white on leave, and each change invalidates so OnPaint
 * redraws.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;

namespace WinFormComponent.CaptionPanel
{
    public class Minimize : RegularButton
    {
        private System.ComponentModel.IContainer components = null;


        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }


        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Size = new Size(22, 32);

            this.MouseEnter += new EventHandler(Minimize_MouseEnter);
            this.MouseLeave += new EventHandler(Minimize_MouseLeave);
        }


        private Color penColor = Color.White;

        public Minimize()
        {
            InitializeComponent();
        }

        public Minimize(IContainer container)
        {
            container.Add(this);

            InitializeComponent();
        }


        protected override void OnPaint(PaintEventArgs pevent)
        {
            base.OnPaint(pevent);

            Graphics originalG = pevent.Graphics;
            Pen pen = new Pen(penColor);

            // The line runs along the bottom edge of a centred 10x10 box; at 22x32 it goes from
            // (6,21) to (16,21).
            originalG.DrawLine(pen,
                new Point((this.Width - 10) / 2, (this.Height - 10) / 2 + 10),
                new Point((this.Width - 10) / 2 + 10, (this.Height - 10) / 2 + 10));
            pen.Dispose();
        }

        private void Minimize_MouseEnter(object sender, EventArgs e)
        {
            penColor = CustomColor.WHITE_GREEN_CHOCO;
            // Invalidate forces OnPaint to redraw the line with the new pen color.
            this.Invalidate();
        }

        private void Minimize_MouseLeave(object sender, EventArgs e)
        {
            penColor = Color.White;
            this.Invalidate();
        }
    }
}

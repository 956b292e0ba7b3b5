/*
 * Paints a caption-bar window-state glyph on a flat button, using a pen whose color follows the
 * mouse. WindowState picks the glyph: maximize draws two overlapping outlines and restore draws
 * one. The mouse enter and leave handlers swap the pen color and invalidate, so OnPaint redraws in
 * the new color.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace WinFormComponent.CaptionPanel
{
    public class Maximize : RegularButton
    {
        private WinState winState;
        private System.ComponentModel.IContainer components = null;
        /// <summary>
        /// Glyph pen color, read on every paint; white until the mouse enters.
        /// </summary>
        private Color penColor = Color.White;


        public Maximize()
        {
            InitializeComponent();
        }

        public Maximize(IContainer container)
        {
            container.Add(this);

            InitializeComponent();
        }


        /// <summary>
        /// Setting this does not invalidate, so the new glyph appears at the next repaint.
        /// </summary>
        public WinState WindowState
        {
            get
            {
                return winState;
            }

            set
            {
                winState = value;
            }
        }


        protected override void OnPaint(PaintEventArgs pevent)
        {
            base.OnPaint(pevent);

            Graphics originalG = pevent.Graphics;
            // Both boxes are 10x10 and centred by integer division; at 22x32 rect1 sits at (6,11)
            // and rect2 at (3,14), three pixels left of and below it.
            Rectangle rect1 = new Rectangle((this.Width - 10) / 2, (this.Height - 10) / 2, 10, 10);
            Rectangle rect2 = new Rectangle((this.Width - 15) / 2, (this.Height - 3) / 2, 10, 10);
            Pen pen = new Pen(penColor);

            // Any other state value leaves the button without a glyph.
            switch (winState)
            {
                case WinState.maximize:
                    originalG.DrawRectangle(pen, rect2);
                    originalG.DrawRectangle(pen, rect1);
                    break;

                case WinState.restore:
                    originalG.DrawRectangle(pen, rect1);
                    break;
            }
            // A new pen is built per paint from penColor, so it is released here each time.
            pen.Dispose();
        }


        private void Maximize_MouseEnter(object sender, EventArgs e)
        {
            penColor = CustomColor.WHITE_GREEN_CHOCO;
            this.Invalidate();
        }

        private void Maximize_MouseLeave(object sender, EventArgs e)
        {
            penColor = Color.White;
            this.Invalidate();
        }


        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }


        /// <summary>
        /// Runs after the RegularButton constructor, so this 22x32 size replaces the base height of
        /// 30.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Size = new Size(22, 32);

            this.MouseEnter += new EventHandler(Maximize_MouseEnter);
            this.MouseLeave += new EventHandler(Maximize_MouseLeave);
        }
    }
}

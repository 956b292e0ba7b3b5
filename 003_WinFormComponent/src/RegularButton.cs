/*
 * A flat, borderless Button with a transparent background and white text that turns dark green
 * while the mouse is over it. The caption buttons derive from it and add their own glyph painting.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Drawing;


namespace WinFormComponent
{
    [ToolboxItem(true)]
    [ToolboxBitmap(typeof(RegularButton), "RegularButton.bmp")]
    public class RegularButton : Button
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
            this.Font = new System.Drawing.Font("Century Gothic", 10);
            this.TextAlign = ContentAlignment.MiddleLeft;
            this.BackColor = Color.Transparent;
            this.ForeColor = Color.White;
            this.FlatStyle = FlatStyle.Flat;
            this.FlatAppearance.BorderSize = 0;
            this.Height = 30;

            this.FlatAppearance.MouseOverBackColor = Color.Transparent;
            this.FlatAppearance.MouseDownBackColor = Color.Transparent;
        }


        public RegularButton()
        {
            InitializeComponent();
        }

        public RegularButton(IContainer container)
        {
            container.Add(this);

            InitializeComponent();
        }


        protected override void OnMouseEnter(EventArgs e)
        {
            // The base call raises MouseEnter first, so subscribers run before ForeColor changes.
            base.OnMouseEnter(e);

            this.ForeColor = CustomColor.DARK_GREEN;
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            base.OnMouseLeave(e);

            this.ForeColor = Color.White;
        }
    }
}

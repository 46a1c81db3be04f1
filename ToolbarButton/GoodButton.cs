using System;
using System.Windows.Forms;
using System.Drawing;

namespace ToolbarButton
{
    public partial class GoodButton : Label
    {
        // True while the pointer is over the button; Paint draws the highlight from it.
        private bool mouseOver;
        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components = null;
        public GoodButton()
        {
            MouseLeave += new System.EventHandler(GoodButton_MouseLeave);
            MouseEnter += new System.EventHandler(GoodButton_MouseEnter);
            Paint += new System.Windows.Forms.PaintEventHandler(GoodButton_Paint);
            // Start unhovered, so the first paint draws the transparent look.
            this.mouseOver = false;
            // This call is required by the Windows Form Designer.
            InitializeComponent();
        }
        //Control overrides dispose to clean up the component list.
        protected override void Dispose(bool disposing)
        {
            // components may be null, so it is checked before disposal.
            if (disposing)
                if (components != null)
                    components.Dispose();
            base.Dispose(disposing);
        }
        //Required by the Windows Form Designer
        private void InitializeComponent()
        {
            this.BackColor = Color.Transparent;
            this.FlatStyle = FlatStyle.Flat;
            this.ForeColor = Color.Black;
        }
        void GoodButton_MouseLeave(object sender, EventArgs e)
        {
            this.mouseOver = false;
            this.Refresh();
        }
        void GoodButton_MouseEnter(object sender, EventArgs e)
        {
            this.mouseOver = true;
            // Refresh repaints at once, so Paint sees the new mouseOver value immediately instead of
            // waiting for a later invalidation.
            this.Refresh();
        }
        void GoodButton_Paint(object sender, PaintEventArgs e)
        {
            Graphics g = e.Graphics;
            // mouseOver is true only between MouseEnter and MouseLeave, so the blue border and
            // background show only while the pointer is over the control.
            if (mouseOver)//mouse entered
            {
                ControlPaint.DrawBorder(g, this.ClientRectangle, Color.FromArgb(49, 106, 197), ButtonBorderStyle.Solid);
                this.BackColor = Color.FromArgb(193, 210, 238);
            }
            else 
            {
                ControlPaint.DrawBorder(g, this.ClientRectangle, Color.Transparent, ButtonBorderStyle.Solid);
                this.BackColor = Color.Transparent;
            }
        }
    }
}

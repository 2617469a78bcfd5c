// Stand-in for the third-party Glass.GlassButton control, which no registry serves.
// A plain WinForms Button that outlines itself in GlowColor while the mouse is over it.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Glass
{
    public class GlassButton : Button
    {
        private bool _glowing;

        public Color GlowColor { get; set; } = SystemColors.Highlight;

        protected override void OnMouseMove(MouseEventArgs e)
        {
            if (!_glowing) Invalidate();
            base.OnMouseMove(e);
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            Invalidate();
            base.OnMouseLeave(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            _glowing = Enabled && ClientRectangle.Contains(PointToClient(Cursor.Position));
            if (_glowing)
                using (var p = new Pen(GlowColor, 2))
                    e.Graphics.DrawRectangle(p, 1, 1, Width - 2, Height - 2);
        }
    }
}

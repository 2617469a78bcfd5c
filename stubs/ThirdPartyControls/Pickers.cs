// Stand-in for the third-party Pickers controls (ColorPicker, ContentAlignmentPicker), which no registry serves.
// ColorPicker shows its colour and opens a ColorDialog when clicked; ContentAlignmentPicker is a 3x3 grid of cells.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Pickers
{
    public class ColorPicker : Control
    {
        private Color _value = Color.Black;

        public ColorPicker()
        {
            ResizeRedraw = true;
        }

        public event EventHandler ValueChanged;

        public Color Value
        {
            get { return _value; }
            set
            {
                if (_value == value) return;
                _value = value;
                Invalidate();
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        protected override void OnClick(EventArgs e)
        {
            using (var dlg = new ColorDialog { Color = _value, FullOpen = true })
                if (dlg.ShowDialog(this) == DialogResult.OK) Value = dlg.Color;
            base.OnClick(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var swatch = new Rectangle(2, 2, Math.Max(Height - 5, 1), Math.Max(Height - 5, 1));
            using (var b = new SolidBrush(_value))
                e.Graphics.FillRectangle(b, swatch);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, swatch);
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1);
            TextRenderer.DrawText(e.Graphics, ColorTranslator.ToHtml(_value), Font, new Rectangle(swatch.Right + 4, 0, Width - swatch.Right - 4, Height),
                Enabled ? ForeColor : SystemColors.GrayText, TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
        }
    }

    public class ContentAlignmentPicker : Control
    {
        private ContentAlignment _value = ContentAlignment.MiddleCenter;

        public ContentAlignmentPicker()
        {
            ResizeRedraw = true;
        }

        public event EventHandler ValueChanged;

        public ContentAlignment Value
        {
            get { return _value; }
            set
            {
                if (_value == value) return;
                _value = value;
                Invalidate();
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        private Rectangle Cell(int row, int col)
        {
            int w = Width / 3, h = Height / 3;
            return new Rectangle(col * w + 2, row * h + 2, w - 5, h - 5);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            int col = Math.Min(e.X * 3 / Math.Max(Width, 1), 2), row = Math.Min(e.Y * 3 / Math.Max(Height, 1), 2);
            Value = (ContentAlignment)(1 << (row * 4 + col));
            base.OnMouseClick(e);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            Color c = Enabled ? ForeColor : SystemColors.GrayText;
            using (var b = new SolidBrush(c))
            using (var p = new Pen(c))
                for (int row = 0; row < 3; row++)
                    for (int col = 0; col < 3; col++)
                    {
                        if ((int)_value == 1 << (row * 4 + col)) e.Graphics.FillRectangle(b, Cell(row, col));
                        else e.Graphics.DrawRectangle(p, Cell(row, col));
                    }
        }
    }
}

// Stand-in for the third-party XPExplorerBar library (TaskPane, Expando), which no registry serves.
// TaskPane stacks its Expandos top-down; an Expando is a panel under a title bar that collapses to the bar when clicked.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;

namespace XPExplorerBar
{
    public class Border
    {
        public int Left, Top, Right, Bottom;

        public Border(int left, int top, int right, int bottom)
        {
            Left = left; Top = top; Right = right; Bottom = bottom;
        }

        internal void Draw(Graphics g, Rectangle r, Color color)
        {
            using (var b = new SolidBrush(color))
            {
                g.FillRectangle(b, r.Left, r.Top, Left, r.Height);
                g.FillRectangle(b, r.Right - Right, r.Top, Right, r.Height);
                g.FillRectangle(b, r.Left, r.Top, r.Width, Top);
                g.FillRectangle(b, r.Left, r.Bottom - Bottom, r.Width, Bottom);
            }
        }
    }

    public class Padding : Border
    {
        public Padding(int left, int top, int right, int bottom) : base(left, top, right, bottom) { }
    }

    public class TaskPaneSettings
    {
        public Color GradientStartColor { get; set; }
        public Color GradientEndColor { get; set; }
        public Padding Padding { get; set; } = new Padding(10, 10, 10, 10);
    }

    public class TaskPane : Panel, ISupportInitialize
    {
        private const int Gap = 10;

        public TaskPane()
        {
            AutoScroll = true;
            ResizeRedraw = true;
        }

        public TaskPaneSettings CustomSettings { get; } = new TaskPaneSettings();

        public ControlCollection Expandos { get { return Controls; } }

        /// <summary>
        /// This changes only the pane's own background. The library's UseClassicTheme also gives
        /// the pane's Expandos the classic-theme look.
        /// </summary>
        public void UseClassicTheme()
        {
            BackColor = SystemColors.Window;
        }

        public void BeginInit() { }

        // The designer calls EndInit while layout is suspended, and ResumeLayout(false) would drop a PerformLayout.
        public void EndInit() { OnLayout(new LayoutEventArgs(this, null)); }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            Padding pad = CustomSettings.Padding;
            int bottom = pad.Top - Gap;
            foreach (Control c in Controls) bottom += c.Height + Gap;
            int width = ClientSize.Width - pad.Left - pad.Right;
            // Mono keeps the vertical scroll bar inside ClientSize; leave room for it so that no horizontal bar appears.
            if (bottom > ClientSize.Height && Width - ClientSize.Width < SystemInformation.VerticalScrollBarWidth)
                width -= SystemInformation.VerticalScrollBarWidth;
            int y = pad.Top + AutoScrollPosition.Y;
            foreach (Control c in Controls)
            {
                c.SetBounds(pad.Left + AutoScrollPosition.X, y, width, c.Height);
                y += c.Height + Gap;
            }
            base.OnLayout(levent);
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            if (CustomSettings.GradientStartColor.IsEmpty || CustomSettings.GradientEndColor.IsEmpty || ClientSize.Height == 0)
            {
                base.OnPaintBackground(e);
                return;
            }
            using (var b = new LinearGradientBrush(ClientRectangle, CustomSettings.GradientStartColor, CustomSettings.GradientEndColor, LinearGradientMode.Vertical))
                e.Graphics.FillRectangle(b, ClientRectangle);
        }
    }

    public class HeaderSettings
    {
        public Color NormalGradientStartColor { get; set; } = SystemColors.ActiveCaption;
        public Color NormalGradientEndColor { get; set; } = SystemColors.GradientActiveCaption;
        public Color NormalTitleColor { get; set; } = SystemColors.ActiveCaptionText;
        public Color NormalTitleHotColor { get; set; } = SystemColors.HotTrack;
        public bool TitleGradient { get; set; }
        public Border NormalBorder { get; set; } = new Border(0, 0, 0, 0);
    }

    public class ExpandoSettings
    {
        public Color NormalBackColor { get; set; }
        public Border NormalBorder { get; set; } = new Border(0, 0, 0, 0);
        public Color NormalBorderColor { get; set; } = SystemColors.ControlDark;
    }

    public class Expando : Panel, ISupportInitialize
    {
        private const int TitleHeight = 25;
        private bool _collapsed;
        private int _expandedHeight;
        private bool _hot;
        private Image _titleImage;

        public Expando()
        {
            ResizeRedraw = true;
            DoubleBuffered = true;
            _expandedHeight = Height;
        }

        public event EventHandler CollapsedChanged;

        public HeaderSettings CustomHeaderSettings { get; } = new HeaderSettings();

        public ExpandoSettings CustomSettings { get; } = new ExpandoSettings();

        public ControlCollection Items { get { return Controls; } }

        public override Color BackColor
        {
            get { return CustomSettings.NormalBackColor.IsEmpty ? base.BackColor : CustomSettings.NormalBackColor; }
            set { base.BackColor = value; }
        }

        public Image TitleImage
        {
            get { return _titleImage; }
            set { _titleImage = value; Invalidate(); }
        }

        public int ExpandedHeight
        {
            get { return _expandedHeight; }
            set { _expandedHeight = value; if (!_collapsed) Height = value; }
        }

        public bool Collapsed
        {
            get { return _collapsed; }
            set
            {
                if (_collapsed == value) return;
                _collapsed = value;
                Height = value ? TitleHeight : _expandedHeight;
                Invalidate();
                CollapsedChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public void BeginInit() { }

        public void EndInit() { }

        protected override void OnSizeChanged(EventArgs e)
        {
            if (!_collapsed) _expandedHeight = Height;
            base.OnSizeChanged(e);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            Invalidate();
            base.OnTextChanged(e);
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            if (e.Button == MouseButtons.Left && e.Y < TitleHeight) Collapsed = !_collapsed;
            base.OnMouseUp(e);
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            SetHot(e.Y < TitleHeight);
            base.OnMouseMove(e);
        }

        protected override void OnMouseLeave(EventArgs e)
        {
            SetHot(false);
            base.OnMouseLeave(e);
        }

        private void SetHot(bool hot)
        {
            if (_hot == hot) return;
            _hot = hot;
            Invalidate(new Rectangle(0, 0, Width, TitleHeight));
        }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            base.OnPaintBackground(e);
            Graphics g = e.Graphics;
            HeaderSettings h = CustomHeaderSettings;
            var title = new Rectangle(0, 0, Width, TitleHeight);
            if (title.Width == 0) return;
            using (Brush b = h.TitleGradient
                ? new LinearGradientBrush(title, h.NormalGradientStartColor, h.NormalGradientEndColor, LinearGradientMode.Horizontal)
                : (Brush)new SolidBrush(h.NormalGradientStartColor))
                g.FillRectangle(b, title);
            h.NormalBorder.Draw(g, title, CustomSettings.NormalBorderColor);
            CustomSettings.NormalBorder.Draw(g, new Rectangle(0, TitleHeight, Width, Height - TitleHeight), CustomSettings.NormalBorderColor);

            int x = 6;
            if (_titleImage != null)
            {
                g.DrawImage(_titleImage, x, 2, TitleHeight - 4, TitleHeight - 4);
                x += TitleHeight;
            }
            Color fore = !Enabled ? SystemColors.GrayText : _hot ? h.NormalTitleHotColor : h.NormalTitleColor;
            using (var f = new Font(Font, FontStyle.Bold))
                TextRenderer.DrawText(g, Text, f, new Rectangle(x, 0, Width - x - TitleHeight, TitleHeight), fore,
                    TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.SingleLine);

            int cx = Width - TitleHeight / 2 - 4, cy = TitleHeight / 2, d = _collapsed ? 3 : -3;
            using (var p = new Pen(fore, 2))
                g.DrawLines(p, new[] { new Point(cx - 5, cy - d), new Point(cx, cy + d), new Point(cx + 5, cy - d) });
        }
    }
}

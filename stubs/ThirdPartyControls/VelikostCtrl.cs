// Stand-in for the third-party VelikostControl.VelikostCtrl control (a size/level chooser), which no registry serves.
// A TrackBar for Value between Minimum and Maximum, with a label (in BarvaTextu) and optionally a tooltip showing the value.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace VelikostControl
{
    public class VelikostCtrl : UserControl
    {
        private readonly TrackBar _bar = new TrackBar { Dock = DockStyle.Fill, TickStyle = TickStyle.BottomRight };
        private readonly Label _label = new Label { Dock = DockStyle.Right, Width = 30, TextAlign = ContentAlignment.MiddleCenter };
        private readonly ToolTip _tip = new ToolTip();

        public VelikostCtrl()
        {
            Controls.Add(_bar);
            Controls.Add(_label);
            _bar.ValueChanged += (s, e) => ShowValue();
            ShowValue();
        }

        public int Value { get { return _bar.Value; } set { _bar.Value = value; } }

        public int Minimum { get { return _bar.Minimum; } set { _bar.Minimum = value; } }

        public int Maximum { get { return _bar.Maximum; } set { _bar.Maximum = value; } }

        public Color BarvaTextu { get { return _label.ForeColor; } set { _label.ForeColor = value; } }

        public bool TooltipShow { get { return _tip.Active; } set { _tip.Active = value; } }

        private void ShowValue()
        {
            _label.Text = _bar.Value.ToString();
            _tip.SetToolTip(_bar, _label.Text);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) _tip.Dispose();
            base.Dispose(disposing);
        }
    }
}

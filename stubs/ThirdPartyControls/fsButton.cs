// Stand-in for the third-party fsButton control (fsButton.dll), which no registry serves.
// A plain WinForms Button with the two members the designers set: ButtonTheme and ThemeColor.
using System.Drawing;
using System.Windows.Forms;

namespace fsButton
{
    public class fsButton : Button
    {
        public enum Themes { Default = 0, Flat = 1, CSSPacked = 2 }

        private Themes _theme = Themes.Default;
        private Color _themeColor = SystemColors.Control;

        public Themes ButtonTheme
        {
            get { return _theme; }
            set { _theme = value; FlatStyle = value == Themes.Default ? FlatStyle.Standard : FlatStyle.Flat; }
        }

        public Color ThemeColor
        {
            get { return _themeColor; }
            set { _themeColor = value; if (!value.IsEmpty) BackColor = value; }
        }
    }
}

// Stand-in for the third-party FlatCombobox.FlatComboBox control, which no registry serves.
// A plain WinForms ComboBox; FlatComboStyle flat draws it flat, the other styles draw it standard.
using System.Windows.Forms;

namespace FlatCombobox
{
    public class FlatComboBox : ComboBox
    {
        public enum styles { flat = 0, Spark = 1, XP = 2, Theme = 3 }

        private styles _style = styles.flat;

        public FlatComboBox()
        {
            FlatStyle = FlatStyle.Flat;
        }

        public styles FlatComboStyle
        {
            get { return _style; }
            set { _style = value; FlatStyle = value == styles.flat ? FlatStyle.Flat : FlatStyle.Standard; }
        }
    }
}

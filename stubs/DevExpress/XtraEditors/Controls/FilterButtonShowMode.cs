// Stand-in for the enum DevExpress.XtraEditors.Controls.FilterButtonShowMode.
namespace DevExpress.XtraEditors.Controls
{
    public enum FilterButtonShowMode { Default, Button, SmartTag }
}

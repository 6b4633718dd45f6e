// Stand-in for the enum DevExpress.XtraEditors.Controls.BorderStyles.
namespace DevExpress.XtraEditors.Controls
{
    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003, Office }
}

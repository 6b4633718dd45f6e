// Stand-in for the enum DevExpress.Utils.EditorShowMode.
namespace DevExpress.Utils
{
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused }
}

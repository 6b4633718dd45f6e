// Stand-in for the enum DevExpress.Utils.WordWrap.
namespace DevExpress.Utils
{
    public enum WordWrap { Default, Wrap, NoWrap }
}

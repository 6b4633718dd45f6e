// Stand-in for the enum DevExpress.Utils.VertAlignment.
namespace DevExpress.Utils
{
    public enum VertAlignment { Default, Top, Center, Bottom }
}

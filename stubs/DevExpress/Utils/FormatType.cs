// Stand-in for the enum DevExpress.Utils.FormatType.
namespace DevExpress.Utils
{
    public enum FormatType { None, Numeric, DateTime, Custom }
}

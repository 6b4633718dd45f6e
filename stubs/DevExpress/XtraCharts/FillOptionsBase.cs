// Stand-in for DevExpress.XtraCharts.FillOptionsBase: the options of a fill mode.
namespace DevExpress.XtraCharts
{
    public abstract partial class FillOptionsBase
    {

    }
}

// Stand-in for DevExpress.Utils.OptionsLayoutBase: which parts of a view's layout are saved and restored.
// 026 passes only FullLayout (everything the stand-in's layout holds).
namespace DevExpress.Utils
{
    public partial class OptionsLayoutBase
    {
        public static OptionsLayoutBase FullLayout { get; } = new OptionsLayoutBase();
    }
}

// Stand-in for the enum DevExpress.XtraGrid.Views.Base.ScrollVisibility.
namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Never, Always, Auto }
}

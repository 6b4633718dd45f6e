// Stand-in for the enum DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType (DX_L_Dark draws dark, the others light).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum BackgroundLayerShapeType { Default = 0, DX_L, DX_L_Dark, DX_L6 }
}

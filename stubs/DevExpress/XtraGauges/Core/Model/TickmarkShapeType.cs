// Stand-in for the enum DevExpress.XtraGauges.Core.Model.TickmarkShapeType (the look of a tick; drawn as a line here).
namespace DevExpress.XtraGauges.Core.Model
{
    public enum TickmarkShapeType { Default = 0, Style14 = 14, Style17 = 17, Style18 = 18, Style19 = 19 }
}

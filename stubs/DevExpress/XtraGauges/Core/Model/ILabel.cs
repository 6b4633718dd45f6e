// Stand-in for DevExpress.XtraGauges.Core.Model.ILabel: a text a scale shows.
namespace DevExpress.XtraGauges.Core.Model
{
    public interface ILabel
    {
        string Name { get; set; }
        string Text { get; set; }
    }
}

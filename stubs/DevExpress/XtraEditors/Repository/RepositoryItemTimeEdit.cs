// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: time-part settings of a DateEdit.
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
    }
}

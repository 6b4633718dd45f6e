// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemDateEdit: settings of a DateEdit.
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemDateEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemTimeEdit VistaTimeProperties { get; } = new RepositoryItemTimeEdit();
    }
}

// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit: settings of a CheckEdit (its caption).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCheckEdit : RepositoryItem
    {
        private string _caption = "Check";
        public string Caption { get => _caption; set { _caption = value; OnChanged(); } }
    }
}

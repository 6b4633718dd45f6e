// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit: settings of a SpinEdit.
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemSpinEdit : RepositoryItemButtonEdit
    {
        private bool _isFloat;
        public bool IsFloatValue { get => _isFloat; set { _isFloat = value; OnChanged(); } }
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public decimal Increment { get; set; } = 1;
    }
}

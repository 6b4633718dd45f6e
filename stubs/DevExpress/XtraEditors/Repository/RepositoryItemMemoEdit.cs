// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit: settings of a multi-line MemoEdit.
using System.Windows.Forms;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
    }
}

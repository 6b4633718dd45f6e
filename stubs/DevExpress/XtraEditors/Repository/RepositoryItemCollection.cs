// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCollection: in-place editors a grid holds.
using System.Collections.ObjectModel;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCollection : Collection<RepositoryItem>
    {
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) Add(i); }
    }
}

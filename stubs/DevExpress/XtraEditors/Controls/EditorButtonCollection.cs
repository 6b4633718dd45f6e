// Stand-in for DevExpress.XtraEditors.Controls.EditorButtonCollection: the buttons of a button editor.
using System.Collections.ObjectModel;

namespace DevExpress.XtraEditors.Controls
{
    public partial class EditorButtonCollection : Collection<EditorButton>
    {
        public void AddRange(EditorButton[] buttons) { foreach (var b in buttons) Add(b); }
    }
}

// Stand-in for DevExpress.XtraGrid.StyleFormatConditionCollection: a view's conditional formats.
using System.Collections.ObjectModel;

namespace DevExpress.XtraGrid
{
    public partial class StyleFormatConditionCollection : Collection<StyleFormatCondition>
    {
        public void AddRange(StyleFormatCondition[] conditions) { foreach (var c in conditions) Add(c); }
    }
}

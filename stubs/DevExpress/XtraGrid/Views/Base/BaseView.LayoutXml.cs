// Part of the stand-in for DevExpress.XtraGrid.Views.Base.BaseView:
// a view writes its layout to an XML file and reads it back. The view kind decides what the layout holds.
using DevExpress.Utils;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        public virtual void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options) { }
        public virtual void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options) { }
    }
}

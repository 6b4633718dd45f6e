// Part of the stand-in for DevExpress.XtraGrid.Views.Grid.GridView: PaintAppearance, the
// appearance the rows are really painted with: the view's Appearance.Row where its Use... options are on, else the grid's
// own default colours and font.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        public GridViewAppearances PaintAppearance
        {
            get
            {
                var p = new GridViewAppearances();
                var s = Dgv?.DefaultCellStyle;
                p.Row.Assign(Appearance.Row);
                if (!p.Row.Options.UseBackColor || p.Row.BackColor.IsEmpty) p.Row.BackColor = s?.BackColor ?? SystemColors.Window;
                if (!p.Row.Options.UseForeColor || p.Row.ForeColor.IsEmpty) p.Row.ForeColor = s?.ForeColor ?? SystemColors.ControlText;
                if (!p.Row.Options.UseFont || p.Row.Font == null) p.Row.Font = s?.Font ?? Control.DefaultFont;
                return p;
            }
        }
    }
}

// Stand-in for C1.Win.C1FlexGrid.CellBorder: the grid lines of a cell style (colour, width, direction, style).
using System.Drawing;

namespace C1.Win.C1FlexGrid
{
    public partial class CellBorder
    {
        private readonly CellStyle _owner;
        internal Color? _color; internal int? _width; internal BorderDirEnum? _dir; internal BorderStyleEnum? _style;
        internal CellBorder(CellStyle owner) { _owner = owner; }

        private CellBorder Parent => _owner?.BasedOn?.Border;
        public Color Color { get => _color ?? Parent?.Color ?? Color.FromArgb(200, 200, 200); set { _color = value; _owner?.Changed(); } }
        public int Width { get => _width ?? Parent?.Width ?? 1; set { _width = value; _owner?.Changed(); } }
        public BorderDirEnum Direction { get => _dir ?? Parent?.Direction ?? BorderDirEnum.Both; set { _dir = value; _owner?.Changed(); } }
        public BorderStyleEnum Style { get => _style ?? Parent?.Style ?? BorderStyleEnum.Flat; set { _style = value; _owner?.Changed(); } }
    }
}

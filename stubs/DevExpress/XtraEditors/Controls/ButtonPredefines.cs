// Stand-in for the enum DevExpress.XtraEditors.Controls.ButtonPredefines.
namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Ellipsis, Glyph, Down, Up, Left, Right, Combo, SpinUp, SpinDown, SpinRight, SpinLeft, OK, Close, Delete, Plus, Minus, Redo, Undo, Search, Clear, Separator, DropDown }
}

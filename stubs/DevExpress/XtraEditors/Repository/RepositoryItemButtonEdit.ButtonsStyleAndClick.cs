// Part of the stand-in for DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit:
// the buttons' border style and the Click raised when the editor in a grid cell is clicked.
using System;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemButtonEdit
    {
        private BorderStyles _buttonsStyle;
        public BorderStyles ButtonsStyle { get => _buttonsStyle; set { _buttonsStyle = value; OnChanged(); } }
        public event EventHandler Click;
        internal void RaiseClick(object editor) => Click?.Invoke(editor, EventArgs.Empty);
    }
}

// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit: settings of a multi-line MemoEdit.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
using System.Windows.Forms;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
    }
}

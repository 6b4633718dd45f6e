// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemComboBox: settings and items of a ComboBoxEdit.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemComboBox : RepositoryItemButtonEdit
    {
        public ComboBoxItemCollection Items { get; } = new ComboBoxItemCollection();
        public int DropDownRows { get; set; } = 7;
    }
}

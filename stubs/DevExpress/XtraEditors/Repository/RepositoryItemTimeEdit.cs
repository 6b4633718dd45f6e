// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit: time-part settings of a DateEdit.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
    }
}

// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit: settings of a SpinEdit.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemSpinEdit : RepositoryItemButtonEdit
    {
        private bool _isFloat;
        public bool IsFloatValue { get => _isFloat; set { _isFloat = value; OnChanged(); } }
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public decimal Increment { get; set; } = 1;
    }
}

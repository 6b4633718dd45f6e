// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItemCollection: in-place editors a grid holds.
// Declared partial: later parts add members in their own files (e.g. <Type>.<WhatItHolds>.cs).
using System.Collections.ObjectModel;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCollection : Collection<RepositoryItem>
    {
        public void AddRange(RepositoryItem[] items) { foreach (var i in items) Add(i); }
    }
}

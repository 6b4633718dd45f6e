// Stand-in for DevExpress.XtraEditors.Repository.RepositoryItem: the settings object ("Properties") of a DevExpress
// editor. The editor that owns it listens to Changed and applies the settings to its WinForms control.
using System;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItem : Component, ISupportInitialize
    {
        private bool _readOnly;
        private BorderStyles _border;
        internal event EventHandler Changed;

        public RepositoryItem()
        {
            foreach (var a in new[] { Appearance, AppearanceDisabled, AppearanceFocused, AppearanceReadOnly })
                a.Changed += (s, e) => OnChanged();
        }

        public string Name { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public bool ReadOnly { get => _readOnly; set { _readOnly = value; OnChanged(); } }
        public BorderStyles BorderStyle { get => _border; set { _border = value; OnChanged(); } }
        public bool AutoHeight { get; set; } = true;

        public void BeginInit() { }
        public void EndInit() => OnChanged();

        protected internal void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);
    }
}

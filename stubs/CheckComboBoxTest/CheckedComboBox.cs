// Stand-in for CheckComboBoxTest.CheckedComboBox: a combo box whose drop-down is a checked list of its Items; the box
// shows the checked items joined by ValueSeparator. CheckOnClick ticks an item with one click.
using System;
using System.Linq;
using System.Windows.Forms;

namespace CheckComboBoxTest
{
    public partial class CheckedComboBox : ComboBox
    {
        private readonly CheckedListBox _list = new CheckedListBox { BorderStyle = BorderStyle.None };
        private readonly ToolStripDropDown _popup = new ToolStripDropDown { Padding = Padding.Empty };

        public CheckedComboBox()
        {
            _popup.Items.Add(new ToolStripControlHost(_list) { Padding = Padding.Empty, AutoSize = false });
            _list.ItemCheck += (s, e) => BeginInvoke((Action)ShowChecked);
            _popup.Closed += (s, e) => ShowChecked();
        }

        public string ValueSeparator { get; set; } = ", ";
        public bool CheckOnClick { get => _list.CheckOnClick; set => _list.CheckOnClick = value; }
        public CheckedListBox.CheckedItemCollection CheckedItems => _list.CheckedItems;

        protected override void OnDropDown(EventArgs e)
        {
            base.OnDropDown(e);
            var done = _list.CheckedItems.Cast<object>().ToList();
            _list.Items.Clear();
            foreach (var item in Items) _list.Items.Add(item, done.Contains(item));
            var host = (ToolStripControlHost)_popup.Items[0];
            host.Size = new System.Drawing.Size(Width, Math.Min(200, Math.Max(1, Items.Count) * _list.ItemHeight + 4));
            _list.Size = host.Size;
            BeginInvoke((Action)(() => { DroppedDown = false; _popup.Show(this, 0, Height); }));
        }

        private void ShowChecked()
        {
            if (IsDisposed) return;
            Text = string.Join(ValueSeparator ?? "", _list.CheckedItems.Cast<object>().Select(o => GetItemText(o)));
        }
    }
}

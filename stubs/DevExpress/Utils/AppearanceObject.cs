// Stand-in for DevExpress.Utils.AppearanceObject: colours, font and text options of a DevExpress control part.
// Setting a value turns on its Use... option, as the callers expect; Changed tells the owner to repaint.
using System;
using System.Drawing;

namespace DevExpress.Utils
{
    public partial class AppearanceObject
    {
        private Color _back = Color.Empty, _back2 = Color.Empty, _fore = Color.Empty, _border = Color.Empty;
        private Font _font;
        public event EventHandler Changed;

        public AppearanceObject() { Options = new AppearanceOptions(); TextOptions = new TextOptions(this); }

        public AppearanceOptions Options { get; }
        public TextOptions TextOptions { get; }

        public Color BackColor { get => _back; set { _back = value; Options.UseBackColor = !value.IsEmpty; OnChanged(); } }
        public Color BackColor2 { get => _back2; set { _back2 = value; OnChanged(); } }
        public Color ForeColor { get => _fore; set { _fore = value; Options.UseForeColor = !value.IsEmpty; OnChanged(); } }
        public Color BorderColor { get => _border; set { _border = value; Options.UseBorderColor = !value.IsEmpty; OnChanged(); } }
        public Font Font { get => _font; set { _font = value; Options.UseFont = value != null; OnChanged(); } }

        internal void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);

        public void Assign(AppearanceObject source)
        {
            if (source == null) return;
            _back = source._back; _back2 = source._back2; _fore = source._fore; _border = source._border; _font = source._font;
            Options.UseBackColor = source.Options.UseBackColor; Options.UseForeColor = source.Options.UseForeColor;
            Options.UseFont = source.Options.UseFont; Options.UseBorderColor = source.Options.UseBorderColor;
            TextOptions.HAlignment = source.TextOptions.HAlignment;
            OnChanged();
        }

        /// <summary>Paints this appearance onto a WinForms control (only the values whose Use... option is on).</summary>
        internal void ApplyTo(System.Windows.Forms.Control c)
        {
            if (Options.UseBackColor && !_back.IsEmpty) c.BackColor = _back.A == 255 ? _back : Color.FromArgb(255, _back);
            if (Options.UseForeColor && !_fore.IsEmpty) c.ForeColor = _fore;
            if (Options.UseFont && _font != null) c.Font = _font;
        }
    }
}

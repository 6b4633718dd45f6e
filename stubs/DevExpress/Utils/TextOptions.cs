// Stand-in for DevExpress.Utils.TextOptions: alignment and wrapping of a DevExpress control part's text.
namespace DevExpress.Utils
{
    public partial class TextOptions
    {
        private readonly AppearanceObject _owner;
        private HorzAlignment _hAlignment;
        internal TextOptions(AppearanceObject owner) { _owner = owner; }
        public HorzAlignment HAlignment { get => _hAlignment; set { _hAlignment = value; _owner.Options.UseTextOptions = true; _owner.OnChanged(); } }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
    }
}

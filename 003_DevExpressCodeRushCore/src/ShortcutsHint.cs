/*
 * A designer-placeable component that describes a shortcuts hint: its title, feature detail,
 * header and joining texts, and a collection of shortcut rows. Show, Hide, RefreshForm and Visible
 * all go to CodeRush.Hints, and Show also passes the Key, Behavior, UndefinedText and OrText
 * strings. Title and FeatureDetail combine into StorageKey. Four events let subscribers take over
 * the sizing and drawing of rows and icons, each with its own argument class that starts with
 * Handled false.
 */
using System.ComponentModel;
using System.Drawing;

namespace DevExpress.CodeRush.Core
{
    /// <summary>
    /// Appears in the toolbox and uses ShortcutsHintDesigner at design time.
    /// </summary>
    [ToolboxItem(true),Designer(typeof(ShortcutsHintDesigner))]
    public class ShortcutsHint : Component
    {
        /// <summary>
        /// Created by InitializeComponent and disposed with this component when disposing is true.
        /// </summary>
        private System.ComponentModel.Container components;

        public ShortcutsHint()
        {
            InitializeComponent();
        }

        public ShortcutsHint(IContainer container)
        {
            // Adding to the container first means the container disposes this component along with
            // itself. A null container throws NullReferenceException here.
            container.Add(this);
            InitializeComponent();
        }

        /// <summary>
        /// The components container is disposed only on an explicit dispose, not on a finalizer
        /// pass, and always before the base cleanup.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
        }

        // storage key generated on save -- used for storage so we can look up a matching ShortcutsHint object
        internal string StorageKey
        {
            // Title "Rename" with detail "Local" gives "Rename.Local", and an empty Title with
            // detail "Local" gives "Local". Null or empty in both gives "NoTitleSpecified". Hints
            // with equal Title and detail therefore share a key.
            get
            {
                string result = "";
                if (Title != null && Title.Length > 0)
                {
                    result = Title;
                    if (_FeatureDetail != null && _FeatureDetail.Length > 0)
                        result += "." + _FeatureDetail;
                }
                else if (_FeatureDetail != null && _FeatureDetail.Length > 0) // use detail
                    result = _FeatureDetail;
                else
                    result = "NoTitleSpecified";
                return result;
            }
        }

        #region Animation properties

        /// <summary>
        /// Holds the enum's default value until set. The setter only stores a new value and raises
        /// nothing.
        /// </summary>
        private AnimationSpeed _AnimationSpeed;
        [DefaultValue(true),
        Category("Appearance"),
        Description("Determines whether this ShortcutsHint will slide into view smoothly, fast, or simply appear immediately without animation. For performance-intensive hints, "+
                    "set this property to None.")]
        public AnimationSpeed AnimationSpeed
        {
            get
            {
                return _AnimationSpeed;
            }
            set
            {
                if (_AnimationSpeed == value) return;
                _AnimationSpeed = value;
            }
        }

        #endregion


        #region Appearance
        #region Behavior properties

        private string _UserGuidePage;
        [Category("Behavior"),
        Description("A path to the user guide page (or a page file name) containing more information about the feature this ShortcutsHint documents.")]
        public string UserGuidePage
        {
            get
            {
                return _UserGuidePage;
            }
            set
            {
                if (_UserGuidePage == value) return;
                _UserGuidePage = value;
            }
        }
        #endregion
        #region Options properties

        /// <summary>
        /// Changing Title changes StorageKey, so a hint saved under the old title no longer matches
        /// by key.
        /// </summary>
        private string _Title;
        [Category("Appearance"), Description("The title for the ShortcutsHint window."), Localizable(true)]
        public string Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title == value) return;
                _Title = value;
            }
        }

        /// <summary>
        /// Affects StorageKey in the same way as Title, and when Title is empty the key is this
        /// value alone.
        /// </summary>
        private string _FeatureDetail;
        [Category("Behavior"), Description("The detail string to uniquely identify the feature this ShortcutsHint documents. If left empty, the Title of your ShortcutsHint will be "+
                                           "used to determine persistence options, like whether this ShortcutsHint should be displayed."), Localizable(true)]
        public string FeatureDetail
        {
            get
            {
                return _FeatureDetail;
            }
            set
            {
                if (_FeatureDetail == value) return;
                _FeatureDetail = value;
            }
        }
        #endregion
        #region Rows and Icons access

        /// <summary>
        /// The collection is created once with the component and has no setter, so callers fill it
        /// rather than replace it. DesignerSerializationVisibility.Content makes the designer
        /// serialize its rows instead of assigning a new collection.
        /// </summary>
        ShortcutsHintRows _Shortcuts = new ShortcutsHintRows();
        [Category("Appearance"), Description("Shortcut binding descriptions for this ShortcutsHint."), DesignerSerializationVisibility(DesignerSerializationVisibility.Content), Localizable(true)]
        public ShortcutsHintRows Shortcuts
        {
            get { return _Shortcuts; }
        }
        #endregion
        #region Format strings

        /// <summary>
        /// These are the default header and joining texts sent with every Show call. Key and
        /// Behavior are localizable, while UndefinedText and OrText can be set only from code.
        /// </summary>
        private string _Key = "Key";
        private string _Behavior = "Behavior";
        private string _Undefined = "Undefined";
        private string _Or = " or ";

        [Category("Appearance"), Description("The title for the ShortcutsHint key header."), Localizable(true)]
        public string Key
        {
            get { return _Key; }
            set
            {
                if (_Key == value) return;
                _Key = value;
            }
        }
        [Category("Appearance"),
        Description("The title for the ShortcutsHint behavior header."),
        Localizable(true)]
        public string Behavior
        {
            get { return _Behavior; }
            set
            {
                if (_Behavior == value) return;
                _Behavior = value;
            }
        }
        /// <summary>
        /// Hidden from the property grid and from designer serialization, so only code sets it.
        /// Unlike Key and Behavior, the setter has no equality check, which changes nothing since
        /// no event is raised.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string UndefinedText
        {
            get { return _Undefined; }
            set
            {
                _Undefined = value;
            }
        }
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public string OrText
        {
            get { return _Or; }
            set
            {
                _Or = value;
            }
        }
        #endregion
        #endregion

        #region Public members
        public void ChangeBehaviorDescription(string actionName, string newDescription)
        {
            // Forwards unchanged, and ShortcutsHintRows decides how actionName is matched to a
            // row.
            _Shortcuts.ChangeBehaviorDescription(actionName, newDescription);
        }

        public void Hide()
        {
            // Both Hide overloads identify the hint by passing this object, and the second also
            // passes slideDown.
            CodeRush.Hints.HideShortcutsHint(this);
        }

        public void Hide(bool slideDown)
        {
            CodeRush.Hints.HideShortcutsHint(this, slideDown);
        }

        public void Show()
        {
            // Passes false for forceDisplay and for the flag after it. Show(bool) differs only in
            // forceDisplay.
            CodeRush.Hints.ShowShortcutsHint(this, false, false, Key, Behavior, UndefinedText, OrText);
        }

        public void Show(bool forceDisplay)
        {
            CodeRush.Hints.ShowShortcutsHint(this, forceDisplay, false, Key, Behavior, UndefinedText, OrText);
        }

        public void RefreshForm()
        {
            // Passes no hint, so the refresh is not tied to this object.
            CodeRush.Hints.RefreshForm();
        }

        #endregion

        #region New events
        /// <summary>
        /// Plain field-like events, whose subscribers run in the order they were added.
        /// </summary>
        public event CalcRowSizeEventHandler CalcRowSize;

        public event CalcIconSizeEventHandler CalcIconSize;

        public event DrawRowEventHandler DrawRow;

        public event DrawIconEventHandler DrawIcon;

        /// <summary>
        /// Public and virtual, so any caller can raise the event and an override can act before or
        /// instead of the handlers. EditorBrowsable Never hides it from IntelliSense.
        /// </summary>
        [EditorBrowsable(EditorBrowsableState.Never)]
        public virtual void OnCalcRowSize(CalcRowSizeEventArgs ea)
        {
            // The Has… check avoids invoking a null event when no handler is attached. Every On…
            // method here follows this pattern.
            if (HasCalcRowSizeHandlers) CalcRowSize(this, ea);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public virtual void OnCalcIconSize(CalcIconSizeEventArgs ea)
        {
            if (HasCalcIconSizeHandlers) CalcIconSize(this, ea);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public virtual void OnDrawRow(DrawRowEventArgs ea)
        {
            if (HasDrawRowHandlers) DrawRow(this, ea);
        }
        [EditorBrowsable(EditorBrowsableState.Never)]
        public virtual void OnDrawIcon(DrawIconEventArgs ea)
        {
            if (HasDrawIconHandlers) DrawIcon(this, ea);
        }

        public bool Visible
        {
            // Asks the hint service on each read, since the component keeps no visibility state of
            // its own.
            get { return CodeRush.Hints.IsShortcutsHintVisible(this); }
        }

        /// <summary>
        /// Hidden from the property grid. It lets a caller check for subscribers before building
        /// the event arguments.
        /// </summary>
        [Browsable(false)]
        public bool HasCalcRowSizeHandlers
        {
            get
            {
                return CalcRowSize != null;
            }
        }
        [Browsable(false)]
        public bool HasCalcIconSizeHandlers
        {
            get
            {
                return CalcIconSize != null;
            }
        }
        [Browsable(false)]
        public bool HasDrawRowHandlers
        {
            get
            {
                return DrawRow != null;
            }
        }
        [Browsable(false)]
        public bool HasDrawIconHandlers
        {
            get
            {
                return DrawIcon != null;
            }
        }
        #endregion
    }

    #region DrawRowEventArgs + DrawRowEventHandler
    /// <summary>
    /// Mutable argument for DrawRow, carrying the row, the Graphics, the background brush and the
    /// rectangle given by Location and Size.
    /// </summary>
    public class DrawRowEventArgs
    {
        private ShortcutsHintRow _Row;
        private bool _Handled;
        private Point _Location;
        private Size _Size;
        private Graphics _Gr;
        private Brush _BackgroundBrush;

        /// <summary>
        /// Leaves every field empty, so Row, Gr and BackgroundBrush are null until they are set.
        /// </summary>
        public DrawRowEventArgs()
        {
            _Handled = false;
            _Row = null;
            _Gr = null;
            _Location = Point.Empty;
            _Size = Size.Empty;
            _BackgroundBrush = null;
        }

        public DrawRowEventArgs(ShortcutsHintRow row, Graphics gr, Brush backgroundBrush, Point location, Size size)
        {
            // Handled always starts false. The brush and Graphics are stored as given and are not
            // disposed by this class.
            _Handled = false;
            _BackgroundBrush = backgroundBrush;
            _Row = row;
            _Gr = gr;
            _Location = location;
            _Size = size;
        }
        #region Properties
        public ShortcutsHintRow Row
        {
            get { return _Row; }
            set { _Row = value; }
        }

        /// <summary>
        /// Plain state: the class only stores whatever a handler assigns.
        /// </summary>
        public bool Handled
        {
            get { return _Handled; }
            set { _Handled = value; }
        }

        public Brush BackgroundBrush
        {
            get
            {
                return _BackgroundBrush;
            }
            set
            {
                _BackgroundBrush = value;
            }
        }

        public Point Location
        {
            get { return _Location; }
            set { _Location = value; }
        }

        public Size Size
        {
            get { return _Size; }
            set { _Size = value; }
        }

        public Graphics Gr
        {
            get
            {
                return _Gr;
            }
            set
            {
                _Gr = value;
            }
        }
        #endregion
    }
    #endregion

    #region DrawIconEventArgs + DrawIconEventHandler
    /// <summary>
    /// Like DrawRowEventArgs but with only a Location, and no Size or background brush.
    /// </summary>
    public class DrawIconEventArgs
    {
        private ShortcutsHintRow _Row;
        private bool _Handled;
        private Point _Location;
        private Graphics _Gr;

        public DrawIconEventArgs()
        {
            _Handled = false;
            _Row = null;
            _Gr = null;
            _Location = Point.Empty;
        }

        public DrawIconEventArgs(ShortcutsHintRow row, Graphics gr, Point location)
        {
            _Handled = false;
            _Row = row;
            _Gr = gr;
            _Location = location;
        }

        public ShortcutsHintRow Row
        {
            get { return _Row; }
            set { _Row = value; }
        }

        public bool Handled
        {
            get { return _Handled; }
            set { _Handled = value; }
        }

        public Point Location
        {
            get { return _Location; }
            set { _Location = value; }
        }

        public Graphics Gr
        {
            get
            {
                return _Gr;
            }
            set
            {
                _Gr = value;
            }
        }
    }
    #endregion

    #region CalcRowSizeEventArgs + CalcRowSizeEventHandler
    public class CalcRowSizeEventArgs
    {
        Graphics _Gr;
        bool _Handled;
        ShortcutsHintRow _Row;
        int _RowWidth;
        int _RowHeight;

        /// <summary>
        /// Chains to the four-argument constructor with width and height 0.
        /// </summary>
        public CalcRowSizeEventArgs(ShortcutsHintRow row, Graphics gr)
            : this(row, gr, 0, 0)
        {
        }

        public CalcRowSizeEventArgs(ShortcutsHintRow row, Graphics gr, int rowWidth, int rowHeight)
        {
            _Handled = false;
            _Row = row;
            _Gr = gr;
            _RowWidth = rowWidth;
            _RowHeight = rowHeight;
        }

        /// <summary>
        /// Lower-case gr is the Graphics property name here and in CalcIconSizeEventArgs.
        /// </summary>
        public Graphics gr
        {
            get { return _Gr; }
            set { _Gr = value; }
        }

        public bool Handled
        {
            get { return _Handled; }
            set { _Handled = value; }
        }

        public ShortcutsHintRow Row
        {
            get { return _Row; }
            set { _Row = value; }
        }

        /// <summary>
        /// Settable, so a handler can write back a measured size. Both values stay 0 if nobody sets
        /// them and the two-argument constructor was used.
        /// </summary>
        public int RowWidth
        {
            get { return _RowWidth; }
            set { _RowWidth = value; }
        }

        public int RowHeight
        {
            get { return _RowHeight; }
            set { _RowHeight = value; }
        }
    }
    #endregion

    #region CalcIconSizeEventArgs + CalcIconSizeEventHandler
    public class CalcIconSizeEventArgs
    {
        Graphics _Gr;
        bool _Handled;
        ShortcutsHintRow _Row;
        int _IconWidth;
        int _IconHeight;

        /// <summary>
        /// Unlike CalcRowSizeEventArgs, there is no overload that takes sizes, so width and height
        /// always start at 0.
        /// </summary>
        public CalcIconSizeEventArgs(ShortcutsHintRow row, Graphics gr)
        {
            _Handled = false;
            _Row = row;
            _Gr = gr;
            _IconWidth = 0;
            _IconHeight = 0;
        }

        public Graphics gr
        {
            get { return _Gr; }
            set { _Gr = value; }
        }

        public bool Handled
        {
            get { return _Handled; }
            set { _Handled = value; }
        }

        public ShortcutsHintRow Row
        {
            get { return _Row; }
            set { _Row = value; }
        }

        /// <summary>
        /// Settable in the same way, and both stay 0 unless a handler writes them.
        /// </summary>
        public int IconWidth
        {
            get { return _IconWidth; }
            set { _IconWidth = value; }
        }
        public int IconHeight
        {
            get { return _IconHeight; }
            set { _IconHeight = value; }
        }
    }
    #endregion
}

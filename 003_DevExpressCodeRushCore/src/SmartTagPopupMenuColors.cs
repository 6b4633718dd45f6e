/*
 * Describes a smart tag popup menu's color scheme as fifteen read-only colors. They cover menu
 * text and background; the selected item's text, border and background; a border with outer and
 * inner colors on the left and right and single colors on the top and bottom; and title text and
 * background in normal and active states. CodePopupMenuColors fills every slot from fixed RGB
 * values.
 */
namespace DevExpress.CodeRush.Core {
  /// <summary>
  /// Abstract with getters only, so each subclass must override all fifteen and decides its own
  /// colors. Callers cannot change them through this type.
  /// </summary>
  public abstract class SmartTagPopupMenuColors {
    public abstract System.Drawing.Color BackgroundColor { get; }
    public abstract System.Drawing.Color TextColor { get; }
    public abstract System.Drawing.Color SelectedTextColor { get; }
    public abstract System.Drawing.Color SelectedBorderColor { get; }
    public abstract System.Drawing.Color SelectedBackgroundColor { get; }
    public abstract System.Drawing.Color BorderLeftOuterColor { get; }
    public abstract System.Drawing.Color BorderLeftInnerColor { get; }
    public abstract System.Drawing.Color BorderRightOuterColor { get; }
    public abstract System.Drawing.Color BorderRightInnerColor { get; }
    public abstract System.Drawing.Color BorderTopColor { get; }
    public abstract System.Drawing.Color BorderBottomColor { get; }
    public abstract System.Drawing.Color TitleTextColor { get;}
    public abstract System.Drawing.Color TitleActiveTextColor { get;}
    public abstract System.Drawing.Color TitleBackgroundColor { get;}
    public abstract System.Drawing.Color TitleActiveBackgroundColor { get; }
  }

  /// <summary>
  /// Each getter returns a private field set once by its initializer. No member writes these fields
  /// afterwards, so an instance's scheme never changes.
  /// </summary>
  public class CodePopupMenuColors : SmartTagPopupMenuColors {
    /// <summary>
    /// FromArgb with three components sets alpha to 255, so every color here is fully opaque.
    /// </summary>
    private System.Drawing.Color _CodeMenuTextColor                = System.Drawing.Color.FromArgb(85, 95, 113);
    private System.Drawing.Color _CodeMenuBackgroundColor          = System.Drawing.Color.FromArgb(249, 250, 251);
    private System.Drawing.Color _CodeMenuSelectedTextColor        = System.Drawing.Color.FromArgb(255, 255, 255);
    private System.Drawing.Color _CodeMenuSelectedBackgroundColor  = System.Drawing.Color.FromArgb(118, 146, 194);
    /// <summary>
    /// Each component of the selected border, 65, 89, 131, is lower than the matching one of the
    /// selected background, 118, 146, 194.
    /// </summary>
    private System.Drawing.Color _CodeMenuSelectedBorderColor      = System.Drawing.Color.FromArgb(65, 89, 131);
    private System.Drawing.Color _CodeMenuBorderRightOuterColor    = System.Drawing.Color.FromArgb(125, 162, 215);
    private System.Drawing.Color _CodeMenuBorderRightInnerColor    = System.Drawing.Color.FromArgb(178, 201, 232);
    private System.Drawing.Color _CodeMenuBorderLeftOuterColor     = System.Drawing.Color.FromArgb(195, 212, 240);
    private System.Drawing.Color _CodeMenuBorderLeftInnerColor     = System.Drawing.Color.FromArgb(186, 205, 238);
    /// <summary>
    /// Uses the same components as the left inner border, 186, 205, 238, so the two compare equal.
    /// </summary>
    private System.Drawing.Color _CodeMenuBorderTopColor           = System.Drawing.Color.FromArgb(186, 205, 238);
    private System.Drawing.Color _CodeMenuBorderBottomColor        = System.Drawing.Color.FromArgb(200, 217, 242);
    private System.Drawing.Color _CodeTitleTextColor               = System.Drawing.Color.FromArgb(159, 180, 211);
    /// <summary>
    /// Uses the same components as the selected background, 118, 146, 194.
    /// </summary>
    private System.Drawing.Color _CodeTitleActiveTextColor         = System.Drawing.Color.FromArgb(118, 146, 194);
    private System.Drawing.Color _CodeTitleBackgroundColor         = System.Drawing.Color.FromArgb(233, 245, 255);
    /// <summary>
    /// Differs only slightly from the normal title background: 241, 248, 255 against 233, 245, 255.
    /// </summary>
    private System.Drawing.Color _CodeTitleActiveBackgroundColor   = System.Drawing.Color.FromArgb(241, 248, 255);

    /// <summary>
    /// The overrides are listed in a different order from the abstract members, which has no effect
    /// since each one overrides by name.
    /// </summary>
    public override System.Drawing.Color TextColor               { get { return _CodeMenuTextColor;                } } 
    public override System.Drawing.Color BackgroundColor         { get { return _CodeMenuBackgroundColor;          } }
    public override System.Drawing.Color SelectedTextColor       { get { return _CodeMenuSelectedTextColor;        } } 
    public override System.Drawing.Color SelectedBackgroundColor { get { return _CodeMenuSelectedBackgroundColor;  } } 
    public override System.Drawing.Color SelectedBorderColor     { get { return _CodeMenuSelectedBorderColor;      } } 
    public override System.Drawing.Color BorderRightOuterColor   { get { return _CodeMenuBorderRightOuterColor;    } } 
    public override System.Drawing.Color BorderRightInnerColor   { get { return _CodeMenuBorderRightInnerColor;    } }
    public override System.Drawing.Color BorderLeftOuterColor    { get { return _CodeMenuBorderLeftOuterColor;     } }
    public override System.Drawing.Color BorderLeftInnerColor    { get { return _CodeMenuBorderLeftInnerColor;     } }
    public override System.Drawing.Color BorderTopColor          { get { return _CodeMenuBorderTopColor;           } }
    public override System.Drawing.Color BorderBottomColor       { get { return _CodeMenuBorderBottomColor;        } }
    public override System.Drawing.Color TitleTextColor          { get { return _CodeTitleTextColor;               } }
    public override System.Drawing.Color TitleActiveTextColor    { get { return _CodeTitleActiveTextColor;         } }
    public override System.Drawing.Color TitleBackgroundColor    { get { return _CodeTitleBackgroundColor;         } }
    public override System.Drawing.Color TitleActiveBackgroundColor { get { return _CodeTitleActiveBackgroundColor; } }
  }
}

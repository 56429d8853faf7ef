// Stand-in for DevExpress (not served here): the Utils types that every family shares.
// Part 1 (editors) owns this folder; the other families use these names as they stand.
using System.ComponentModel;

namespace DevExpress.Utils
{
    public enum DefaultBoolean { True, False, Default }
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum FormatType { None, Numeric, DateTime, Custom }

    public partial class AppearanceObject { }
    public partial class FormatInfo { }
    public partial class SuperToolTip { }
    public partial class ToolTipController : Component { }
    public partial class ImageCollection : Component { }
}

// Stand-in for DevExpress.XtraEditors.Controls enumerations used by the program's designers.
namespace DevExpress.XtraEditors.Controls
{
    public enum ButtonPredefines { Default, Heart, Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, OK, Plus, Minus, Redo, Undo, Delete, SpinUp, SpinDown, SpinRight, SpinLeft, Search, Clear, DropDown, Separator }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
    public enum BorderStyles { Default, HideBorder, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum EditValueChangedFiringMode { Default, Buffered }
    public enum CheckStyles { Standard, Radio, Style1, Style2, Style3, Style4, Style5, Style6, Style7, Style8, Style9, Style10, Style11, Style12, Style13, Style14, Style15, Style16, UserDefined }
    public enum StyleIndeterminate { Grayed, Unchecked, Checked, Inactive, InactiveChecked }
    public enum ShowDropDown { SingleClick, DoubleClick, Never }
    public enum FilterButtonShowMode { Default, Button, SmartTag }
    public enum BestFitMode { None, BestFit, BestFitResizePopup }
    public enum PopupFilterMode { Default, StartsWith, Contains }
    public enum SearchMode { OnlyInPopup, AutoComplete, AutoFilter, AutoSearch }
    public enum ResizeMode { Default, FrameResize, LiveResize }
    public enum PictureSizeMode { Clip, Stretch, Zoom, StretchHorizontal, StretchVertical, Squeeze }
    public enum PictureStoreMode { Default, Image, ByteArray }
    public enum HighlightStyle { Default, Standard, Skinned }
    public enum EditorButtonCaptionLocation { Default, Near, Center, Far }
    public enum ScrollBarType { Default, Standard, Flat }
}

namespace DevExpress.XtraEditors
{
    public enum ImageLocation { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
}

// Stand-in for the enumerations of the commercial Janus.Windows.* control suite: the values the
// application names. Most are plain style values. True/False/Default enums use False = 0 and True = -1
// so that they convert to and from VB Booleans (the code mixes both).

namespace Janus.Windows.GridEX
{
    public enum AggregateFunction { Sum }
    public enum Appearance { Flat, Gradient, Inset, ThreeD }
    public enum BackgroundGradientMode { Horizontal, Vertical, ForwardDiagonal, Light, Solid, Glass, None, Upward }
    public enum BackgroundImageDrawMode { Stretch, AutoSize, CenterInside, CenterStretch, Fit, Tile, TopCenter }
    public enum BorderStyle { None, Flat, FixedSingle, Sunken }
    public enum ButtonAppearance { Regular, InvisibleDropdown, Default, Flat, XP }
    public enum ColumnType { Text }
    public enum ConditionOperator { Equal, BeginsWith, Contains, GreaterThan, Like }
    public enum EditType { Combo, ComboDropDownList }
    public enum EnterKeyBehavior { NextCell, TabToNextCell }
    public enum FilterMode { Automatic, Manual, AutomaticWithCustom, None }
    public enum FitColumnsMode { SizingColumns }
    public enum FocusStyle { Solid }
    public enum GridLineStyle { Solid }
    public enum GridLines { Both, None }
    public enum GroupMode { Collapsed, Expanded, Continuous, Automatic, Disabled, Expandable }
    public enum GroupRowVisualStyle { Outlook2003, Office2007, UseControlStyle, Outlook, UseControlLayoutStyle, UseFormatStyle, Office2003, UseGroupRowFormatStyle, UseRowStyle, VisualStyleManager, Filled, OutlookGroupBar, SimpleFrame2003 }
    public enum GroupTotals { Always, Default, ExpandedGroup, None }
    public enum HideSelection { Highlight, HighlightInactive, EmptyRows, WithoutFocus }
    public enum ImageVerticalAlignment { Center, Far, Top }
    public enum InheritableBoolean { False = 0, True = -1, Default = 1 }
    /// <summary>What an empty number box holds: zero (the default; designers set AllowDBNull where the code takes DBNull), or DBNull.</summary>
    public enum NumericEditNullBehavior { ZeroWhenEmpty, AllowDBNull }
    public enum NumericEditValueType { Decimal, Int32, GeneralNumeric, Money, UnsignedInt32 }
    public enum RowType { Record, GroupHeader }
    public enum SelectableCells { Cell }
    public enum ThemedArea { None, All }
    public enum SelectionMode { SingleSelection, MultipleSelection }
    public enum SortOrder { Ascending, Descending }
    public enum TabKeyBehavior { ControlNavigation, NextControl, NextCell, ColumnNavigation, ColumnToColumn, NextRow }
    public enum TextAlignment { Near, Center, Far, Default, Empty }
    public enum TriState { False = 0, True = -1 }
    public enum UpdateMode { CellUpdate, Manual, WhenValidating, Continuous, ProgrammaticOnly }
    public enum VisualStyle { Office2003, Office2007, VS2005, OfficeXP, Standard }
}

namespace Janus.Windows.GridEX.EditControls
{
    public enum EditButtonStyle { NoButton, Ellipsis }
}

namespace Janus.Windows.UI
{
    public enum AlphaMode { Translucent, Transparent }
    public enum Appearance { Flat, FlatBorder }
    public enum BackgroundGradientMode { ForwardDiagonal, Vertical, Horizontal, BackwardDiagonal }
    public enum BackgroundImageDrawMode { ActualSize, Stretched }
    public enum BorderStyle { Flat }
    public enum InheritableBoolean { False = 0, True = -1, Default = 1 }
    public enum TriState { False = 0, True = -1 }
    public enum VisualStyle { Office2003, Office2007, OfficeXP, VS2005, Standard }
}

namespace Janus.Windows.UI.CommandBars
{
    public enum CommandBarType { ToolBar, Menu }
    public enum CommandStyle { TextImage, Text, Image, ImageAndText, ImageOnly, IconAndText }
    /// <summary>Numbers as the designer files write them: 0 a label, 5 a text box, 10 a separator.</summary>
    public enum CommandType { Label = 0, Command = 1, Static = 2, Blank = 3, Text = 4, TextBoxCommand = 5, Textbox = 5, ComboBoxCommand = 6, ComboBox = 6, ControlContainer = 7, CalendarCombo = 8, TextControl = 9, Separator = 10, ToolbarCommand = 11 }
    public enum View { Default, List, SingleRow, Standard }
}

namespace Janus.Windows.UI.Dock
{
    public enum CaptionDoubleClickAction { Dock, None, AutoHideClient, Disabled, PinUnpin, Collapse }
    public enum PanelCaptionStyle { ToolBox, ActiveTheme, Dropdown, Hidden, Office2003, Panel }
    /// <summary>The designer files write a panel filling its container as 4.</summary>
    public enum PanelDockStyle { Left = 0, Right = 1, Top = 2, Bottom = 3, Fill = 4 }
    public enum PanelGroupStyle { Linked, ToolBox, OutlookNavigator }
    public enum PanelInnerAreaStyle { UseFormatStyle, ControlContainer, UseInnerContainerFormatStyle }
    public enum PanelTextAlignment { Far }
    public enum PanelVisualStyle { Office2003, ToolBox }
    public enum ScrollMode { Smooth }
    public enum TabGroupStyle { ToolBox }
}

namespace Janus.Windows.UI.Tab
{
    public enum TabDisplay { Icon, OutlookView, Text }
    public enum TabStripAlignment { Far }
    public enum TabVisualStyle { Office2003, Office2007, OutlookNavigationPane, VS2005, WordPad2003 }
}

namespace Janus.Windows.UI.StatusBar
{
    public enum StatusBarPanelType { Text, Control }
}

namespace Janus.Windows.EditControls
{
    public enum ComboStyle { Combo, DropDownList }
    public enum FrameStyle { None, Top, Etched, Single, LeftTopRightBottom, ThinHeaderBars, Client, Group }
    public enum ImageHorizontalAlignment { Near, Far, Center }
    public enum ImageVerticalAlignment { Near, Center, Far }
    public enum TextAlignment { Near, Center, Far }
}

namespace Janus.Windows.CalendarCombo
{
    public enum BorderStyle { Fixed3D, Flat, None }
    public enum VisualStyle { Office2003, Office2007 }
}

namespace Janus.Windows.ExplorerBar
{
    public enum Alignment { Far, Center }
    public enum AlphaMode { NoAlpha, Transparent }
    public enum BackgroundGradientMode { Backward, ForwardDiagonal, Horizontal }
    public enum BackgroundThemeStyle { Gradient }
    public enum BorderStyle { None }
    public enum ForegroundThemeStyle { On }
    public enum HeaderRoundCorners { Top }
    public enum ItemType { Item, Description, Separator }
    public enum OwnerDrawnArea { Items }
    public enum ThemedArea { All }
    public enum TriState { False = 0, True = -1 }
    public enum VisualStyle { Office2003, VS2005 }
    public enum WashMode { Light }
}

namespace Janus.Windows.ButtonBar
{
    public enum Alignment { Near }
    public enum ButtonBarView { False = 0, True = -1, Default = 1 }
    public enum DragStyle { Standard }
    public enum ScrollLocation { False = 0, True = -1, Default = 1 }
    public enum SelectionArea { Highlight }
    public enum VisualStyle { Office2003 }
}

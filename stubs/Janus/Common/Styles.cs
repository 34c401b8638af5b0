// Stand-in for the format-style and settings objects of the commercial Janus.Windows.* suite.
// Their properties only style the controls, so they hold plain values; enumerated styles are kept
// as objects because the designer files assign the enums of several Janus namespaces to them.
using System.Drawing;

namespace Janus.Windows.Common
{
    /// <summary>Colours, font and alignment of one visual part of a control.</summary>
    public class FormatStyleBase
    {
        public Color BackColor { get; set; } = Color.Empty;
        public Color BackColorGradient { get; set; } = Color.Empty;
        public Color ForeColor { get; set; } = Color.Empty;
        public Font Font { get; set; }
        public object FontBold { get; set; }
        public object FontItalic { get; set; }
        public object FontUnderline { get; set; }
        public object FontStrikeout { get; set; }
        public string FontName { get; set; }
        public float FontSize { get; set; }
        public object TextAlignment { get; set; }
        public object LineAlignment { get; set; }
        public object Appearance { get; set; }
        public object BackgroundGradientMode { get; set; }
        public object BackgroundImageDrawMode { get; set; }
        public object BackColorAlphaMode { get; set; }
        public object BackColorGradientAlphaMode { get; set; }
        public object ForeColorAlphaMode { get; set; }
        public object BackgroundThemeStyle { get; set; }
        public object ForegroundThemeStyle { get; set; }
        public int Alpha { get; set; }
        public float Blend { get; set; }
        public float BlendGradient { get; set; }
        public string Key { get; set; }

        /// <summary>True when FontBold/FontItalic... was set to a True value of any Janus enum.</summary>
        internal static bool IsOn(object flag) { return flag != null && System.Convert.ToInt32(flag) == -1; }

        /// <summary>The font this style gives a control whose own font is <paramref name="baseFont"/>.</summary>
        internal Font ApplyTo(Font baseFont)
        {
            Font f = Font ?? baseFont;
            if (f == null) return null;
            FontStyle s = f.Style;
            if (IsOn(FontBold)) s |= FontStyle.Bold;
            if (IsOn(FontItalic)) s |= FontStyle.Italic;
            if (IsOn(FontUnderline)) s |= FontStyle.Underline;
            if (IsOn(FontStrikeout)) s |= FontStyle.Strikeout;
            return s == f.Style ? f : new Font(f, s);
        }
    }

    /// <summary>Colours of an edit control's frame and button.</summary>
    public class ControlStyleSettings
    {
        public object ButtonAppearance { get; set; }
        public Color HoverBlendColor { get; set; } = Color.Empty;
        public Color WindowColor { get; set; } = Color.Empty;
        public Color ControlColor { get; set; } = Color.Empty;
        public Color ControlTextColor { get; set; } = Color.Empty;
    }

    /// <summary>Which parts of a control follow the visual style.</summary>
    public class VisualStyleAreaSettings
    {
        public object BackgroundStyle { get; set; }
        public object ControlBorderStyle { get; set; }
        public object GroupsStyle { get; set; }
        public object ItemsStyle { get; set; }
        public object HeadersStyle { get; set; }
    }
}

namespace Janus.Windows.UI.StateManagement
{
    /// <summary>The styles of a control part in its normal, hot, pressed, selected and disabled states.</summary>
    public class StateStyleSet
    {
        public Janus.Windows.UI.FormatStyle FormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.FormatStyle HotFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.FormatStyle PressedFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.FormatStyle SelectedFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.FormatStyle DisabledFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
    }

}

namespace Janus.Windows.UI
{
    /// <summary>Format style of the UI controls (command bars, tabs, panels, buttons).</summary>
    public class FormatStyle : Janus.Windows.Common.FormatStyleBase { }
}

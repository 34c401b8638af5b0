// Stand-in for the buttons, check boxes, radio buttons, group box, progress bar and combo box of the
// commercial Janus.Windows.EditControls namespace, built on their Windows Forms kin.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Janus.Windows.Common;

namespace Janus.Windows.EditControls
{
    /// <summary>A push button.</summary>
    public class UIButton : Button, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private ImageHorizontalAlignment imageHorizontalAlignment;

        // Mono draws no caption when a line does not fit between the button's inner margins (a 20-pixel
        // button); the vertical margins are taken back so short buttons show their text as Janus does.
        public UIButton() { Padding = new Padding(0, -2, 0, -2); }

        /// <summary>Raises Click when the button is enabled, shown or not (the code clicks hidden buttons as commands).</summary>
        public new void PerformClick() { if (Enabled) OnClick(EventArgs.Empty); }

        public Janus.Windows.UI.StateManagement.StateStyleSet StateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();
        public Janus.Windows.UI.VisualStyle VisualStyle { get; set; }
        public new Janus.Windows.UI.Appearance Appearance { get; set; }
        public Color FlatBorderColor { get; set; }
        public bool HighlightActiveButton { get; set; }
        public bool ShowFocusRectangle { get; set; }
        public bool UseThemes { get; set; }
        public TextAlignment TextHorizontalAlignment { get; set; }
        public TextAlignment TextVerticalAlignment { get; set; }
        public ImageVerticalAlignment ImageVerticalAlignment { get; set; }
        public Size ImageSize { get; set; }
        public string ToolTipText { get; set; }

        public ImageHorizontalAlignment ImageHorizontalAlignment
        {
            get { return imageHorizontalAlignment; }
            set
            {
                imageHorizontalAlignment = value;
                ImageAlign = value == ImageHorizontalAlignment.Far ? ContentAlignment.MiddleRight
                    : value == ImageHorizontalAlignment.Center ? ContentAlignment.MiddleCenter : ContentAlignment.MiddleLeft;
            }
        }

        /// <summary>The icon shown on the button (as its image).</summary>
        public Icon Icon
        {
            get { return icon; }
            set { icon = value; Image = value == null ? null : value.ToBitmap(); }
        }
        private Icon icon;
    }

    public class UICheckBox : CheckBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public UICheckBox() { }
        public Janus.Windows.UI.VisualStyle VisualStyle { get; set; }
        /// <summary>The check state as a bindable value: True, False or DBNull (indeterminate).</summary>
        public object BindableValue
        {
            get { return CheckState == CheckState.Indeterminate ? (object)DBNull.Value : Checked; }
            set
            {
                if (value == null || value == DBNull.Value) CheckState = CheckState.Indeterminate;
                else Checked = Convert.ToBoolean(value);
            }
        }
    }

    public class UIRadioButton : RadioButton, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public UIRadioButton() { }
        public Janus.Windows.UI.VisualStyle VisualStyle { get; set; }
    }

    /// <summary>A group box; FrameStyle None draws no frame.</summary>
    public class UIGroupBox : GroupBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private FrameStyle frameStyle = FrameStyle.Group;

        public UIGroupBox() { }

        public FrameStyle FrameStyle
        {
            get { return frameStyle; }
            set { frameStyle = value; Invalidate(); }
        }

        public Janus.Windows.UI.VisualStyle VisualStyle { get; set; }
        public bool UseThemes { get; set; }
        public ImageHorizontalAlignment ImageAlignment { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            if (frameStyle == FrameStyle.None) return;
            base.OnPaint(e);
        }
    }

    public class UIProgressBar : ProgressBar, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public UIProgressBar() { }

        public event EventHandler ValueChanged;

        public new int Value
        {
            get { return base.Value; }
            set
            {
                int v = Math.Max(Minimum, Math.Min(Maximum, value));
                if (v == base.Value) return;
                base.Value = v;
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        public Janus.Windows.UI.FormatStyle BackgroundFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.FormatStyle ProgressFormatStyle { get; } = new Janus.Windows.UI.FormatStyle();
        public Janus.Windows.UI.BorderStyle BorderStyle { get; set; }
    }

    /// <summary>An item of a UIComboBox.</summary>
    public class UIComboBoxItem
    {
        public UIComboBoxItem() { }
        public UIComboBoxItem(string text, object value) { Text = text; Value = value; }
        public string Text { get; set; }
        public object Value { get; set; }
        public override string ToString() { return Text; }
    }

    public class UIComboBox : ComboBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private ComboStyle comboStyle;
        private bool readOnly;

        public UIComboBox() { }

        public ComboStyle ComboStyle
        {
            get { return comboStyle; }
            set { comboStyle = value; DropDownStyle = value == ComboStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown; }
        }

        public Font DropListFont { get; set; }

        public bool ReadOnly
        {
            get { return readOnly; }
            set { readOnly = value; Enabled = !value; }
        }
    }
}

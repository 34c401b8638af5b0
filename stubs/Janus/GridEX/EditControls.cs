// Stand-in for the edit controls of the commercial Janus.Windows.GridEX.EditControls namespace:
// EditBox (a text box with an optional button), NumericEditBox (a typed number), IntegerUpDown.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Janus.Windows.GridEX.EditControls
{
    /// <summary>A text box inside a UserControl, with an optional button on its right.</summary>
    [ToolboxItem(false)]
    public class EditBase : UserControl, ISupportInitialize
    {
        internal readonly TextBox Box = new TextBox();
        private readonly Button button = new Button();
        private TextAlignment textAlignment = TextAlignment.Near;

        public EditBase()
        {
            Box.Dock = DockStyle.Fill;
            Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            button.Dock = DockStyle.Right;
            button.Width = 20;
            button.Text = "...";
            button.Visible = false;
            button.TabStop = false;
            button.Click += (s, e) => OnButtonClick(EventArgs.Empty);
            Controls.Add(Box);
            Controls.Add(button);
            Size = new Size(100, 20);
            Box.TextChanged += (s, e) => OnTextChanged(e);
            Box.KeyDown += (s, e) => OnKeyDown(e);
            Box.KeyUp += (s, e) => OnKeyUp(e);
            Box.KeyPress += (s, e) => OnKeyPress(e);
            Box.GotFocus += (s, e) => OnGotFocus(e);
            Box.LostFocus += (s, e) => OnLostFocus(e);
            Box.Click += (s, e) => OnClick(e);
            Box.DoubleClick += (s, e) => OnDoubleClick(e);
            Box.MouseDown += (s, e) => OnMouseDown(e);
            Box.MouseUp += (s, e) => OnMouseUp(e);
            Box.PreviewKeyDown += (s, e) => OnPreviewKeyDown(e);
        }

        public event EventHandler ButtonClick;
        protected virtual void OnButtonClick(EventArgs e) { ButtonClick?.Invoke(this, e); }

        [Browsable(true), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public override string Text { get { return Box.Text; } set { Box.Text = value; } }

        public override Color BackColor { get { return Box.BackColor; } set { Box.BackColor = value; base.BackColor = value; } }
        public override Color ForeColor { get { return Box.ForeColor; } set { Box.ForeColor = value; } }

        public TextAlignment TextAlignment
        {
            get { return textAlignment; }
            set
            {
                textAlignment = value;
                Box.TextAlign = value == TextAlignment.Far ? HorizontalAlignment.Right : value == TextAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left;
            }
        }

        public int MaxLength { get { return Box.MaxLength; } set { Box.MaxLength = value <= 0 ? 32767 : value; } }
        public bool ReadOnly { get { return Box.ReadOnly; } set { Box.ReadOnly = value; } }
        public bool Multiline { get { return Box.Multiline; } set { Box.Multiline = value; } }
        public ScrollBars ScrollBars { get { return Box.ScrollBars; } set { Box.ScrollBars = value; } }
        public char PasswordChar { get { return Box.PasswordChar; } set { Box.PasswordChar = value; } }
        public bool HideSelection { get { return Box.HideSelection; } set { Box.HideSelection = value; } }
        public int SelectionStart { get { return Box.SelectionStart; } set { Box.SelectionStart = value; } }
        public int SelectionLength { get { return Box.SelectionLength; } set { Box.SelectionLength = value; } }
        public string SelectedText { get { return Box.SelectedText; } set { Box.SelectedText = value; } }
        public Control EditControl { get { return Box; } }
        public TextBox TextBox { get { return Box; } }

        public void SelectAll() { Box.SelectAll(); }
        public void Select(int start, int length) { Box.Select(start, length); }
        public void Clear() { Box.Clear(); }
        public void Undo() { Box.Undo(); }
        public void ClearUndo() { Box.ClearUndo(); }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (!Box.Focused) Box.Focus(); }

        /// <summary>Shows or hides the button on the right.</summary>
        internal bool ButtonVisible { get { return button.Visible; } set { button.Visible = value; } }
        internal Button Button { get { return button; } }

        public Font ButtonFont { get { return button.Font; } set { button.Font = value; } }
        public Image ButtonImage { get { return button.Image; } set { button.Image = value; if (value != null) button.Text = ""; } }
        private EditButtonStyle buttonStyle;
        public EditButtonStyle ButtonStyle
        {
            get { return buttonStyle; }
            set { buttonStyle = value; button.Visible = value != EditButtonStyle.NoButton; }
        }
        public Image Image { get; set; }
        public ImageVerticalAlignment ImageVerticalAlignment { get; set; }
        /// <summary>
        /// BorderStyle hides the UserControl's property and, like VisualStyle below it, is only
        /// stored in this stub and changes nothing on screen: the inner box keeps the FixedSingle
        /// border set in the constructor, while the Janus control draws its border and look from
        /// these settings.
        /// </summary>
        public new BorderStyle BorderStyle { get; set; }
        public VisualStyle VisualStyle { get; set; }
        public Janus.Windows.Common.ControlStyleSettings ControlStyle { get; } = new Janus.Windows.Common.ControlStyleSettings();

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>A text box; with a ButtonStyle it shows a button that raises ButtonClick.</summary>
    public class EditBox : EditBase
    {
        public EditBox() { }
    }

    /// <summary>A box holding a number of the chosen ValueType; emptied, it holds zero, or DBNull where NullBehavior allows it.</summary>
    public class NumericEditBox : EditBase
    {
        private object value = 0m;
        private NumericEditValueType valueType = NumericEditValueType.Decimal;
        private bool updating;

        public NumericEditBox()
        {
            // Its own font and colours, not its parent's: a wrapper that reads them back from this box would loop.
            Font = Control.DefaultFont;
            BackColor = SystemColors.Window;
            ForeColor = SystemColors.WindowText;
            TextAlignment = TextAlignment.Far;
            DecimalDigits = 2;
            ShowValue();
        }

        public event EventHandler ValueChanged;
        protected virtual void OnValueChanged(EventArgs e) { ValueChanged?.Invoke(this, e); }

        public int DecimalDigits { get; set; }
        public NumericEditNullBehavior NullBehavior { get; set; }

        public NumericEditValueType ValueType
        {
            get { return valueType; }
            set { valueType = value; SetValue(this.value, true); }
        }

        public object Value
        {
            get { return value; }
            set { SetValue(value, true); }
        }

        private object Convert(object v)
        {
            if (v == null || v == DBNull.Value || (v is string && ((string)v).Trim().Length == 0))
            {
                if (NullBehavior == NumericEditNullBehavior.AllowDBNull) return DBNull.Value;
                v = 0m;
            }
            decimal d;
            if (v is string) { if (!decimal.TryParse((string)v, NumberStyles.Any, CultureInfo.CurrentCulture, out d)) return value; }
            else d = System.Convert.ToDecimal(v, CultureInfo.CurrentCulture);
            switch (valueType)
            {
                case NumericEditValueType.Int32: return (int)Math.Round(d);
                case NumericEditValueType.UnsignedInt32: return (uint)Math.Max(0, Math.Round(d));
                case NumericEditValueType.GeneralNumeric: return (double)d;
                default: return d;
            }
        }

        private void SetValue(object v, bool show)
        {
            object nv = Convert(v);
            bool changed = !Equals(nv, value);
            value = nv;
            if (show) ShowValue();
            if (changed) OnValueChanged(EventArgs.Empty);
        }

        private void ShowValue()
        {
            updating = true;
            try
            {
                if (value == null || value == DBNull.Value) Box.Text = "";
                else if (value is decimal && valueType != NumericEditValueType.Money) Box.Text = ((decimal)value).ToString("F" + DecimalDigits, CultureInfo.CurrentCulture);
                else if (value is decimal) Box.Text = ((decimal)value).ToString("N" + DecimalDigits, CultureInfo.CurrentCulture);
                else Box.Text = System.Convert.ToString(value, CultureInfo.CurrentCulture);
            }
            finally { updating = false; }
        }

        protected override void OnTextChanged(EventArgs e)
        {
            if (!updating) SetValue(Box.Text, false);
            base.OnTextChanged(e);
        }

        protected override void OnLostFocus(EventArgs e) { ShowValue(); base.OnLostFocus(e); }
    }

    /// <summary>An integer box with up/down buttons.</summary>
    public class IntegerUpDown : UserControl, ISupportInitialize
    {
        private readonly NumericUpDown box = new NumericUpDown();

        public IntegerUpDown()
        {
            box.Dock = DockStyle.Fill;
            box.Minimum = int.MinValue;
            box.Maximum = int.MaxValue;
            Controls.Add(box);
            Size = new Size(100, 20);
            box.ValueChanged += (s, e) => { OnTextChanged(e); ValueChanged?.Invoke(this, e); };
            box.TextChanged += (s, e) => OnTextChanged(e);
            box.KeyDown += (s, e) => OnKeyDown(e);
        }

        public event EventHandler ValueChanged;

        public int Value { get { return (int)box.Value; } set { box.Value = Math.Max(box.Minimum, Math.Min(box.Maximum, value)); } }
        public int Minimum { get { return (int)box.Minimum; } set { box.Minimum = value; } }
        public int Maximum { get { return (int)box.Maximum; } set { box.Maximum = value; } }
        public int Increment { get { return (int)box.Increment; } set { box.Increment = value; } }
        public bool ReadOnly { get { return box.ReadOnly; } set { box.ReadOnly = value; box.Increment = value ? 0 : Math.Max(1, box.Increment); } }
        public TextAlignment TextAlignment
        {
            get { return box.TextAlign == HorizontalAlignment.Right ? TextAlignment.Far : TextAlignment.Near; }
            set { box.TextAlign = value == TextAlignment.Far ? HorizontalAlignment.Right : value == TextAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left; }
        }

        [Browsable(true), EditorBrowsable(EditorBrowsableState.Always), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
        public override string Text { get { return box.Text; } set { box.Text = value; } }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); box.Focus(); }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

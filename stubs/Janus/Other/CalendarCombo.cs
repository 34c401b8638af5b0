// Stand-in for Janus.Windows.CalendarCombo.CalendarCombo (commercial Janus suite): a date box with a
// drop-down month calendar; the date can be empty (IsNullDate) and is kept within MinDate..MaxDate.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace Janus.Windows.CalendarCombo
{
    /// <summary>The month calendar shown when the combo drops down.</summary>
    [ToolboxItem(false)]
    public class DropDownCalendar : MonthCalendar
    {
        public DropDownCalendar() { MaxSelectionCount = 1; }
        /// <summary>The first month shown.</summary>
        public DateTime FirstMonth { get { return SelectionStart; } set { SetDate(value); } }
        /// <summary>
        /// In this stub, VisualStyle is only stored and the calendar is drawn as a plain
        /// MonthCalendar whatever it holds, unlike Janus, where it sets the calendar's look.
        /// </summary>
        public VisualStyle VisualStyle { get; set; }
    }

    public class CalendarCombo : Janus.Windows.GridEX.EditControls.EditBase
    {
        private readonly DropDownCalendar calendar = new DropDownCalendar();
        private Form popup;
        private DateTime value = DateTime.Today;
        private DateTime minDate = DateTime.MinValue, maxDate = DateTime.MaxValue;
        private bool isNullDate, showing, readOnly;

        public CalendarCombo()
        {
            ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis;
            Button.Text = "v";
            ButtonClick += (s, e) => DropDown();
            calendar.DateSelected += (s, e) => { CloseDropDown(); Value = e.Start; };
            calendar.KeyDown += (s, e) => { if (e.KeyCode == Keys.Escape) CloseDropDown(); else if (e.KeyCode == Keys.Enter) { CloseDropDown(); Value = calendar.SelectionStart; } };
            Box.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down)) { DropDown(); e.Handled = true; }
                else if (e.KeyCode == Keys.Delete && Nullable && Box.SelectionLength == Box.TextLength) { IsNullDate = true; e.Handled = true; }
            };
            ShowValue();
        }

        public event EventHandler ValueChanged;

        public DropDownCalendar DropDownCalendar { get { return calendar; } }
        /// <summary>
        /// In this stub, VisualStyle, BorderStyle and FlatBorderColor hide or add to the base's
        /// settings but are only stored, so the box looks the same whatever they hold. In Janus,
        /// they change how the combo is drawn.
        /// </summary>
        public new VisualStyle VisualStyle { get; set; }
        public new BorderStyle BorderStyle { get; set; }
        public Color FlatBorderColor { get; set; }
        public bool ShowNullButton { get; set; }
        public bool Nullable { get; set; }
        public bool Checked { get; set; }

        public new bool ReadOnly
        {
            get { return readOnly; }
            set { readOnly = value; base.ReadOnly = value; Button.Enabled = !value; }
        }

        /// <summary>The date (its last value while IsNullDate); setting it clears IsNullDate.</summary>
        public DateTime Value
        {
            get { return value; }
            set
            {
                DateTime v = value < minDate ? minDate : value > maxDate ? maxDate : value;
                bool changed = v != this.value || isNullDate;
                this.value = v;
                isNullDate = false;
                ShowValue();
                if (changed) OnValueChanged(EventArgs.Empty);
            }
        }

        /// <summary>True when the box holds no date.</summary>
        public bool IsNullDate
        {
            get { return isNullDate; }
            set
            {
                if (value == isNullDate) return;
                isNullDate = value;
                ShowValue();
                OnValueChanged(EventArgs.Empty);
            }
        }

        public DateTime MinDate { get { return minDate; } set { minDate = value; if (this.value < value) Value = value; } }
        public DateTime MaxDate { get { return maxDate; } set { maxDate = value; if (this.value > value) Value = value; } }

        /// <summary>Raised for changes once the combo is on a form: the designer's settings before that are its initial state.</summary>
        protected virtual void OnValueChanged(EventArgs e) { if (FindForm() != null) ValueChanged?.Invoke(this, e); }

        private void ShowValue()
        {
            showing = true;
            try { Box.Text = isNullDate ? "" : value.ToString("d", CultureInfo.CurrentCulture); }
            finally { showing = false; }
        }

        /// <summary>Typed text becomes the date when it parses; an empty box is no date when Nullable.</summary>
        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            if (showing || readOnly) return;
            DateTime d;
            if (Box.Text.Trim().Length == 0 && Nullable) IsNullDate = true;
            else if (DateTime.TryParse(Box.Text, CultureInfo.CurrentCulture, DateTimeStyles.None, out d)) Value = d;
            else ShowValue();
        }

        private void DropDown()
        {
            if (readOnly || !Enabled) return;
            if (popup == null)
            {
                popup = new Form { FormBorderStyle = FormBorderStyle.None, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, TopMost = true };
                popup.Controls.Add(calendar);
                popup.Deactivate += (s, e) => CloseDropDown();
            }
            calendar.MinDate = minDate < DateTimePicker.MinimumDateTime ? DateTimePicker.MinimumDateTime : minDate;
            calendar.MaxDate = maxDate > DateTimePicker.MaximumDateTime ? DateTimePicker.MaximumDateTime : maxDate;
            calendar.SetDate(value);
            calendar.Location = Point.Empty;
            popup.ClientSize = calendar.Size;
            popup.Location = PointToScreen(new Point(0, Height));
            Form owner = FindForm();
            if (owner != null && popup.Owner == null) popup.Owner = owner;
            popup.Show();
            calendar.Focus();
        }

        private void CloseDropDown()
        {
            if (popup != null && popup.Visible) { popup.Hide(); if (CanFocus) Box.Focus(); }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && popup != null) { popup.Dispose(); popup = null; }
            base.Dispose(disposing);
        }
    }
}

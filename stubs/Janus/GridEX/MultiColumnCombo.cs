// Stand-in for Janus.Windows.GridEX.EditControls.MultiColumnCombo (commercial Janus suite): a text
// box with a drop-down grid (DropDownList) listing its DataSource; the chosen row gives Value
// (the ValueMember), SelectedItem (the row object) and Text (the DisplayMember).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Janus.Windows.GridEX.EditControls
{
    public class MultiColumnCombo : EditBase
    {
        private readonly GridEXDropDown dropDown = new GridEXDropDown();
        private readonly Button arrow = new Button();
        private Form popup;
        private int selectedIndex = -1;
        private object selectedRow;
        private object heldValue;
        private object lastValue;
        private bool settingText;

        public MultiColumnCombo()
        {
            arrow.Dock = DockStyle.Right;
            arrow.Width = 18;
            arrow.Text = "v";
            arrow.TabStop = false;
            arrow.Click += (s, e) => { DroppedDown = !DroppedDown; Box.Focus(); };
            Controls.Add(arrow);
            dropDown.Dock = DockStyle.Fill;
            dropDown.ColumnAutoResize = true;
            dropDown.AllowEdit = InheritableBoolean.False;
            // A click on a row closes the list once the click is over, after the list's own MouseUp.
            dropDown.View.CellClick += (s, e) => { if (e.RowIndex >= 0) BeginInvoke(new Action(() => CloseDropDown(true))); };
            dropDown.View.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Enter) { CloseDropDown(true); e.Handled = true; }
                else if (e.KeyCode == Keys.Escape) { CloseDropDown(false); e.Handled = true; }
            };
            Box.KeyDown += Box_KeyDown;
            // The list read again in another order (sort keys, filter): the chosen row stays the same object.
            dropDown.Refetched += (s, e) =>
            {
                if (selectedIndex < 0) return;
                Choose(IndexOf(r => Equals(r.DataRow, selectedRow)));
                ShowSelection();
                CheckValueChanged();
            };
        }

        private void Choose(int index)
        {
            GridEXRow r = dropDown.GetRow(index);
            selectedIndex = r == null ? -1 : index;
            selectedRow = r == null ? null : r.DataRow;
        }

        public event EventHandler ValueChanged;
        public event EventHandler DropDown;
        public event ComboDropDownHideEventHandler DropDownHide;

        /// <summary>The grid listing the rows; its current row is the highlighted one.</summary>
        public GridEXDropDown DropDownList { get { return dropDown; } }

        public object DataSource
        {
            get { return dropDown.DataSource; }
            set
            {
                object keep = Value;
                Choose(-1);
                heldValue = keep;
                dropDown.SetDataBinding(value, "");
                dropDown.ShowOnlyDisplayColumn(DisplayMember);
                if (keep != null) Value = keep;
                else { dropDown.MoveTo(-1); ShowSelection(); }
            }
        }

        public string DisplayMember
        {
            get { return dropDown.DisplayMember ?? ""; }
            set { dropDown.DisplayMember = value; dropDown.ShowOnlyDisplayColumn(value); ShowSelection(); }
        }

        public string ValueMember
        {
            get { return dropDown.ValueMember ?? ""; }
            set { dropDown.ValueMember = value; }
        }

        /// <summary>The list's layout (see GridEXLayout): it gives the list its columns.</summary>
        public GridEXLayout DesignTimeLayout { get { return dropDown.DesignTimeLayout; } set { dropDown.DesignTimeLayout = value; } }
        public bool SelectInDataSource { get; set; }

        /// <summary>Position of the chosen row in the list, -1 for none.</summary>
        public int SelectedIndex
        {
            get { return selectedIndex; }
            set { ChooseShown(value, null); }
        }

        /// <summary>Chooses the row at this position; with none, the combo still holds the value given (shown once a list has it).</summary>
        private void ChooseShown(int index, object held)
        {
            if (index < -1 || index >= dropDown.RowCount) index = -1;
            Choose(index);
            heldValue = index < 0 ? held : null;
            dropDown.MoveTo(index);
            ShowSelection();
            CheckValueChanged();
        }

        /// <summary>The chosen row object (a DataRowView for tables), Nothing for none.</summary>
        public object SelectedItem
        {
            get { GridEXRow r = dropDown.GetRow(selectedIndex); return r == null ? null : r.DataRow; }
            set { SelectedIndex = IndexOf(r => Equals(r.DataRow, value)); }
        }

        /// <summary>
        /// The chosen row's ValueMember (the row itself without one); setting it chooses the row with that value. Set while
        /// the combo has no list, the value is held until a list has it; a list that lacks it leaves none chosen.
        /// </summary>
        public object Value
        {
            get
            {
                GridEXRow r = dropDown.GetRow(selectedIndex);
                return r == null ? heldValue : ValueOf(r);
            }
            set
            {
                bool none = value == null || value == DBNull.Value;
                ChooseShown(none ? -1 : IndexOf(r => SameValue(ValueOf(r), value)), none || DataSource != null ? null : value);
            }
        }

        /// <summary>True when the typed text names no row of the list.</summary>
        public bool NotInList
        {
            get { return Text.Length > 0 && IndexOf(r => string.Equals(DisplayOf(r), Text, StringComparison.CurrentCultureIgnoreCase)) < 0; }
        }

        public bool DroppedDown
        {
            get { return popup != null && popup.Visible; }
            set { if (value) OpenDropDown(); else CloseDropDown(false); }
        }

        private object ValueOf(GridEXRow r)
        {
            return string.IsNullOrEmpty(ValueMember) ? r.DataRow : dropDown.ReadValue(r.DataRow, dropDown.RootTable.Columns[ValueMember]);
        }

        private string DisplayOf(GridEXRow r)
        {
            object v = string.IsNullOrEmpty(DisplayMember) ? r.DataRow : dropDown.ReadValue(r.DataRow, dropDown.RootTable.Columns[DisplayMember]);
            return v == null || v == DBNull.Value ? "" : v.ToString();
        }

        private static bool SameValue(object a, object b)
        {
            if (Equals(a, b)) return true;
            if (a == null || b == null || a == DBNull.Value || b == DBNull.Value) return false;
            return GridEXFilterCondition.CompareValues(a, b) == 0 && a.ToString() == b.ToString();
        }

        private int IndexOf(Predicate<GridEXRow> match)
        {
            GridEXRow[] rows = dropDown.GetRows();
            for (int i = 0; i < rows.Length; i++) if (match(rows[i])) return i;
            return -1;
        }

        private void ShowSelection()
        {
            GridEXRow r = dropDown.GetRow(selectedIndex);
            settingText = true;
            try { Box.Text = r == null ? "" : DisplayOf(r); }
            finally { settingText = false; }
        }

        /// <summary>Raises ValueChanged when the chosen row's value changes; a value held with no row chosen is none yet.</summary>
        private void CheckValueChanged()
        {
            if (selectedIndex < 0 && heldValue != null) return;
            object v = Value;
            if (Equals(v, lastValue)) return;
            lastValue = v;
            OnValueChanged(EventArgs.Empty);
        }

        protected virtual void OnValueChanged(EventArgs e) { ValueChanged?.Invoke(this, e); }

        /// <summary>Typing chooses the row whose display text matches, or none.</summary>
        protected override void OnTextChanged(EventArgs e)
        {
            if (!settingText)
            {
                int i = IndexOf(r => string.Equals(DisplayOf(r), Box.Text, StringComparison.CurrentCultureIgnoreCase));
                Choose(i);
                heldValue = null;
                if (i >= 0) dropDown.MoveTo(i);
                CheckValueChanged();
            }
            base.OnTextChanged(e);
        }

        private void Box_KeyDown(object sender, KeyEventArgs e)
        {
            if (ReadOnly) return;
            if (e.KeyCode == Keys.Down || e.KeyCode == Keys.Up)
            {
                if (!DroppedDown) { DroppedDown = true; e.Handled = true; return; }
                int r = Math.Max(0, Math.Min(dropDown.RowCount - 1, dropDown.Row + (e.KeyCode == Keys.Down ? 1 : -1)));
                dropDown.MoveTo(r);
                e.Handled = true;
            }
            else if (e.KeyCode == Keys.Enter && DroppedDown) { CloseDropDown(true); e.Handled = true; }
            else if (e.KeyCode == Keys.Escape && DroppedDown) { CloseDropDown(false); e.Handled = true; }
            else if (e.KeyCode == Keys.F4) { DroppedDown = !DroppedDown; e.Handled = true; }
        }

        /// <summary>
        /// While the list is open, focus moving into the list is not a loss of focus (the list belongs
        /// to the combo); the check waits until the focus has landed.
        /// </summary>
        protected override void OnLostFocus(EventArgs e)
        {
            if (DroppedDown && IsHandleCreated)
            {
                BeginInvoke((MethodInvoker)delegate
                {
                    if (DroppedDown && (popup.ContainsFocus || ContainsFocus)) return;
                    base.OnLostFocus(e);
                    CloseDropDown(false);
                });
                return;
            }
            base.OnLostFocus(e);
        }

        private void OpenDropDown()
        {
            if (DroppedDown || ReadOnly || !Enabled) return;
            if (popup == null)
            {
                popup = new DropDownForm();
                popup.Controls.Add(dropDown);
                popup.Deactivate += (s, e) => { if (!ContainsFocus) CloseDropDown(false); };
            }
            OnDropDown(EventArgs.Empty);
            if (selectedIndex >= 0) dropDown.MoveTo(selectedIndex);
            // As wide as its shown columns' captions need, within the screen, and as high as its header, rows and border (a list
            // a little short scrolls its first row out of sight when the last is the current one); where they are wider still, the height
            // also holds the horizontal scroll bar, so that the rows show above it.
            Rectangle screen = Screen.FromControl(this).WorkingArea;
            int rowsHeight = dropDown.View.ColumnHeadersHeight + dropDown.View.RowTemplate.Height * Math.Max(1, dropDown.RowCount) + 4, needed = 2 + (rowsHeight > 200 ? SystemInformation.VerticalScrollBarWidth : 0);
            foreach (DataGridViewColumn c in dropDown.View.Columns) if (c.Visible) needed += c.MinimumWidth;
            int width = Math.Min(Math.Max(Math.Max(Width, 200), needed), screen.Width);
            int height = Math.Min(200, rowsHeight) + (needed > width ? SystemInformation.HorizontalScrollBarHeight : 0);
            Point p = PointToScreen(new Point(0, Height));
            popup.Bounds = new Rectangle(new Point(Math.Max(screen.Left, Math.Min(p.X, screen.Right - width)), p.Y), new Size(width, height));
            Form owner = FindForm();
            if (owner != null && popup.Owner == null) popup.Owner = owner;
            popup.Show();
            // The keys stay with the box (Up/Down move the list's row, Enter takes it), as in a combo.
            Box.Focus();
        }

        /// <summary>
        /// Closes the list; with commit the highlighted row becomes the chosen one once DropDownHide has been raised, so
        /// that the event's handlers see the text still as typed.
        /// </summary>
        private void CloseDropDown(bool commit)
        {
            if (!DroppedDown) return;
            popup.Hide();
            bool chosen = commit && dropDown.GetRow() != null;
            OnDropDownHide(new ComboDropDownHideEventArgs(chosen));
            if (chosen) SelectedIndex = dropDown.Row;
            if (CanFocus) Box.Focus();
        }

        protected virtual void OnDropDown(EventArgs e) { DropDown?.Invoke(this, e); }
        protected virtual void OnDropDownHide(ComboDropDownHideEventArgs e) { DropDownHide?.Invoke(this, e); }

        protected override void Dispose(bool disposing)
        {
            if (disposing && popup != null) { popup.Dispose(); popup = null; }
            base.Dispose(disposing);
        }

        /// <summary>A borderless window that shows the list without taking the focus from the combo.</summary>
        private sealed class DropDownForm : Form
        {
            public DropDownForm()
            {
                FormBorderStyle = FormBorderStyle.None;
                ShowInTaskbar = false;
                StartPosition = FormStartPosition.Manual;
                TopMost = true;
            }
            protected override bool ShowWithoutActivation { get { return true; } }
        }
    }
}

// Stand-in for the command bars of the commercial Janus.Windows.UI.CommandBars namespace:
// UICommandManager holds the commands; UICommandBar (a ToolStrip) shows them as tool bar buttons or
// menus; UIRebar is the docked strip holding the bars. A command placed on a bar is a link that takes
// what it does not set itself (text, image, state, sub-commands) from the manager's command of the same Key.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Janus.Windows.UI;

namespace Janus.Windows.UI.CommandBars
{
    public class CommandEventArgs : EventArgs
    {
        public CommandEventArgs(UICommand command) { Command = command; }
        public UICommand Command { get; private set; }
    }

    public delegate void CommandEventHandler(object sender, CommandEventArgs e);

    /// <summary>A command: a menu entry or tool bar button (or separator, label, text box).</summary>
    public class UICommand : Component
    {
        private string text, toolTipText;
        private Image image;
        private Icon icon;
        private Shortcut shortcut;
        private InheritableBoolean enabled = InheritableBoolean.Default;
        private InheritableBoolean visible = InheritableBoolean.Default;
        private InheritableBoolean isChecked = InheritableBoolean.Default;
        private CommandType commandType = CommandType.Command;
        private bool typeSet;
        private object controlValue;

        public UICommand() : this("") { }
        public UICommand(string key)
        {
            Key = key;
            Commands = new UICommandCollection(this);
        }
        public UICommand(string key, string text) : this(key) { this.text = text; }

        internal UICommandManager Manager { get; set; }
        internal UICommand Owner { get; set; }
        internal UICommandBar Bar { get; set; }

        public string Key { get; set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public UICommandCollection Commands { get; private set; }

        public event CommandEventHandler Click;
        public event CommandEventHandler ControlValueChanged;

        /// <summary>The manager's command with this key (the command itself when it is the manager's or has no match).</summary>
        internal UICommand Master
        {
            get
            {
                UICommandManager m = FindManager();
                if (m == null) return this;
                UICommand c = m.Commands.Find(Key);
                return c ?? this;
            }
        }

        internal UICommandManager FindManager()
        {
            if (Manager != null) return Manager;
            if (Owner != null) return Owner.FindManager();
            if (Bar != null) return Bar.CommandManager;
            return null;
        }

        private UICommand OtherMaster { get { UICommand m = Master; return m == this ? null : m; } }

        public string Text { get { return text ?? (OtherMaster != null ? OtherMaster.Text : Key); } set { text = value; Changed(); } }
        public string ToolTipText { get { return toolTipText ?? (OtherMaster != null ? OtherMaster.ToolTipText : null); } set { toolTipText = value; Changed(); } }
        public Image Image { get { return image ?? (icon != null ? icon.ToBitmap() : (OtherMaster != null ? OtherMaster.Image : null)); } set { image = value; Changed(); } }
        public Icon Icon { get { return icon; } set { icon = value; Changed(); } }
        public Shortcut Shortcut { get { return shortcut != Shortcut.None || OtherMaster == null ? shortcut : OtherMaster.Shortcut; } set { shortcut = value; Changed(); } }

        public CommandType CommandType
        {
            get { return typeSet || OtherMaster == null ? commandType : OtherMaster.CommandType; }
            set { commandType = value; typeSet = true; Changed(true); }
        }

        public CommandStyle CommandStyle { get; set; }
        public InheritableBoolean IsEditableControl { get; set; }
        public int ControlWidth { get; set; }
        public bool ShowTextInContainers { get; set; }
        public bool MdiList { get; set; }
        public Janus.Windows.UI.StateManagement.StateStyleSet StateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();

        /// <summary>Enabled, Visible and Checked: Default takes the manager's command's state.</summary>
        public InheritableBoolean Enabled { get { return enabled; } set { enabled = value; Changed(); } }
        public InheritableBoolean Visible { get { return visible; } set { visible = value; Changed(); } }
        public InheritableBoolean Checked { get { return isChecked == InheritableBoolean.Default && OtherMaster != null ? OtherMaster.Checked : (isChecked == InheritableBoolean.Default ? InheritableBoolean.False : isChecked); } set { isChecked = value; Changed(); } }

        internal bool IsEnabled { get { return enabled == InheritableBoolean.Default ? (OtherMaster == null || OtherMaster.IsEnabled) : enabled == InheritableBoolean.True; } }
        internal bool IsVisible { get { return visible == InheritableBoolean.Default ? (OtherMaster == null || OtherMaster.IsVisible) : visible == InheritableBoolean.True; } }
        internal bool IsChecked { get { return Checked == InheritableBoolean.True; } }

        /// <summary>The text of a text box or combo command; a link on a bar shares its manager command's.</summary>
        public object ControlValue
        {
            get { return OtherMaster != null ? OtherMaster.ControlValue : controlValue; }
            set
            {
                if (OtherMaster != null) { OtherMaster.ControlValue = value; return; }
                if (Equals(controlValue, value)) return;
                controlValue = value;
                Changed();
                ControlValueChanged?.Invoke(this, new CommandEventArgs(this));
            }
        }

        /// <summary>The sub-commands shown: the link's own, else the manager's command's.</summary>
        internal UICommandCollection ShownCommands { get { return Commands.Count == 0 && OtherMaster != null ? OtherMaster.Commands : Commands; } }

        /// <summary>Opens the command's drop-down menu.</summary>
        public void Expand()
        {
            UICommandManager m = FindManager();
            if (m != null) m.Expand(this);
        }

        internal void Changed(bool structure = false)
        {
            UICommandManager m = FindManager();
            if (m != null) m.Refresh(structure);
            else if (Bar != null) Bar.Rebuild();
        }

        /// <summary>Raises Click, then CommandClick of the bar the command was shown on (a drop-down entry's too) and of the manager.</summary>
        internal void PerformClick(UICommandBar shownOn = null)
        {
            CommandEventArgs e = new CommandEventArgs(Master);
            UICommand master = Master;
            master.Click?.Invoke(master, e);
            if (master != this) Click?.Invoke(this, e);
            UICommand top = this;
            while (top.Owner != null) top = top.Owner;
            UICommandBar bar = shownOn ?? Bar ?? top.Bar;
            if (bar != null) bar.RaiseCommandClick(e);
            UICommandManager m = FindManager();
            if (m != null) m.RaiseCommandClick(e);
        }

        /// <summary>The user's text: the manager's command takes it and raises ControlValueChanged, then the link shown.</summary>
        internal void RaiseControlValueChanged(object value)
        {
            UICommand master = Master;
            master.controlValue = value;
            master.ControlValueChanged?.Invoke(master, new CommandEventArgs(master));
            if (master != this) ControlValueChanged?.Invoke(this, new CommandEventArgs(this));
        }
    }

    /// <summary>Commands by position or key.</summary>
    public class UICommandCollection : IEnumerable
    {
        private readonly List<UICommand> list = new List<UICommand>();
        private readonly UICommand owner;
        private readonly UICommandBar bar;
        private readonly UICommandManager manager;

        internal UICommandCollection(UICommand owner) { this.owner = owner; }
        internal UICommandCollection(UICommandBar bar) { this.bar = bar; }
        internal UICommandCollection(UICommandManager manager) { this.manager = manager; }

        public int Count { get { return list.Count; } }
        public UICommand this[int index] { get { return list[index]; } }
        public UICommand this[string key] { get { return Find(key); } }

        internal UICommand Find(string key) { return list.Find(c => c.Key == key); }

        public void Add(UICommand command)
        {
            if (owner != null) command.Owner = owner;
            if (bar != null) command.Bar = bar;
            if (manager != null) command.Manager = manager;
            list.Add(command);
            Changed();
        }

        public void AddRange(UICommand[] commands) { foreach (UICommand c in commands) Add(c); }
        public void Remove(UICommand command) { list.Remove(command); Changed(); }
        public void Clear() { list.Clear(); Changed(); }
        public bool Contains(string key) { return Find(key) != null; }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }

        private void Changed()
        {
            if (owner != null) owner.Changed(true);
            else if (bar != null) bar.Rebuild();
            else if (manager != null) manager.Refresh(true);
        }
    }

    /// <summary>A tool bar or menu bar showing its commands.</summary>
    public class UICommandBar : ToolStrip, ISupportInitialize
    {
        private UICommandManager commandManager;
        private CommandBarType commandBarType;
        private bool initializing;

        public UICommandBar()
        {
            Commands = new UICommandCollection(this);
            GripStyle = ToolStripGripStyle.Hidden;
        }

        public event CommandEventHandler CommandClick;

        public UICommandCollection Commands { get; private set; }
        public string Key { get; set; }
        public int RowIndex { get; set; }
        public CommandBarType CommandBarType { get { return commandBarType; } set { commandBarType = value; Rebuild(); } }
        /// <summary>
        /// In this stub Wrappable through AllowRename only store the value and nothing reads them,
        /// whereas in Janus they change whether the bar wraps, merges, can be moved or closed and
        /// can be customized by the user.
        /// </summary>
        public InheritableBoolean Wrappable { get; set; }
        public new InheritableBoolean AllowMerge { get; set; }
        public InheritableBoolean LockCommandBar { get; set; }
        public InheritableBoolean AllowCustomize { get; set; }
        public InheritableBoolean ShowCustomizeButton { get; set; }
        public InheritableBoolean ShowAddRemoveButton { get; set; }
        public InheritableBoolean AllowClose { get; set; }
        public InheritableBoolean AllowDelete { get; set; }
        public InheritableBoolean AllowRename { get; set; }
        public InheritableBoolean ShowToolTips { get { return ShowItemToolTips ? InheritableBoolean.True : InheritableBoolean.False; } set { ShowItemToolTips = value != InheritableBoolean.False; } }
        public View View { get; set; }
        /// <summary>
        /// FloatingSize is only stored here, and a bar never floats, unlike Janus, where a bar can
        /// be torn off and floats at this size.
        /// </summary>
        public Size FloatingSize { get; set; }

        public UICommandManager CommandManager
        {
            get { return commandManager; }
            set
            {
                commandManager = value;
                if (value != null) value.Attach(this);
                Rebuild();
            }
        }

        internal void RaiseCommandClick(CommandEventArgs e) { CommandClick?.Invoke(this, e); }

        /// <summary>False once the bar itself is hidden (whatever its parents show).</summary>
        internal bool Shown { get; private set; } = true;
        protected override void SetVisibleCore(bool value) { Shown = value; base.SetVisibleCore(value); }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Rebuild(); }

        /// <summary>Recreates the bar's items from its commands.</summary>
        internal void Rebuild()
        {
            if (initializing) return;
            SuspendLayout();
            Items.Clear();
            foreach (UICommand c in Commands) Items.Add(CreateItem(c, commandBarType == CommandBarType.Menu, this));
            ResumeLayout();
        }

        /// <summary>Updates text, image and state of the items in place.</summary>
        internal void RefreshItems()
        {
            foreach (ToolStripItem item in Items) RefreshItem(item);
        }

        private static void RefreshItem(ToolStripItem item)
        {
            UICommand c = item.Tag as UICommand;
            if (c == null) return;
            if (!(item is ToolStripSeparator))
            {
                if (!(item is ToolStripTextBox) && !(item is ToolStripComboBox)) item.Text = c.Text;
                else if (!Equals(item.Text, Convert.ToString(c.ControlValue))) ((ToolStripControlHost)item).Control.Text = Convert.ToString(c.ControlValue);
                item.ToolTipText = c.ToolTipText;
                item.Image = c.Image;
                item.DisplayStyle = c.Image == null ? ToolStripItemDisplayStyle.Text
                    : (c.CommandStyle == CommandStyle.Image || c.CommandStyle == CommandStyle.ImageOnly) && !(item is ToolStripMenuItem) ? ToolStripItemDisplayStyle.Image
                    : ToolStripItemDisplayStyle.ImageAndText;
            }
            item.Enabled = c.IsEnabled;
            item.Visible = c.IsVisible;
            ToolStripMenuItem mi = item as ToolStripMenuItem;
            if (mi != null)
            {
                mi.Checked = c.IsChecked;
                if (c.Shortcut != Shortcut.None) { try { mi.ShortcutKeys = (Keys)c.Shortcut; } catch (Exception) { } }
            }
            ToolStripButton b = item as ToolStripButton;
            if (b != null) b.Checked = c.IsChecked;
            ToolStripDropDownItem dd = item as ToolStripDropDownItem;
            if (dd != null) foreach (ToolStripItem child in dd.DropDownItems) RefreshItem(child);
        }

        private static ToolStripItem CreateItem(UICommand c, bool menu, UICommandBar bar)
        {
            ToolStripItem item;
            UICommandCollection children = c.ShownCommands;
            switch (c.CommandType)
            {
                case CommandType.Separator:
                    item = new ToolStripSeparator();
                    break;
                case CommandType.Label:
                case CommandType.Static:
                case CommandType.Blank:
                case CommandType.Text:
                    item = new ToolStripLabel();
                    break;
                case CommandType.TextBoxCommand:
                case CommandType.TextControl:
                case CommandType.CalendarCombo:
                    {
                        ToolStripTextBox tb = new ToolStripTextBox();
                        // A minimum width: Mono's tool strips give a text box none otherwise.
                        tb.TextBox.MinimumSize = new Size(c.ControlWidth > 0 ? c.ControlWidth : 100, 0);
                        tb.TextChanged += (s, e) => { if (!Equals(Convert.ToString(c.ControlValue), tb.Text)) c.RaiseControlValueChanged(tb.Text); };
                        tb.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) c.PerformClick(bar); };
                        item = tb;
                        break;
                    }
                case CommandType.ComboBoxCommand:
                    {
                        ToolStripComboBox cb = new ToolStripComboBox();
                        if (c.ControlWidth > 0) cb.Width = c.ControlWidth;
                        cb.TextChanged += (s, e) => { if (!Equals(Convert.ToString(c.ControlValue), cb.Text)) c.RaiseControlValueChanged(cb.Text); };
                        item = cb;
                        break;
                    }
                default:
                    if (menu)
                    {
                        ToolStripMenuItem mi = new ToolStripMenuItem();
                        foreach (UICommand child in children) mi.DropDownItems.Add(CreateItem(child, true, bar));
                        if (children.Count == 0) mi.Click += (s, e) => c.PerformClick(bar);
                        item = mi;
                    }
                    else if (children.Count > 0)
                    {
                        // The button raises the command (the panes expand it or run it, as Post does); its arrow opens the entries.
                        ToolStripSplitButton db = new ToolStripSplitButton();
                        foreach (UICommand child in children) db.DropDownItems.Add(CreateItem(child, true, bar));
                        db.ButtonClick += (s, e) => c.PerformClick(bar);
                        item = db;
                    }
                    else
                    {
                        ToolStripButton b = new ToolStripButton();
                        b.Click += (s, e) => c.PerformClick(bar);
                        item = b;
                    }
                    break;
            }
            item.Tag = c;
            RefreshItem(item);
            return item;
        }

        /// <summary>The item showing this command, searched through the drop-down menus.</summary>
        internal ToolStripItem ItemOf(UICommand c)
        {
            return ItemOf(Items, c);
        }

        private static ToolStripItem ItemOf(ToolStripItemCollection items, UICommand c)
        {
            foreach (ToolStripItem i in items)
            {
                UICommand ic = i.Tag as UICommand;
                if (ic == c || (ic != null && ic.Key == c.Key)) return i;
                ToolStripDropDownItem dd = i as ToolStripDropDownItem;
                if (dd != null) { ToolStripItem found = ItemOf(dd.DropDownItems, c); if (found != null) return found; }
            }
            return null;
        }
    }

    public class UICommandBarCollection : IEnumerable
    {
        private readonly List<UICommandBar> list = new List<UICommandBar>();
        private readonly UICommandManager manager;
        private readonly UIRebar rebar;
        internal UICommandBarCollection(UICommandManager manager) { this.manager = manager; }
        internal UICommandBarCollection(UIRebar rebar) { this.rebar = rebar; }

        public int Count { get { return list.Count; } }
        public UICommandBar this[int index] { get { return list[index]; } }
        public UICommandBar this[string key] { get { return list.Find(b => b.Key == key); } }

        public void Add(UICommandBar bar)
        {
            if (list.Contains(bar)) return;
            list.Add(bar);
            if (manager != null && bar.CommandManager != manager) bar.CommandManager = manager;
            if (rebar != null && bar.Parent != rebar) rebar.Controls.Add(bar);
        }

        public void AddRange(UICommandBar[] bars) { foreach (UICommandBar b in bars) Add(b); }
        public void Remove(UICommandBar bar) { list.Remove(bar); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>Holds the commands and bars of a form or pane, and runs the commands' shortcuts.</summary>
    public class UICommandManager : Component, ISupportInitialize
    {
        private Control containerControl;
        private Form keyForm;

        public UICommandManager() { Commands = new UICommandCollection(this); CommandBars = new UICommandBarCollection(this); }
        public UICommandManager(IContainer container) : this() { if (container != null) container.Add(this); }

        public event CommandEventHandler CommandClick;

        public UICommandCollection Commands { get; private set; }
        public UICommandBarCollection CommandBars { get; private set; }
        public UIRebar TopRebar { get; set; }
        public UIRebar BottomRebar { get; set; }
        public UIRebar LeftRebar { get; set; }
        public UIRebar RightRebar { get; set; }
        public Guid Id { get; set; }
        public bool ShowShortcutInToolTips { get; set; }
        /// <summary>
        /// LockCommandBars, ShowQuickCustomizeMenu, AllowMerge and AlwaysShowFullMenus are only
        /// stored in this stub, whereas Janus applies them to its bars and menus.
        /// </summary>
        public bool LockCommandBars { get; set; }
        public bool ShowQuickCustomizeMenu { get; set; }
        public bool AllowMerge { get; set; }
        public bool AlwaysShowFullMenus { get; set; }
        public InheritableBoolean ShowAddRemoveButton { get; set; }
        public InheritableBoolean ShowCustomizeButton { get; set; }
        public InheritableBoolean AllowClose { get; set; }
        public InheritableBoolean AllowCustomize { get; set; }
        public InheritableBoolean ShowToolTipOnMenus { get; set; }
        public CommandStyle CommandsStyle { get; set; }
        public Janus.Windows.UI.StateManagement.StateStyleSet CommandsStateStyles { get; } = new Janus.Windows.UI.StateManagement.StateStyleSet();
        public FormatStyle CommandBarsFormatStyle { get; } = new FormatStyle();
        /// <summary>
        /// LayoutStream and VisualStyle are only stored here: no layout is saved or loaded and
        /// every bar is drawn as a plain tool strip, unlike Janus, which persists bar layouts and
        /// draws bars in the chosen style.
        /// </summary>
        public Stream LayoutStream { get; set; }
        public VisualStyle VisualStyle { get; set; }

        /// <summary>The form or pane whose keys run the commands' shortcuts.</summary>
        public Control ContainerControl
        {
            get { return containerControl; }
            set
            {
                containerControl = value;
                if (value != null) { value.ParentChanged += (s, e) => HookKeys(); value.HandleCreated += (s, e) => HookKeys(); HookKeys(); }
            }
        }

        private void HookKeys()
        {
            Form f = containerControl == null ? null : (containerControl as Form ?? containerControl.FindForm());
            if (f == null || f == keyForm) return;
            if (keyForm != null) keyForm.KeyDown -= Form_KeyDown;
            keyForm = f;
            f.KeyPreview = true;
            f.KeyDown += Form_KeyDown;
        }

        private void Form_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.Handled || containerControl == null || !containerControl.Visible) return;
            if (!(containerControl is Form) && !containerControl.ContainsFocus) return;
            UICommand c = FindShortcut(Commands, (Shortcut)e.KeyData);
            if (c == null || !c.IsEnabled || !c.IsVisible) return;
            e.Handled = true;
            c.PerformClick();
        }

        private static UICommand FindShortcut(UICommandCollection commands, Shortcut s)
        {
            foreach (UICommand c in commands)
            {
                if (c.Shortcut == s && s != Shortcut.None) return c;
                UICommand sub = FindShortcut(c.Commands, s);
                if (sub != null) return sub;
            }
            return null;
        }

        internal void Attach(UICommandBar bar) { CommandBars.Add(bar); }

        internal void RaiseCommandClick(CommandEventArgs e) { CommandClick?.Invoke(this, e); }

        internal void Refresh(bool structure)
        {
            foreach (UICommandBar b in CommandBars) { if (structure) b.Rebuild(); else b.RefreshItems(); }
        }

        internal void Expand(UICommand c)
        {
            foreach (UICommandBar b in CommandBars)
            {
                ToolStripDropDownItem item = b.ItemOf(c) as ToolStripDropDownItem;
                if (item != null) { item.ShowDropDown(); return; }
            }
        }

        public void BeginInit() { }
        public void EndInit() { Refresh(true); }
    }

    /// <summary>The docked strip (top, bottom, left or right) holding command bars.</summary>
    public class UIRebar : Panel, ISupportInitialize
    {
        public UIRebar() { CommandBars = new UICommandBarCollection(this); }

        public UICommandManager CommandManager { get; set; }
        public UICommandBarCollection CommandBars { get; private set; }
        public VisualStyle VisualStyle { get; set; }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            UICommandBar bar = e.Control as UICommandBar;
            if (bar != null)
            {
                bar.Dock = DockStyle.None;
                CommandBars.Add(bar);
            }
        }

        /// <summary>
        /// Lays the shown bars out as placed: one row per RowIndex, side by side from the left in the
        /// order of their Left; the rebar takes the rows' height.
        /// </summary>
        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            List<UICommandBar> bars = new List<UICommandBar>();
            foreach (Control c in Controls) { UICommandBar b = c as UICommandBar; if (b != null && b.Shown) bars.Add(b); }
            if (CommandBars.Count == 0) return;
            bars.Sort((a, b) => a.RowIndex != b.RowIndex ? a.RowIndex.CompareTo(b.RowIndex)
                : a.Left != b.Left ? a.Left.CompareTo(b.Left) : Controls.GetChildIndex(a).CompareTo(Controls.GetChildIndex(b)));
            int x = 0, y = 0, rowHeight = 0, row = bars.Count > 0 ? bars[0].RowIndex : 0;
            foreach (UICommandBar b in bars)
            {
                if (b.RowIndex != row) { x = 0; y += rowHeight; rowHeight = 0; row = b.RowIndex; }
                b.Location = new Point(x, y);
                x += b.Width;
                rowHeight = Math.Max(rowHeight, b.Height);
            }
            if (Height != y + rowHeight) Height = y + rowHeight;
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

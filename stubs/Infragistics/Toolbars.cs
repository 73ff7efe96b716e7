// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinToolbars (a toolbars manager drawn
// with a MenuStrip and ToolStrips in the dock areas the designer adds).
//
// The model is by key. The manager's Tools hold the root tools; the tools on toolbars and in popup
// menus are instances that resolve to the root tool of the same key (without regard to case).
// SharedProps, Checked, Text, ValueList and ListToolItems live on the root, and every event is
// raised on the root tool, whichever instance the user clicked. Each ToolStripItem built for a tool
// has Name = the tool's key and Tag = the tool instance (a ListTool's generated entries: Name = the
// item key, Tag = the ListToolItem); PerformClick on it acts as a user's click. Popup menus are
// rebuilt each time they open, after BeforeToolDropdown.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>
    /// Changes to the tool, toolbar and toolbar-tool collections call Rebuild on the manager.
    /// Unless the manager is initializing, Rebuild finds or creates the top dock area, disposes the
    /// strips it holds and builds new ones. Setters on shared or root state call Refresh, which
    /// makes RefreshTool walk every built item, including items in drop-downs, and reapply that
    /// tool's state. After each rebuild, and whenever a strip resizes or a toolbar is shown or
    /// hidden, SizeDockAreas sets each area's height to the total height of its visible strips and
    /// hides the areas with none.
    /// </summary>
    public enum DockedPosition { Top, Bottom, Left, Right, Floating }
    public enum DropDownArrowStyle { Default, None, Standard, Segmented }
    public enum ToolDisplayStyle { Default, TextOnlyAlways, TextOnlyInMenus, ImageOnlyOnToolbars, ImageAndText, DefaultForToolType }
    public enum ToolbarStyle { Default, Office2000, OfficeXP, Office2003, VisualStudio2005, Office2007 }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);
    public delegate void BeforeToolDropdownEventHandler(object sender, BeforeToolDropdownEventArgs e);
    public delegate void ToolDropdownEventHandler(object sender, ToolDropdownEventArgs e);
    public delegate void ToolKeyPressEventHandler(object sender, ToolKeyPressEventArgs e);

    public class ToolClickEventArgs : EventArgs
    {
        public ToolClickEventArgs(ToolBase tool, ListToolItem listToolItem) { Tool = tool; ListToolItem = listToolItem; }
        public ToolBase Tool { get; }
        /// <summary>The clicked entry of a ListTool; Nothing for other tools.</summary>
        public ListToolItem ListToolItem { get; }
    }

    public class BeforeToolDropdownEventArgs : EventArgs
    {
        public BeforeToolDropdownEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; }
    }

    public class ToolDropdownEventArgs : EventArgs
    {
        public ToolDropdownEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; }
    }

    public class ToolKeyPressEventArgs : EventArgs
    {
        public ToolKeyPressEventArgs(ToolBase tool, char keyChar) { Tool = tool; KeyChar = keyChar; }
        public ToolBase Tool { get; }
        public char KeyChar { get; }
        public bool Handled { get; set; }
    }

    public class AppearanceHolder
    {
        Appearance appearance;
        internal event EventHandler Changed;
        public Appearance Appearance
        {
            get { if (appearance == null) Appearance = new Appearance(); return appearance; }
            set
            {
                if (appearance != null) appearance.Changed -= OnChanged;
                appearance = value;
                if (value != null) value.Changed += OnChanged;
                OnChanged(this, EventArgs.Empty);
            }
        }
        internal Image Image => appearance?.GetImage(null);
        void OnChanged(object sender, EventArgs e) => Changed?.Invoke(this, EventArgs.Empty);
    }

    /// <summary>The properties every instance of a tool shares (they live on the root tool and update the UI at once).</summary>
    public class SharedProps
    {
        readonly ToolBase tool;
        string caption = "", customizerCaption;
        bool visible = true, enabled = true;
        ToolDisplayStyle displayStyle;
        AppearanceHolder appearancesSmall;

        internal SharedProps(ToolBase tool) { this.tool = tool; }
        void Set<T>(ref T field, T value) { field = value; tool.Refresh(); }

        public string Caption { get => caption; set => Set(ref caption, value ?? ""); }
        public string CustomizerCaption { get => customizerCaption; set => customizerCaption = value; }
        public bool Visible { get => visible; set => Set(ref visible, value); }
        public bool Enabled { get => enabled; set => Set(ref enabled, value); }
        public ToolDisplayStyle DisplayStyle { get => displayStyle; set => Set(ref displayStyle, value); }
        public AppearanceHolder AppearancesSmall
        {
            get
            {
                if (appearancesSmall == null) { appearancesSmall = new AppearanceHolder(); appearancesSmall.Changed += (s, e) => tool.Refresh(); }
                return appearancesSmall;
            }
        }
    }

    /// <summary>The properties of one instance of a tool (on one toolbar or menu).</summary>
    public class InstanceProps
    {
        public string Caption { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public bool IsFirstInGroup { get; set; }
        public int Width { get; set; }
    }

    public abstract class ToolBase
    {
        SharedProps sharedProps;
        internal ToolsCollection Owner;

        protected ToolBase(string key) { Key = key ?? ""; }

        public string Key { get; }
        public SharedProps SharedPropsInternal => sharedProps ??= new SharedProps(this);
        /// <summary>The root tool's shared properties.</summary>
        public SharedProps SharedProps => Root.SharedPropsInternal;
        public InstanceProps InstanceProps { get; } = new InstanceProps();
        public object Tag { get; set; }

        public event ToolClickEventHandler ToolClick;
        public event BeforeToolDropdownEventHandler BeforeToolDropdown;
        public event ToolDropdownEventHandler AfterToolCloseup;
        public event ToolKeyPressEventHandler ToolKeyPress;

        internal UltraToolbarsManager Manager => Owner?.Manager;
        /// <summary>The manager's tool of the same key, or this tool when there is none.</summary>
        internal ToolBase Root => Manager?.Tools[Key] ?? this;
        internal T RootAs<T>() where T : ToolBase => Root as T ?? (T)this;
        internal void Refresh() => Root.Manager?.RefreshTool(Root);
        object Sender => (object)Root.Manager ?? Root;

        internal void RaiseToolClick(ListToolItem item) { var r = Root; r.ToolClick?.Invoke(Sender, new ToolClickEventArgs(r, item)); }
        internal void RaiseBeforeDropdown() { var r = Root; r.BeforeToolDropdown?.Invoke(Sender, new BeforeToolDropdownEventArgs(r)); }
        internal void RaiseAfterCloseup() { var r = Root; r.AfterToolCloseup?.Invoke(Sender, new ToolDropdownEventArgs(r)); }
        internal bool RaiseKeyPress(char c)
        {
            var r = Root;
            var e = new ToolKeyPressEventArgs(r, c);
            r.ToolKeyPress?.Invoke(Sender, e);
            return e.Handled;
        }
    }

    public class ButtonTool : ToolBase { public ButtonTool(string key) : base(key) { } }
    public class LabelTool : ToolBase { public LabelTool(string key) : base(key) { } }

    public class StateButtonTool : ToolBase
    {
        bool isChecked;
        string optionSetKey;
        public StateButtonTool(string key) : base(key) { }
        public StateButtonTool(string key, string optionSetKey) : base(key) { this.optionSetKey = optionSetKey; }

        public string OptionSetKey { get => optionSetKey; set => optionSetKey = value; }

        /// <summary>Checking a tool of an option set unchecks the other tools of that set.</summary>
        public bool Checked
        {
            get => RootAs<StateButtonTool>().isChecked;
            set
            {
                var r = RootAs<StateButtonTool>();
                r.isChecked = value;
                string set = r.optionSetKey ?? optionSetKey;
                if (value && !string.IsNullOrEmpty(set) && r.Manager != null)
                    foreach (var other in r.Manager.Tools.OfType<StateButtonTool>())
                        if (other != r && string.Equals(other.optionSetKey, set, StringComparison.OrdinalIgnoreCase) && other.isChecked)
                        { other.isChecked = false; other.Refresh(); }
                r.Refresh();
            }
        }
    }

    public class PopupMenuTool : ToolBase
    {
        readonly ToolsCollection tools;
        public PopupMenuTool(string key) : base(key) { tools = new ToolsCollection(null, null, this); }
        public DropDownArrowStyle DropDownArrowStyle { get; set; }
        /// <summary>The root popup's tools.</summary>
        public ToolsCollection Tools => RootAs<PopupMenuTool>().tools;
    }

    public class ComboBoxTool : ToolBase
    {
        string text = "";
        ValueList valueList;
        public ComboBoxTool(string key) : base(key) { }
        public DropDownStyle DropDownStyle { get; set; }
        public string Text
        {
            get => RootAs<ComboBoxTool>().text;
            set { var r = RootAs<ComboBoxTool>(); r.text = value ?? ""; r.Refresh(); }
        }
        public ValueList ValueList
        {
            get { var r = RootAs<ComboBoxTool>(); return r.valueList ??= new ValueList(); }
            set => RootAs<ComboBoxTool>().valueList = value;
        }
        internal void SetTextFromUI(string value) => RootAs<ComboBoxTool>().text = value ?? "";
    }

    public class ListTool : ToolBase
    {
        readonly ListToolItemsCollection items;
        int selectedItemIndex = -1;
        bool displayCheckmark = true;
        public ListTool(string key) : base(key) { items = new ListToolItemsCollection(this); }

        public ListToolItemsCollection ListToolItems => RootAs<ListTool>().items;
        public bool DisplayCheckmark { get => RootAs<ListTool>().displayCheckmark; set { RootAs<ListTool>().displayCheckmark = value; Refresh(); } }
        public int SelectedItemIndex { get => RootAs<ListTool>().selectedItemIndex; set { RootAs<ListTool>().selectedItemIndex = value; Refresh(); } }

        internal void ClickItem(ListToolItem item)
        {
            SelectedItemIndex = item.Index;
            RaiseToolClick(item);
        }
    }

    public class ListToolItem
    {
        internal ListTool Owner;
        public ListToolItem(string key) { Key = key ?? ""; }
        public string Key { get; set; }
        public string Text { get; set; }
        public bool Checked { get; set; }
        public object Tag { get; set; }
        public int Index => Owner?.ListToolItems.IndexOf(this) ?? -1;
    }

    public class ListToolItemsCollection : KeyedCollectionBase<ListToolItem>
    {
        readonly ListTool owner;
        internal ListToolItemsCollection(ListTool owner) { this.owner = owner; }
        internal override string KeyOf(ListToolItem item) => item.Key;
        internal override void OnChanged() { foreach (var i in List) i.Owner = owner; }

        public void Add(ListToolItem item) => AddItem(item);
        public ListToolItem Add(string key, string text, bool isChecked)
        {
            var item = new ListToolItem(key) { Text = text, Checked = isChecked };
            AddItem(item);
            return item;
        }
    }

    /// <summary>Tools by key; owned by the manager (root tools), a toolbar or a popup menu.</summary>
    public class ToolsCollection : KeyedCollectionBase<ToolBase>
    {
        readonly UltraToolbarsManager manager;
        readonly UltraToolbar toolbar;
        readonly PopupMenuTool popup;
        internal ToolsCollection(UltraToolbarsManager manager, UltraToolbar toolbar, PopupMenuTool popup) { this.manager = manager; this.toolbar = toolbar; this.popup = popup; }
        internal UltraToolbarsManager Manager => manager ?? toolbar?.Manager ?? popup?.Manager;
        internal override string KeyOf(ToolBase item) => item.Key;
        internal override void OnChanged() { foreach (var t in List) t.Owner = this; Manager?.Rebuild(); }

        public void AddRange(ToolBase[] tools) => AddItems(tools);
        public ToolBase Add(ToolBase tool) { AddItem(tool); return tool; }
    }

    public class UltraToolbar
    {
        bool visible = true;
        internal UltraToolbarsManager Manager;
        internal ToolStrip Strip;

        public UltraToolbar(string key) { Key = key ?? ""; NonInheritedTools = new ToolsCollection(null, this, null); }
        public string Key { get; }
        public string Text { get; set; }
        public int DockedRow { get; set; }
        public int DockedColumn { get; set; }
        public bool IsMainMenuBar { get; set; }
        public ToolsCollection NonInheritedTools { get; }
        public ToolsCollection Tools => NonInheritedTools;
        public bool Visible
        {
            get => visible;
            set { visible = value; if (Strip != null) { Strip.Visible = value; Manager?.SizeDockAreas(); } }
        }
    }

    public class ToolbarsCollection : KeyedCollectionBase<UltraToolbar>
    {
        readonly UltraToolbarsManager manager;
        internal ToolbarsCollection(UltraToolbarsManager manager) { this.manager = manager; }
        internal override string KeyOf(UltraToolbar item) => item.Key;
        internal override void OnChanged() { foreach (var t in List) t.Manager = manager; manager.Rebuild(); }
        public void AddRange(UltraToolbar[] toolbars) => AddItems(toolbars);
    }

    public class OptionSet
    {
        public OptionSet(string key) { Key = key ?? ""; }
        public string Key { get; }
        /// <summary>
        /// AllowAllUp is never read. Clicking a checked tool of an option set always unchecks it
        /// here, whereas Infragistics keeps the last checked tool of a set down when AllowAllUp is
        /// false.
        /// </summary>
        public bool AllowAllUp { get; set; } = true;
    }

    public class OptionSetsCollection : KeyedCollectionBase<OptionSet>
    {
        internal override string KeyOf(OptionSet item) => item.Key;
        public void Add(OptionSet optionSet) => AddItem(optionSet);
    }

    /// <summary>Hosts the manager's strips; docks itself at its DockedPosition.</summary>
    public class UltraToolbarsDockArea : Panel
    {
        DockedPosition position;
        UltraToolbarsManager manager;

        public DockedPosition DockedPosition
        {
            get => position;
            set
            {
                position = value;
                Dock = value == DockedPosition.Bottom ? DockStyle.Bottom : value == DockedPosition.Left ? DockStyle.Left
                    : value == DockedPosition.Right ? DockStyle.Right : DockStyle.Top;
                manager?.Rebuild();
            }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get => manager;
            set { manager?.DockAreas.Remove(this); manager = value; if (value != null && !value.DockAreas.Contains(this)) value.DockAreas.Add(this); manager?.Rebuild(); }
        }
    }

    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        internal readonly List<UltraToolbarsDockArea> DockAreas = new List<UltraToolbarsDockArea>();
        ContextMenuStrip toolbarsMenu;
        bool initializing;

        public UltraToolbarsManager()
        {
            Tools = new ToolsCollection(this, null, null);
            Toolbars = new ToolbarsCollection(this);
        }
        public UltraToolbarsManager(IContainer container) : this() { container?.Add(this); }

        public ToolsCollection Tools { get; }
        public ToolbarsCollection Toolbars { get; }
        public OptionSetsCollection OptionSets { get; } = new OptionSetsCollection();
        public ContainerControl DockWithinContainer { get; set; }
        public Type DockWithinContainerBaseType { get; set; }
        public int DesignerFlags { get; set; }
        /// <summary>
        /// ImageSizeSmall, ShowFullMenusDelay and Style are only stored here. Images keep their own
        /// size, menus show every item at once, and the strips draw in the standard ToolStrip look
        /// instead of the chosen Infragistics style.
        /// </summary>
        public Size ImageSizeSmall { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public ToolbarStyle Style { get; set; }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Rebuild(); }

        UltraToolbarsDockArea TopArea()
        {
            // Every toolbar's strip goes into the top dock area. The bottom, left and right areas
            // never get strips, so they stay hidden, whereas Infragistics docks each toolbar at
            // its own position.
            var area = DockAreas.FirstOrDefault(a => a.DockedPosition == DockedPosition.Top);
            if (area == null && DockWithinContainer != null && Toolbars.Count > 0)
            {
                area = new UltraToolbarsDockArea { DockedPosition = DockedPosition.Top };
                DockWithinContainer.Controls.Add(area);
                area.ToolbarsManager = this;   // re-enters Rebuild, which now finds the area
                return null;
            }
            return area;
        }

        /// <summary>Builds one strip per toolbar (the main menu bar as a MenuStrip), rows from the top.</summary>
        internal void Rebuild()
        {
            if (initializing) return;
            var area = TopArea();
            if (area == null) return;
            area.SuspendLayout();
            area.ContextMenuStrip = ToolbarsMenu();
            foreach (var old in area.Controls.OfType<ToolStrip>().ToArray()) { area.Controls.Remove(old); old.Dispose(); }
            foreach (var tb in Toolbars) tb.Strip = null;
            // With Dock = Top the last control added is docked first, so add the lowest row last.
            foreach (var tb in Toolbars.OrderByDescending(t => t.DockedRow).ThenByDescending(t => t.DockedColumn))
            {
                ToolStrip strip = tb.IsMainMenuBar ? new MenuStrip() : new ToolStrip();
                strip.Name = tb.Key;
                strip.Text = tb.Text;
                strip.Tag = tb;
                // Each strip docks to the top as a whole row of its own. Toolbars that share a
                // DockedRow therefore stack one under another, the lower DockedColumn above,
                // instead of sitting side by side in one row as Infragistics places them.
                strip.Dock = DockStyle.Top;
                strip.GripStyle = ToolStripGripStyle.Hidden;
                strip.ContextMenuStrip = area.ContextMenuStrip;
                foreach (var t in tb.NonInheritedTools) AddItem(strip.Items, t, tb.IsMainMenuBar);
                strip.Visible = tb.Visible;
                strip.SizeChanged += (s, e) => SizeDockAreas();
                tb.Strip = strip;
                area.Controls.Add(strip);
            }
            area.ResumeLayout(true);
            SizeDockAreas();
        }

        /// <summary>The dock area's right-click menu: each toolbar by its Text, ticked when visible; choosing one shows or hides it.</summary>
        ContextMenuStrip ToolbarsMenu()
        {
            if (toolbarsMenu != null) return toolbarsMenu;
            toolbarsMenu = new ContextMenuStrip();
            toolbarsMenu.Opening += (s, e) =>
            {
                toolbarsMenu.Items.Clear();
                foreach (var tb in Toolbars) { var t = tb; toolbarsMenu.Items.Add(new ToolStripMenuItem(t.Text, null, (o, a) => t.Visible = !t.Visible) { Name = t.Key, Checked = t.Visible }); }
                e.Cancel = false;
            };
            return toolbarsMenu;
        }

        internal void SizeDockAreas()
        {
            foreach (var area in DockAreas)
            {
                int h = Toolbars.Where(t => t.Strip != null && t.Visible && t.Strip.Parent == area).Sum(t => t.Strip.Height);
                area.Visible = h > 0;
                if (h > 0) area.Height = h;
            }
        }

        void AddItem(ToolStripItemCollection items, ToolBase tool, bool menu)
        {
            var root = tool.Root;
            if (tool.InstanceProps.IsFirstInGroup && items.Count > 0) items.Add(new ToolStripSeparator());
            if (root is ListTool list)
            {
                foreach (var li in list.ListToolItems)
                {
                    var entry = li;
                    ToolStripItem e = menu ? new ToolStripMenuItem(li.Text) : (ToolStripItem)new ToolStripButton(li.Text);
                    e.Name = li.Key;
                    e.Tag = li;
                    e.Click += (s, a) => list.ClickItem(entry);
                    ApplyListEntry(e, list);
                    items.Add(e);
                }
                return;
            }
            ToolStripItem item;
            switch (root)
            {
                case PopupMenuTool popup:
                    bool segmented = (tool as PopupMenuTool)?.DropDownArrowStyle == DropDownArrowStyle.Segmented || popup.DropDownArrowStyle == DropDownArrowStyle.Segmented;
                    ToolStripDropDownItem dd = menu ? new ToolStripMenuItem()
                        : segmented ? new ToolStripSplitButton() : (ToolStripDropDownItem)new ToolStripDropDownButton();
                    FillDropDown(dd, popup);
                    dd.DropDownOpening += (s, a) => { popup.RaiseBeforeDropdown(); FillDropDown(dd, popup); };
                    dd.DropDownClosed += (s, a) => popup.RaiseAfterCloseup();
                    if (dd is ToolStripSplitButton split) split.ButtonClick += (s, a) => popup.RaiseToolClick(null);
                    item = dd;
                    break;
                case ComboBoxTool combo:
                    var cb = new ToolStripComboBox();
                    cb.DropDownStyle = (tool as ComboBoxTool)?.DropDownStyle == Win.DropDownStyle.DropDownList || combo.DropDownStyle == Win.DropDownStyle.DropDownList
                        ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
                    if (tool.InstanceProps.Width > 0) cb.Size = new Size(tool.InstanceProps.Width, cb.Height);
                    FillCombo(cb, combo);
                    cb.Text = combo.Text;
                    cb.DropDown += (s, a) => { combo.RaiseBeforeDropdown(); FillCombo(cb, combo); };
                    cb.DropDownClosed += (s, a) => combo.RaiseAfterCloseup();
                    cb.TextChanged += (s, a) => combo.SetTextFromUI(cb.Text);
                    cb.KeyPress += (s, a) => { if (combo.RaiseKeyPress(a.KeyChar)) a.Handled = true; };
                    item = cb;
                    break;
                case LabelTool _:
                    item = new ToolStripLabel();
                    break;
                case StateButtonTool state:
                    item = menu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripButton();
                    item.Click += (s, a) => { state.Checked = !state.Checked; state.RaiseToolClick(null); };
                    break;
                default:
                    item = menu ? new ToolStripMenuItem() : (ToolStripItem)new ToolStripButton();
                    item.Click += (s, a) => root.RaiseToolClick(null);
                    break;
            }
            item.Name = tool.Key;
            item.Tag = tool;
            Apply(item, tool, menu);
            items.Add(item);
        }

        void FillDropDown(ToolStripDropDownItem dd, PopupMenuTool popup)
        {
            dd.DropDownItems.Clear();
            foreach (var t in popup.Tools) AddItem(dd.DropDownItems, t, true);
            // An empty menu would never open, so BeforeToolDropdown could never fill it.
            if (dd.DropDownItems.Count == 0) dd.DropDownItems.Add(new ToolStripMenuItem("(empty)") { Enabled = false });
        }

        static void FillCombo(ToolStripComboBox cb, ComboBoxTool combo)
        {
            string text = cb.Text;
            cb.Items.Clear();
            foreach (var v in combo.ValueList.ValueListItems) cb.Items.Add(v);
            if (cb.DropDownStyle != ComboBoxStyle.DropDownList) cb.Text = text;
        }

        static void Apply(ToolStripItem item, ToolBase tool, bool menu)
        {
            var root = tool.Root;
            var sp = root.SharedPropsInternal;
            if (!(item is ToolStripComboBox)) item.Text = tool.InstanceProps.Caption ?? sp.Caption;
            item.Available = sp.Visible;
            item.Enabled = sp.Enabled;
            Image img = sp.AppearancesSmall.Image;
            if (img != null) item.Image = img;
            if (!(item is ToolStripControlHost) && !(item is ToolStripLabel))
            {
                var style = tool.InstanceProps.DisplayStyle != ToolDisplayStyle.Default ? tool.InstanceProps.DisplayStyle : sp.DisplayStyle;
                bool textOnly = style == ToolDisplayStyle.TextOnlyAlways || (menu && style == ToolDisplayStyle.TextOnlyInMenus);
                item.DisplayStyle = textOnly || (!menu && img == null) ? ToolStripItemDisplayStyle.Text
                    : menu || style == ToolDisplayStyle.ImageAndText ? ToolStripItemDisplayStyle.ImageAndText
                    : ToolStripItemDisplayStyle.Image;
            }
            if (root is StateButtonTool st)
            {
                if (item is ToolStripButton b) b.Checked = st.Checked;
                else if (item is ToolStripMenuItem m) m.Checked = st.Checked;
            }
            if (root is ComboBoxTool c && item is ToolStripComboBox cb && cb.Text != c.Text) cb.Text = c.Text;
        }

        static void ApplyListEntry(ToolStripItem e, ListTool list)
        {
            var sp = list.SharedPropsInternal;
            e.Available = sp.Visible;
            e.Enabled = sp.Enabled;
            bool check = list.DisplayCheckmark && e.Tag is ListToolItem li && li.Index == list.SelectedItemIndex;
            if (e is ToolStripMenuItem m) m.Checked = check;
            else if (e is ToolStripButton b) b.Checked = check;
        }

        /// <summary>Pushes a root tool's state (caption, visibility, enabled, checked, text) to every item built for it.</summary>
        internal void RefreshTool(ToolBase root)
        {
            foreach (var item in AllItems())
            {
                if (item.Tag is ToolBase t && t.Root == root) Apply(item, t, item.Owner is ToolStripDropDown || item.Owner is MenuStrip);
                else if (item.Tag is ListToolItem li && li.Owner != null && li.Owner.Root == root) ApplyListEntry(item, (ListTool)root);
            }
        }

        IEnumerable<ToolStripItem> AllItems()
        {
            var stack = new Stack<ToolStripItem>();
            foreach (var tb in Toolbars) if (tb.Strip != null) foreach (ToolStripItem i in tb.Strip.Items) stack.Push(i);
            while (stack.Count > 0)
            {
                var i = stack.Pop();
                yield return i;
                if (i is ToolStripDropDownItem d && d.HasDropDownItems) foreach (ToolStripItem c in d.DropDownItems) stack.Push(c);
            }
        }
    }
}

// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinTabControl and UltraWinTabs (a panel
// that shows the selected tab's page under a strip of tab buttons; Wizard style shows no strip).
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabs
{
    /// <summary>
    /// A Panel holds a ToolStrip header with one button per visible tab, and the selected tab's
    /// page fills the rest of the client area. Changes to tabs and to the collection call back into
    /// the control, which rebuilds the header and lays out the pages again. Between BeginInit and
    /// EndInit those callbacks are skipped, and EndInit catches up. If no tab is selected, EndInit
    /// picks the first visible tab. Hiding the selected tab moves the selection to the first other
    /// visible tab.
    /// </summary>
    public enum TabLayoutStyle { Default, SingleRowAutoSize, SingleRowFixed, SingleRowSizeToFit, SingleRowTabsPerRow, MultiRowAutoSize, MultiRowFixed, MultiRowSizeToFit, MultiRowTabsPerRow }
    public enum TabOrientation { Default, TopLeft, TopRight, BottomLeft, BottomRight, LeftTop, LeftBottom, RightTop, RightBottom }
    public enum TextOrientation { Default, Horizontal, Vertical, VerticalLeftToRight, VerticalRightToLeft }
}

namespace Infragistics.Win.UltraWinTabControl
{
    public enum UltraTabControlStyle { Default, Flat, Office2003, PropertyPage, Wizard, Excel, VisualStudio2005, Office2007Ribbon }

    public class UltraTabPageControl : Panel { }
    public class UltraTabSharedControlsPage : Panel { }

    public class UltraTab
    {
        internal UltraTabControl Owner;
        string text = "", key = "";
        bool visible = true;
        UltraTabPageControl page;

        public UltraTab() { }
        public UltraTab(string key, string text) { this.key = key ?? ""; this.text = text ?? ""; }

        public string Key { get => key; set => key = value ?? ""; }
        public string Text { get => text; set { text = value ?? ""; Owner?.TabChanged(this); } }
        public UltraTabPageControl TabPage { get => page; set { page = value; Owner?.TabChanged(this); } }
        public object Tag { get; set; }
        public int Index => Owner?.Tabs.IndexOf(this) ?? -1;
        public bool Visible { get => visible; set { visible = value; Owner?.TabChanged(this); } }
        public bool Selected
        {
            get => Owner != null && Owner.SelectedTab == this;
            set { if (Owner == null) return; if (value) Owner.SelectedTab = this; else if (Selected) Owner.SelectedTab = null; }
        }
    }

    public class UltraTabsCollection : KeyedCollectionBase<UltraTab>
    {
        readonly UltraTabControl owner;
        internal UltraTabsCollection(UltraTabControl owner) { this.owner = owner; }
        internal override string KeyOf(UltraTab item) => item.Key;
        internal override void OnChanged() { foreach (var t in List) t.Owner = owner; owner.OnTabsChanged(); }

        public void AddRange(UltraTab[] tabs) => AddItems(tabs);
    }

    public class UltraTabControl : Panel, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        readonly ToolStrip header;
        UltraTab selected;
        UltraTabControlStyle style;
        TabOrientation tabOrientation;
        bool initializing, laying;

        public UltraTabControl()
        {
            appearance = new AppearanceHost(this);
            Tabs = new UltraTabsCollection(this);
            header = new ToolStrip { GripStyle = ToolStripGripStyle.Hidden, AutoSize = false, Dock = DockStyle.None, CanOverflow = false };
            Controls.Add(header);
        }

        public UltraTabsCollection Tabs { get; }
        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public Appearance ClientAreaAppearance { get; set; } = new Appearance();
        public Appearance SelectedTabAppearance { get; set; } = new Appearance();
        public UltraTabSharedControlsPage SharedControlsPage { get; set; }
        /// <summary>
        /// TabLayoutStyle, TextOrientation, ClientAreaAppearance and SelectedTabAppearance are only
        /// stored here. In Infragistics they decide how tabs are sized and arranged in rows, how
        /// their text runs, and how the tabs and the client area are drawn.
        /// </summary>
        public TabLayoutStyle TabLayoutStyle { get; set; }
        public TextOrientation TextOrientation { get; set; }
        public UltraTabControlStyle Style { get => style; set { style = value; PerformLayout(); } }
        public TabOrientation TabOrientation { get => tabOrientation; set { tabOrientation = value; PerformLayout(); } }

        public event EventHandler SelectedTabChanged;

        /// <summary>The tab whose page is shown; setting it switches the page at once.</summary>
        public UltraTab SelectedTab
        {
            get => selected;
            set
            {
                if (value != null && value.Owner != this) return;
                if (value == selected) return;
                selected = value;
                UpdateHeader();
                PerformLayout();
                SelectedTabChanged?.Invoke(this, EventArgs.Empty);
            }
        }

        internal void OnTabsChanged()
        {
            if (initializing) return;
            if (selected != null && !Tabs.Contains(selected)) selected = null;
            if (selected == null) foreach (var t in Tabs) if (t.Visible) { selected = t; break; }
            RebuildHeader();
            PerformLayout();
        }

        internal void TabChanged(UltraTab tab)
        {
            if (initializing) return;
            if (tab == selected && !tab.Visible)
            {
                UltraTab next = null;
                foreach (var t in Tabs) if (t.Visible && t != tab) { next = t; break; }
                SelectedTab = next;
            }
            RebuildHeader();
            PerformLayout();
        }

        void RebuildHeader()
        {
            header.Items.Clear();
            foreach (var t in Tabs)
            {
                if (!t.Visible) continue;
                var tab = t;
                var b = new ToolStripButton(t.Text) { Name = t.Key, Tag = t, Checked = t == selected };
                b.Click += (s, e) => tab.Selected = true;
                header.Items.Add(b);
            }
        }

        void UpdateHeader()
        {
            foreach (ToolStripItem i in header.Items) if (i is ToolStripButton b) b.Checked = b.Tag == selected;
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is UltraTabPageControl || e.Control is UltraTabSharedControlsPage) PerformLayout();
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            if (laying) return;
            laying = true;
            try { LayoutPages(); } finally { laying = false; }
        }

        void LayoutPages()
        {
            Rectangle r = DisplayRectangle;
            bool showHeader = style != UltraTabControlStyle.Wizard && header.Items.Count > 0;
            header.Visible = showHeader;
            if (showHeader)
            {
                // Only "side" against "top" matters here. Bottom orientations still put the strip
                // above the pages, and Right orientations put it to their left, whereas
                // Infragistics draws the tabs along the bottom or right edge.
                bool vertical = tabOrientation >= TabOrientation.LeftTop;
                header.LayoutStyle = vertical ? ToolStripLayoutStyle.VerticalStackWithOverflow : ToolStripLayoutStyle.HorizontalStackWithOverflow;
                Size pref = header.GetPreferredSize(Size.Empty);
                if (vertical)
                {
                    int w = Math.Min(Math.Max(pref.Width, 60), r.Width);
                    header.Bounds = new Rectangle(r.X, r.Y, w, r.Height);
                    header.PerformLayout();   // Mono leaves the buttons where the horizontal layout put them otherwise
                    r = new Rectangle(r.X + w, r.Y, Math.Max(0, r.Width - w), r.Height);
                }
                else
                {
                    int h = Math.Min(Math.Max(pref.Height, 25), r.Height);
                    header.Bounds = new Rectangle(r.X, r.Y, r.Width, h);
                    r = new Rectangle(r.X, r.Y + h, r.Width, Math.Max(0, r.Height - h));
                }
            }
            var controls = new Control[Controls.Count];
            Controls.CopyTo(controls, 0);
            foreach (Control c in controls)
            {
                if (c == header) continue;
                if (c is UltraTabSharedControlsPage) { c.Bounds = r; c.Visible = c.Controls.Count > 0; if (c.Visible) c.SendToBack(); continue; }
                if (!(c is UltraTabPageControl)) continue;
                bool show = selected != null && selected.TabPage == c;
                if (show) { c.Bounds = r; c.Visible = true; c.BringToFront(); }
                else c.Visible = false;
            }
        }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; OnTabsChanged(); }
    }
}

// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinStatusBar (a StatusStrip whose panels
// are ToolStripStatusLabels).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinStatusBar
{
    /// <summary>
    /// Panels sit in a keyed collection, and every change to it clears the strip and re-adds each
    /// panel's label in list order. Only the Spring sizing mode takes effect, and BeginInit and
    /// EndInit do nothing here.
    /// </summary>
    public enum PanelSizingMode { Default, Fixed, Automatic, Spring, Adjustable }

    public class UltraStatusPanel
    {
        internal readonly ToolStripStatusLabel Label = new ToolStripStatusLabel { TextAlign = System.Drawing.ContentAlignment.MiddleLeft };
        PanelSizingMode sizingMode;
        public UltraStatusPanel() { }
        public UltraStatusPanel(string key) { Key = key; }
        public string Key { get; set; }
        public string Text { get => Label.Text; set => Label.Text = value; }
        public bool Visible { get => Label.Available; set => Label.Available = value; }
        public PanelSizingMode SizingMode { get => sizingMode; set { sizingMode = value; Label.Spring = value == PanelSizingMode.Spring; } }
    }

    public class StatusPanelsCollection : KeyedCollectionBase<UltraStatusPanel>
    {
        readonly UltraStatusBar bar;
        internal StatusPanelsCollection(UltraStatusBar bar) { this.bar = bar; }
        internal override string KeyOf(UltraStatusPanel item) => item.Key;
        internal override void OnChanged()
        {
            bar.Items.Clear();
            foreach (var p in List) bar.Items.Add(p.Label);
        }
        public void AddRange(UltraStatusPanel[] panels) => AddItems(panels);
    }

    public class UltraStatusBar : StatusStrip, ISupportInitialize
    {
        public UltraStatusBar() { Panels = new StatusPanelsCollection(this); }
        public StatusPanelsCollection Panels { get; }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

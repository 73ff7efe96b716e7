// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinGrid (a DataGridView-based grid and a
// data-bound combo).
//
// How rows map to data: the grid resolves its DataSource/DataMember to the bound list (for a
// DataView, the view itself) on every access, so Rows, GetRow and ActiveRow follow the view's
// current filter and sort at once. An UltraGridRow stands for one list item: for a DataRowView it
// is keyed by the DataRow, and ListObject returns the DataRowView of the current view.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
    public enum ChildRow { First, Last }
    public enum HeaderClickAction { Default, Select, SortSingle, SortMulti, ExternalSortSingle, ExternalSortMulti }
    public enum AllowAddNew { Default, No, Yes, TemplateOnBottom, TemplateOnTop }
    public enum AllowColSizing { Default, None, Free, Synchronized }
    public enum RowSizing { Default, Fixed, Free, AutoFixed, AutoFree, Sychronized }
    public enum SelectType { Default, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }

    public delegate void AfterSelectChangeEventHandler(object sender, AfterSelectChangeEventArgs e);
    public class AfterSelectChangeEventArgs : EventArgs { }

    public class UltraGrid : DataGridView
    {
        readonly List<object> selectedKeys = new List<object>();
        readonly Dictionary<object, UltraGridRow> rowCache = new Dictionary<object, UltraGridRow>();
        object activeKey;
        int syncing, userInput;
        bool selectionDirty;

        public event AfterSelectChangeEventHandler AfterSelectChange;

        public UltraGrid()
        {
            DisplayLayout = new UltraGridLayout(this);
            AllowUserToAddRows = false;
            SelectionMode = DataGridViewSelectionMode.FullRowSelect;
            MultiSelect = false;
        }

        public UltraGridLayout DisplayLayout { get; }
        public new RowsCollection Rows => new RowsCollection(this);

        /// <summary>The list the grid shows: the DataSource resolved with DataMember (a DataView stays itself).</summary>
        internal IList BoundList
        {
            get
            {
                object ds = DataSource;
                if (ds == null) return null;
                string dm = DataMember ?? "";
                if (dm.Length == 0 && ds is IList l) return l;
                if (dm.Length == 0 && ds is IListSource ls) return ls.GetList();
                if (ds is DataSet set && set.Tables.Contains(dm)) return set.Tables[dm].DefaultView;
                return ListBindingHelper.GetList(ds, dm) as IList;
            }
        }

        internal static object KeyOf(object item) => item is DataRowView v ? v.Row : item;

        internal static int IndexOfKey(IList list, object key)
        {
            if (list == null || key == null) return -1;
            for (int i = 0; i < list.Count; i++) if (Equals(KeyOf(list[i]), key)) return i;
            return -1;
        }

        internal UltraGridRow RowFor(object item)
        {
            object key = KeyOf(item);
            if (!rowCache.TryGetValue(key, out var row)) rowCache[key] = row = new UltraGridRow(this, item);
            return row;
        }

        internal UltraGridRow RowAt(int index)
        {
            IList l = BoundList;
            return l == null || index < 0 || index >= l.Count ? null : RowFor(l[index]);
        }

        public UltraGridRow GetRow(ChildRow child)
        {
            IList l = BoundList;
            if (l == null || l.Count == 0) return null;
            return RowFor(l[child == ChildRow.First ? 0 : l.Count - 1]);
        }

        /// <summary>Nothing when no row is active or the active row is no longer in the view.</summary>
        public UltraGridRow ActiveRow
        {
            get
            {
                IList l = BoundList;
                int i = IndexOfKey(l, activeKey);
                return i < 0 ? null : RowFor(l[i]);
            }
            set
            {
                activeKey = value?.Key;
                if (value == null) return;
                int i = value.Index;
                syncing++;
                try
                {
                    if (i >= 0 && i < base.Rows.Count)
                        foreach (DataGridViewCell c in base.Rows[i].Cells)
                            if (c.Visible) { CurrentCell = c; break; }
                }
                catch (InvalidOperationException) { }   // the view can't move now; ActiveRow is kept anyway
                finally { syncing--; }
            }
        }

        internal bool IsSelected(object key) => selectedKeys.Contains(key);

        /// <summary>Selecting from code raises AfterSelectChange at once (also when the row was already selected).</summary>
        internal void SetSelected(UltraGridRow row, bool value)
        {
            if (value)
            {
                if (!MultiSelect) selectedKeys.Clear();
                if (!selectedKeys.Contains(row.Key)) selectedKeys.Add(row.Key);
            }
            else if (!selectedKeys.Remove(row.Key)) return;
            SyncSelectionToView();
            AfterSelectChange?.Invoke(this, new AfterSelectChangeEventArgs());
        }

        void SyncSelectionToView()
        {
            IList l = BoundList;
            syncing++;
            try
            {
                ClearSelection();
                foreach (object k in selectedKeys)
                {
                    int i = IndexOfKey(l, k);
                    if (i >= 0 && i < base.Rows.Count) base.Rows[i].Selected = true;
                }
            }
            catch (InvalidOperationException) { }
            finally { syncing--; }
        }

        public void DeleteSelectedRows(bool displayPrompt)
        {
            IList l = BoundList;
            var doomed = new List<object>();
            foreach (object k in selectedKeys) { int i = IndexOfKey(l, k); if (i >= 0) doomed.Add(l[i]); }
            if (doomed.Count == 0) return;
            if (displayPrompt && MessageBox.Show(FindForm(), "Delete the " + doomed.Count + " selected row(s)?", "Delete Rows",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes) return;
            selectedKeys.Clear();
            foreach (object item in doomed)
            {
                if (item is DataRowView v) v.Delete();
                else l.Remove(item);
            }
            SyncSelectionToView();
        }

        internal void ApplyOverride()
        {
            var o = DisplayLayout.Override;
            ReadOnly = o.AllowUpdate == DefaultableBoolean.False;
            AllowUserToDeleteRows = o.AllowDelete != DefaultableBoolean.False;
            AllowUserToAddRows = o.AllowAddNew == Win.UltraWinGrid.AllowAddNew.Yes || o.AllowAddNew == Win.UltraWinGrid.AllowAddNew.TemplateOnBottom;
            AllowUserToResizeColumns = o.AllowColSizing != Win.UltraWinGrid.AllowColSizing.None;
            AllowUserToResizeRows = o.RowSizing != Win.UltraWinGrid.RowSizing.Fixed && o.RowSizing != Win.UltraWinGrid.RowSizing.AutoFixed;
            MultiSelect = o.SelectTypeRow == SelectType.Extended || o.SelectTypeRow == SelectType.ExtendedAutoDrag;
            foreach (DataGridViewColumn c in Columns) ApplySortMode(c);
        }

        void ApplySortMode(DataGridViewColumn c)
        {
            var a = DisplayLayout.Override.HeaderClickAction;
            c.SortMode = a == Win.UltraWinGrid.HeaderClickAction.Select ? DataGridViewColumnSortMode.NotSortable : DataGridViewColumnSortMode.Automatic;
        }

        protected override void OnColumnAdded(DataGridViewColumnEventArgs e) { base.OnColumnAdded(e); ApplySortMode(e.Column); }

        protected override void OnDataSourceChanged(EventArgs e) { ResetRows(); base.OnDataSourceChanged(e); SyncSelectionToView(); }
        protected override void OnDataMemberChanged(EventArgs e) { ResetRows(); base.OnDataMemberChanged(e); SyncSelectionToView(); }
        void ResetRows() { rowCache.Clear(); selectedKeys.Clear(); activeKey = null; }

        protected override void OnCurrentCellChanged(EventArgs e)
        {
            base.OnCurrentCellChanged(e);
            if (syncing > 0) return;
            IList l = BoundList;
            int i = CurrentCell?.RowIndex ?? -1;
            activeKey = l != null && i >= 0 && i < l.Count ? KeyOf(l[i]) : null;
        }

        // Selection changes made by the user (mouse or keys) raise AfterSelectChange once, when the
        // input has been handled; those made by the view itself while binding or filtering do not.
        protected override void OnMouseDown(MouseEventArgs e) => UserInput(() => base.OnMouseDown(e));
        protected override void OnKeyDown(KeyEventArgs e) => UserInput(() => base.OnKeyDown(e));
        protected override bool ProcessDialogKey(Keys keyData) { bool r = false; UserInput(() => r = base.ProcessDialogKey(keyData)); return r; }

        void UserInput(Action action)
        {
            userInput++;
            try { action(); }
            finally
            {
                if (--userInput == 0 && selectionDirty)
                {
                    selectionDirty = false;
                    IList l = BoundList;
                    var keys = new List<object>();
                    foreach (DataGridViewRow r in SelectedRows)
                        if (l != null && r.Index >= 0 && r.Index < l.Count) keys.Add(KeyOf(l[r.Index]));
                    if (keys.Count != selectedKeys.Count || keys.Exists(k => !selectedKeys.Contains(k)))
                    {
                        selectedKeys.Clear();
                        selectedKeys.AddRange(keys);
                        AfterSelectChange?.Invoke(this, new AfterSelectChangeEventArgs());
                    }
                }
            }
        }

        // The view selects a row by itself when it binds (under Mono after this event, so again once
        // DataSource or DataMember has changed), when its window is made and after a delete: show the
        // grid's own selection instead.
        protected override void OnDataBindingComplete(DataGridViewBindingCompleteEventArgs e)
        {
            base.OnDataBindingComplete(e);
            if (syncing == 0) SyncSelectionToView();
        }
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); SyncSelectionToView(); }

        protected override void OnSelectionChanged(EventArgs e)
        {
            base.OnSelectionChanged(e);
            if (syncing == 0 && userInput > 0) selectionDirty = true;
        }
    }

    public class UltraGridLayout
    {
        internal UltraGridLayout(UltraGrid grid) { Grid = grid; Override = new UltraGridOverride(grid); Bands = new BandsCollection(grid); }
        internal UltraGrid Grid { get; }
        public UltraGridOverride Override { get; }
        public BandsCollection Bands { get; }
    }

    /// <summary>The grid-wide switches; each is applied to the DataGridView at once.</summary>
    public class UltraGridOverride
    {
        readonly UltraGrid grid;
        DefaultableBoolean allowUpdate, allowDelete;
        AllowAddNew allowAddNew;
        AllowColSizing allowColSizing;
        RowSizing rowSizing;
        SelectType selectTypeRow;
        HeaderClickAction headerClickAction;
        internal UltraGridOverride(UltraGrid grid) { this.grid = grid; }
        void Set<T>(ref T field, T value) { field = value; grid?.ApplyOverride(); }

        public HeaderClickAction HeaderClickAction { get => headerClickAction; set => Set(ref headerClickAction, value); }
        public DefaultableBoolean AllowUpdate { get => allowUpdate; set => Set(ref allowUpdate, value); }
        public DefaultableBoolean AllowDelete { get => allowDelete; set => Set(ref allowDelete, value); }
        public AllowAddNew AllowAddNew { get => allowAddNew; set => Set(ref allowAddNew, value); }
        public AllowColSizing AllowColSizing { get => allowColSizing; set => Set(ref allowColSizing, value); }
        public RowSizing RowSizing { get => rowSizing; set => Set(ref rowSizing, value); }
        public SelectType SelectTypeRow { get => selectTypeRow; set => Set(ref selectTypeRow, value); }
    }

    public class BandsCollection
    {
        readonly UltraGridBand band;
        internal BandsCollection(UltraGrid grid) { band = new UltraGridBand(grid); }
        public int Count => 1;
        /// <summary>Only band 0 (the bound list) exists; any other index gives Nothing.</summary>
        public UltraGridBand this[int index] => index == 0 ? band : null;
    }

    public class UltraGridBand
    {
        internal UltraGridBand(UltraGrid grid) { Columns = new ColumnsCollection(grid); }
        public ColumnsCollection Columns { get; }
    }

    public class ColumnsCollection
    {
        readonly UltraGrid grid;
        internal ColumnsCollection(UltraGrid grid) { this.grid = grid; }

        /// <summary>True when the bound list has a field of that name (without regard to case).</summary>
        public bool Exists(string key)
        {
            if (string.IsNullOrEmpty(key)) return false;
            IList l = grid.BoundList;
            if (l != null && ListBindingHelper.GetListItemProperties(l).Find(key, true) != null) return true;
            foreach (DataGridViewColumn c in grid.Columns)
                if (string.Equals(c.Name, key, StringComparison.OrdinalIgnoreCase) || string.Equals(c.DataPropertyName, key, StringComparison.OrdinalIgnoreCase)) return true;
            return false;
        }

        public int Count => grid.BoundList is IList l ? ListBindingHelper.GetListItemProperties(l).Count : grid.Columns.Count;
    }

    /// <summary>The rows of the bound view, in view order.</summary>
    public class RowsCollection : IEnumerable<UltraGridRow>
    {
        readonly UltraGrid grid;
        internal RowsCollection(UltraGrid grid) { this.grid = grid; }
        public int Count => grid.BoundList?.Count ?? 0;
        public UltraGridRow this[int index] => grid.RowAt(index) ?? throw new ArgumentOutOfRangeException(nameof(index));
        public IEnumerator<UltraGridRow> GetEnumerator() { for (int i = 0; i < Count; i++) yield return grid.RowAt(i); }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    /// <summary>One item of the bound list; ListObject is its DataRowView (or the plain list item).</summary>
    public class UltraGridRow
    {
        readonly UltraGrid grid;
        readonly object item;
        internal UltraGridRow(UltraGrid grid, object item) { this.grid = grid; this.item = item; Key = UltraGrid.KeyOf(item); Cells = new CellsCollection(this); }
        internal object Key { get; }

        public object ListObject
        {
            get
            {
                IList l = grid?.BoundList;
                int i = UltraGrid.IndexOfKey(l, Key);
                return i < 0 ? item : l[i];
            }
        }
        public int Index => grid == null ? -1 : UltraGrid.IndexOfKey(grid.BoundList, Key);
        public UltraGrid Grid => grid;
        public bool Selected { get => grid != null && grid.IsSelected(Key); set => grid?.SetSelected(this, value); }
        public CellsCollection Cells { get; }
    }

    public class CellsCollection
    {
        readonly UltraGridRow row;
        internal CellsCollection(UltraGridRow row) { this.row = row; }

        /// <summary>The cell of the named field, without regard to case; Nothing when there is no such field.</summary>
        public UltraGridCell this[string key]
        {
            get
            {
                object o = row.ListObject;
                if (o is DataRowView v)
                {
                    DataColumn c = v.Row.Table.Columns[key];
                    return c == null ? null : new UltraGridCell(row, c.ColumnName);
                }
                PropertyDescriptor p = o == null ? null : TypeDescriptor.GetProperties(o).Find(key, true);
                return p == null ? null : new UltraGridCell(row, p.Name);
            }
        }
    }

    public class UltraGridCell
    {
        internal UltraGridCell(UltraGridRow row, string key) { Row = row; Key = key; }
        public UltraGridRow Row { get; }
        internal string Key { get; }

        public object Value
        {
            get
            {
                object o = Row.ListObject;
                if (o is DataRowView v) return v[Key];
                return TypeDescriptor.GetProperties(o).Find(Key, true)?.GetValue(o);
            }
            set
            {
                object o = Row.ListObject;
                if (o is DataRowView v) v[Key] = value ?? DBNull.Value;
                else TypeDescriptor.GetProperties(o).Find(Key, true)?.SetValue(o, value);
            }
        }
        public string Text => Convert.ToString(Value);
    }

    /// <summary>A combo box bound to DataSource + DataMember, with Display/ValueMember and a bindable Value.</summary>
    public class UltraCombo : ComboBox, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        object dataSource;
        string dataMember = "";
        bool readOnly, initializing;
        public event EventHandler ValueChanged;

        public UltraCombo() { appearance = new AppearanceHost(this); }

        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public new object DataSource { get => dataSource; set { dataSource = value; Rebind(); } }
        public string DataMember { get => dataMember; set { dataMember = value ?? ""; Rebind(); } }
        public bool ReadOnly { get => readOnly; set { readOnly = value; Enabled = !value; } }

        void Rebind()
        {
            if (initializing) return;
            object list = null;
            if (dataSource is DataSet ds && ds.Tables.Contains(dataMember)) list = ds.Tables[dataMember];
            else if (dataSource != null) list = dataMember.Length == 0 ? dataSource : ListBindingHelper.GetList(dataSource, dataMember);
            base.DataSource = list;
        }

        /// <summary>The ValueMember of the selected row (or the selected item); Nothing when nothing is selected.</summary>
        public object Value
        {
            get
            {
                if (SelectedIndex < 0) return DropDownStyle == ComboBoxStyle.DropDownList || Text.Length == 0 ? null : Text;
                return string.IsNullOrEmpty(ValueMember) ? SelectedItem : FilterItemOnProperty(SelectedItem, ValueMember);
            }
            set
            {
                int found = -1;
                if (value != null && !(value is DBNull))
                {
                    string s = Convert.ToString(value);
                    for (int i = 0; i < Items.Count && found < 0; i++)
                    {
                        object v = string.IsNullOrEmpty(ValueMember) ? Items[i] : FilterItemOnProperty(Items[i], ValueMember);
                        if (Equals(v, value) || string.Equals(Convert.ToString(v), s, StringComparison.OrdinalIgnoreCase)) found = i;
                    }
                }
                SelectedIndex = found;
                if (found < 0 && DropDownStyle != ComboBoxStyle.DropDownList) Text = value == null || value is DBNull ? "" : value.ToString();
            }
        }

        /// <summary>The selected row of the list.</summary>
        public UltraGridRow SelectedRow => SelectedItem == null ? null : new UltraGridRow(null, SelectedItem);

        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); ValueChanged?.Invoke(this, EventArgs.Empty); }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; if (dataSource != null) Rebind(); }
    }
}

// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.UltraWinTree (a TreeView with keyed nodes).
//
// Node keys are TreeNode.Name and are matched without regard to case. A node whose Override asks for
// an expansion indicator but has no children yet holds one hidden placeholder child, so that it can
// be expanded and BeforeExpand/AfterExpand fire; the placeholder never shows in Nodes.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
    public enum SelectType { Default, None, Single, Extended, SingleAutoDrag, ExtendedAutoDrag }
    public enum ShowExpansionIndicator { Default, Always, Never, CheckOnExpand, CheckOnDisplay }

    public delegate void AfterNodeSelectEventHandler(object sender, SelectEventArgs e);
    public delegate void BeforeNodeSelectEventHandler(object sender, CancelableNodeEventArgs e);
    public delegate void CancelableNodeEventHandler(object sender, CancelableNodeEventArgs e);
    public delegate void NodeEventHandler(object sender, NodeEventArgs e);

    public class NodeEventArgs : EventArgs
    {
        public NodeEventArgs(UltraTreeNode node) { TreeNode = node; }
        public UltraTreeNode TreeNode { get; }
    }

    public class CancelableNodeEventArgs : CancelEventArgs
    {
        public CancelableNodeEventArgs(UltraTreeNode node) { TreeNode = node; }
        public UltraTreeNode TreeNode { get; }
    }

    public class SelectEventArgs : EventArgs
    {
        public SelectEventArgs(SelectedNodesCollection newSelections) { NewSelections = newSelections; }
        public SelectedNodesCollection NewSelections { get; }
    }

    public class SelectedNodesCollection : IEnumerable<UltraTreeNode>
    {
        readonly List<UltraTreeNode> nodes = new List<UltraTreeNode>();
        internal SelectedNodesCollection(UltraTreeNode node) { if (node != null) nodes.Add(node); }
        public int Count => nodes.Count;
        public UltraTreeNode this[int index] => nodes[index];
        public IEnumerator<UltraTreeNode> GetEnumerator() => nodes.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => nodes.GetEnumerator();
    }

    /// <summary>Per-tree or per-node settings; on a node, ShowExpansionIndicator and NodeAppearance.Image take effect at once.</summary>
    public class Override
    {
        UltraTreeNode node;
        UltraTree tree;
        ShowExpansionIndicator showExpansionIndicator;
        Appearance nodeAppearance;
        int itemHeight;

        public Override() { }
        internal void Attach(UltraTreeNode n) { node = n; }
        internal void Attach(UltraTree t) { tree = t; Apply(); }

        public int ItemHeight { get => itemHeight; set { itemHeight = value; Apply(); } }
        /// <summary>
        /// Stored only: nothing here reads it, so the tree keeps the single selection of a standard
        /// TreeView; in UltraTree, Extended and ExtendedAutoDrag let several nodes be selected at
        /// once.
        /// </summary>
        public SelectType SelectionType { get; set; }
        /// <summary>
        /// Stored only and read by nothing here; in UltraTree it decides whether nodes without an
        /// image still keep room for one.
        /// </summary>
        public DefaultableBoolean ReserveImageSpace { get; set; }
        public ShowExpansionIndicator ShowExpansionIndicator
        {
            get => showExpansionIndicator;
            set { showExpansionIndicator = value; node?.UpdatePlaceholder(); }
        }
        public Appearance NodeAppearance
        {
            get { if (nodeAppearance == null) NodeAppearance = new Appearance(); return nodeAppearance; }
            set
            {
                if (nodeAppearance != null) nodeAppearance.Changed -= OnAppearanceChanged;
                nodeAppearance = value;
                if (value != null) value.Changed += OnAppearanceChanged;
                Apply();
            }
        }

        void OnAppearanceChanged(object sender, EventArgs e) => Apply();

        internal void Apply()
        {
            if (tree != null && itemHeight > 0) tree.ItemHeight = itemHeight;
            if (node == null || nodeAppearance == null) return;
            if (!nodeAppearance.ForeColor.IsEmpty) node.ForeColor = nodeAppearance.ForeColor;
            if (!nodeAppearance.BackColor.IsEmpty) node.BackColor = nodeAppearance.BackColor;
            object img = nodeAppearance.Image;
            if (img is int i) node.ImageIndex = node.SelectedImageIndex = i;
            else if (img is Image im && node.TreeView?.ImageList is ImageList list)
            {
                list.Images.Add(im);
                node.ImageIndex = node.SelectedImageIndex = list.Images.Count - 1;
            }
        }
    }

    public class UltraTreeNode : TreeNode
    {
        const string PlaceholderName = "\u0001placeholder";
        TreeNodesCollection nodes;
        Override nodeOverride;

        public UltraTreeNode() { }
        public UltraTreeNode(string key, string text) { Name = key ?? ""; Text = text ?? ""; }

        public string Key { get => Name; set => Name = value ?? ""; }
        public object DataKey { get; set; }
        public new TreeNodesCollection Nodes => nodes ??= new TreeNodesCollection(base.Nodes, this);
        public UltraTree Control => TreeView as UltraTree;

        public Override Override
        {
            get { if (nodeOverride == null) { nodeOverride = new Override(); nodeOverride.Attach(this); } return nodeOverride; }
            set { nodeOverride = value ?? new Override(); nodeOverride.Attach(this); nodeOverride.Apply(); UpdatePlaceholder(); }
        }

        public bool Expanded
        {
            get => IsExpanded;
            set { if (value) Expand(); else Collapse(); }
        }

        public bool Selected
        {
            get => TreeView != null && TreeView.SelectedNode == this;
            set { if (Control is UltraTree t) t.SelectFromCode(value ? this : null, this); }
        }

        public void BringIntoView() => EnsureVisible();

        internal static bool IsPlaceholder(TreeNode n) => !(n is UltraTreeNode);

        internal bool HasRealChildren
        {
            get { foreach (TreeNode n in base.Nodes) if (!IsPlaceholder(n)) return true; return false; }
        }

        /// <summary>Adds or removes the hidden child that makes a childless node expandable.</summary>
        internal void UpdatePlaceholder()
        {
            // Only Always gets a placeholder here, so CheckOnExpand and CheckOnDisplay show no
            // indicator on a childless node; UltraTree under CheckOnExpand shows the indicator
            // until the node is expanded and found to have no children.
            bool want = nodeOverride != null && nodeOverride.ShowExpansionIndicator == ShowExpansionIndicator.Always && !HasRealChildren;
            TreeNode existing = null;
            foreach (TreeNode n in base.Nodes) if (IsPlaceholder(n)) { existing = n; break; }
            if (want && existing == null) base.Nodes.Add(new TreeNode { Name = PlaceholderName });
            else if (!want && existing != null) base.Nodes.Remove(existing);
        }
    }

    public class NodeEnumerator : IEnumerator
    {
        readonly UltraTreeNode[] nodes;
        int index = -1;
        internal NodeEnumerator(UltraTreeNode[] nodes) { this.nodes = nodes; }
        public bool MoveNext() => ++index < nodes.Length;
        public UltraTreeNode Current => nodes[index];
        object IEnumerator.Current => Current;
        public void Reset() => index = -1;
    }

    /// <summary>The child nodes of a tree or node, by index or key (without regard to case; a missing key gives Nothing).</summary>
    public class TreeNodesCollection : IEnumerable
    {
        readonly TreeNodeCollection inner;
        readonly UltraTreeNode parent;
        internal TreeNodesCollection(TreeNodeCollection inner, UltraTreeNode parent) { this.inner = inner; this.parent = parent; }

        UltraTreeNode[] Real()
        {
            var list = new List<UltraTreeNode>(inner.Count);
            foreach (TreeNode n in inner) if (n is UltraTreeNode u) list.Add(u);
            return list.ToArray();
        }

        public int Count { get { int c = 0; foreach (TreeNode n in inner) if (n is UltraTreeNode) c++; return c; } }
        /// <summary>A snapshot of the nodes, safe to iterate while removing.</summary>
        public object[] All => Real();
        public UltraTreeNode this[int index] => Real()[index];
        public UltraTreeNode this[string key]
        {
            get
            {
                if (key == null) return null;
                foreach (TreeNode n in inner)
                    if (n is UltraTreeNode u && string.Equals(u.Name, key, StringComparison.OrdinalIgnoreCase)) return u;
                return null;
            }
        }
        public bool Exists(string key) => this[key] != null;
        public int IndexOf(UltraTreeNode node) => Array.IndexOf(Real(), node);

        public UltraTreeNode Add(string key) => Add(key, key);
        public UltraTreeNode Add(string key, string text) => Add(new UltraTreeNode(key, text));
        public UltraTreeNode Add(UltraTreeNode node) { inner.Add(node); Changed(); node.Override.Apply(); return node; }
        public void AddRange(UltraTreeNode[] nodes) { if (nodes == null) return; foreach (var n in nodes) inner.Add(n); Changed(); }
        public void Remove(UltraTreeNode node) { if (node != null && inner.Contains(node)) { inner.Remove(node); Changed(); } }
        public void Clear() { inner.Clear(); Changed(); }

        void Changed() => parent?.UpdatePlaceholder();

        public NodeEnumerator GetEnumerator() => new NodeEnumerator(Real());
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class UltraTree : TreeView, ISupportInitialize
    {
        readonly AppearanceHost appearance;
        TreeNodesCollection nodes;
        Override treeOverride;
        UIElementBorderStyle borderStyle;
        int codeSelect, updateDepth;

        public new event AfterNodeSelectEventHandler AfterSelect;
        public new event BeforeNodeSelectEventHandler BeforeSelect;
        public new event CancelableNodeEventHandler BeforeExpand;
        public new event NodeEventHandler AfterExpand;

        public UltraTree() { appearance = new AppearanceHost(this); HideSelection = false; }

        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
        public new TreeNodesCollection Nodes => nodes ??= new TreeNodesCollection(base.Nodes, null);
        /// <summary>
        /// Stored only: nothing here reads it, whereas UltraTree draws image pixels of this colour
        /// as transparent.
        /// </summary>
        public Color ImageTransparentColor { get; set; }
        /// <summary>
        /// Stored only: the connector lines keep the standard TreeView colour, whereas UltraTree
        /// draws them in this colour.
        /// </summary>
        public Color NodeConnectorColor { get; set; }
        public Override Override
        {
            get { if (treeOverride == null) Override = new Override(); return treeOverride; }
            set { treeOverride = value ?? new Override(); treeOverride.Attach(this); }
        }
        public new UIElementBorderStyle BorderStyle
        {
            get => borderStyle;
            set
            {
                borderStyle = value;
                base.BorderStyle = value == UIElementBorderStyle.None ? System.Windows.Forms.BorderStyle.None
                    : value == UIElementBorderStyle.Solid ? System.Windows.Forms.BorderStyle.FixedSingle
                    : System.Windows.Forms.BorderStyle.Fixed3D;
            }
        }

        /// <summary>
        /// Holds at most one node, the current TreeView selection, because this stub has no
        /// multiple selection; UltraTree can report several selected nodes here.
        /// </summary>
        public SelectedNodesCollection SelectedNodes => new SelectedNodesCollection(SelectedNode as UltraTreeNode);

        /// <summary>Searches the whole tree, at any depth, without regard to case.</summary>
        public UltraTreeNode GetNodeByKey(string key) => key == null ? null : Find(base.Nodes, key);

        static UltraTreeNode Find(TreeNodeCollection col, string key)
        {
            foreach (TreeNode n in col)
            {
                if (!(n is UltraTreeNode u)) continue;
                if (string.Equals(u.Name, key, StringComparison.OrdinalIgnoreCase)) return u;
                var found = Find(n.Nodes, key);
                if (found != null) return found;
            }
            return null;
        }

        // Extra EndUpdate calls are harmless.
        public new void BeginUpdate() { if (updateDepth++ == 0) base.BeginUpdate(); }
        public new void EndUpdate() { if (updateDepth > 0 && --updateDepth == 0) base.EndUpdate(); }

        /// <summary>Selection from code: BeforeSelect (cancelable), then AfterSelect with the new selection, at once.</summary>
        internal void SelectFromCode(UltraTreeNode node, UltraTreeNode target)
        {
            if (node == null)
            {
                if (SelectedNode == target) { codeSelect++; try { SelectedNode = null; } finally { codeSelect--; } }
                return;
            }
            if (SelectedNode == node) return;
            var before = new CancelableNodeEventArgs(node);
            BeforeSelect?.Invoke(this, before);
            if (before.Cancel) return;
            codeSelect++;
            try { SelectedNode = node; } finally { codeSelect--; }
            AfterSelect?.Invoke(this, new SelectEventArgs(new SelectedNodesCollection(node)));
        }

        protected override void OnBeforeSelect(TreeViewCancelEventArgs e)
        {
            base.OnBeforeSelect(e);
            if (codeSelect > 0 || e.Cancel || !(e.Node is UltraTreeNode u)) return;
            var args = new CancelableNodeEventArgs(u);
            BeforeSelect?.Invoke(this, args);
            e.Cancel = args.Cancel;
        }

        protected override void OnAfterSelect(TreeViewEventArgs e)
        {
            base.OnAfterSelect(e);
            if (codeSelect == 0 && e.Node is UltraTreeNode u)
                AfterSelect?.Invoke(this, new SelectEventArgs(new SelectedNodesCollection(u)));
        }

        protected override void OnBeforeExpand(TreeViewCancelEventArgs e)
        {
            base.OnBeforeExpand(e);
            if (e.Cancel || !(e.Node is UltraTreeNode u)) return;
            var args = new CancelableNodeEventArgs(u);
            BeforeExpand?.Invoke(this, args);
            e.Cancel = args.Cancel;
        }

        protected override void OnAfterExpand(TreeViewEventArgs e)
        {
            base.OnAfterExpand(e);
            if (!(e.Node is UltraTreeNode u)) return;
            AfterExpand?.Invoke(this, new NodeEventArgs(u));
            // An expanded node that got no children loses its placeholder, so no blank row shows.
            if (!u.HasRealChildren && u.Nodes.Count == 0 && e.Node.Nodes.Count > 0) e.Node.Nodes.Clear();
        }

        public void BeginInit() { }
        public void EndInit() { }
    }
}

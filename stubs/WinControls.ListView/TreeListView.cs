// Stand-in for the outside WinControls.ListView library (ContainerListView, TreeListView, TreeListNode,
// ContainerColumnHeader, ContainerListViewObject), which no registry here serves. ContainerListView derives
// from the Windows Forms ListView in Details view; TreeListView shows its tree of TreeListNodes as rows (each
// indented by its depth, with +/- before a node that has children; a double-click expands or collapses it),
// a node's SubItems filling the columns after the first. Only the members the project's code uses exist.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace WinControls.ListView
{
    /// <summary>
    /// Imitates a tree list view on a Windows Forms ListView in Details view.
    /// ContainerColumnHeaderCollection forwards to the owner's own Columns and casts each header
    /// back, so every column must be a ContainerColumnHeader. A TreeListView keeps its rows as a
    /// tree of TreeListNodeCollections. A nested collection finds the view through its owner chain,
    /// so a subtree not yet attached rebuilds nothing. Every Add, Remove, Clear, Expand or Collapse
    /// calls Rebuild. Rebuild first copies each row's selection and check state back to its node,
    /// then clears Items and re-adds the visible nodes depth-first. BeginUpdate raises a counter
    /// that holds Rebuild off until the matching EndUpdate.
    /// </summary>
    public class ContainerColumnHeader : ColumnHeader
    {
        private bool _hidden;
        private int _width = 60;
        public bool AllowResize { get; set; } = true;
        public Font Font { get; set; }

        public new int Width
        {
            get { return _width; }
            set { _width = value; base.Width = _hidden ? 0 : value; }
        }

        public bool Hidden
        {
            get { return _hidden; }
            set { _hidden = value; base.Width = value ? 0 : _width; }
        }
    }

    public class ContainerColumnHeaderCollection : IEnumerable<ContainerColumnHeader>
    {
        private readonly System.Windows.Forms.ListView _owner;
        internal ContainerColumnHeaderCollection(System.Windows.Forms.ListView owner) { _owner = owner; }
        public int Count => _owner.Columns.Count;
        public ContainerColumnHeader this[int index] => (ContainerColumnHeader)_owner.Columns[index];
        public void Add(ContainerColumnHeader column) => _owner.Columns.Add(column);
        public void AddRange(ContainerColumnHeader[] columns) => _owner.Columns.AddRange(columns);
        public void Clear() => _owner.Columns.Clear();
        public IEnumerator<ContainerColumnHeader> GetEnumerator() => _owner.Columns.Cast<ContainerColumnHeader>().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class ContainerSubListViewItem
    {
        public ContainerSubListViewItem() { }
        public ContainerSubListViewItem(string text) { Text = text; }
        public string Text { get; set; } = "";
        public override string ToString() => Text;
    }

    public class ContainerSubListViewItemCollection : List<ContainerSubListViewItem>
    {
        public ContainerSubListViewItem Add(string text)
        {
            var item = new ContainerSubListViewItem(text);
            Add(item);
            return item;
        }
    }

    /// <summary>A row: its text (first column), the sub-items of the other columns and its look.</summary>
    public class ContainerListViewObject
    {
        internal ListViewItem Item;
        private bool _selected, _checked;

        public string Text { get; set; } = "";
        public ContainerSubListViewItemCollection SubItems { get; } = new ContainerSubListViewItemCollection();
        public int ImageIndex { get; set; } = -1;
        public int SelectedImageIndex { get; set; } = -1;
        public Color ForeColor { get; set; } = Color.Empty;
        public Color BackColor { get; set; } = Color.Empty;
        public Font Font { get; set; }
        public object Tag { get; set; }

        public bool Selected
        {
            get { return Item != null && Item.ListView != null ? Item.Selected : _selected; }
            set { _selected = value; if (Item != null) Item.Selected = value; }
        }

        public bool Checked
        {
            get { return Item != null && Item.ListView != null ? Item.Checked : _checked; }
            set { _checked = value; if (Item != null) Item.Checked = value; }
        }
    }

    public class ContainerListView : System.Windows.Forms.ListView
    {
        public ContainerListView()
        {
            View = System.Windows.Forms.View.Details;
            FullRowSelect = true;
            HideSelection = false;
            Columns = new ContainerColumnHeaderCollection(this);
        }

        public new ContainerColumnHeaderCollection Columns { get; }
        public object EditedObject { get; set; }
        public Color RowSelectColor { get; set; }
        public bool TrackHistory { get; set; }
        public bool AlwaysShowPlusMinus { get; set; }
        public int DefaultImageIndex { get; set; } = -1;
        public int DefaultSelectedImageIndex { get; set; } = -1;
        public ImageList ImageList { get { return SmallImageList; } set { SmallImageList = value; } }

        public new Enums.BorderStyleType BorderStyle
        {
            get { return (Enums.BorderStyleType)base.BorderStyle; }
            set { base.BorderStyle = (System.Windows.Forms.BorderStyle)value; }
        }
    }

    public class TreeListNodeCollection : IEnumerable<TreeListNode>
    {
        private readonly List<TreeListNode> _list = new List<TreeListNode>();
        internal readonly TreeListNode OwnerNode;
        internal readonly TreeListView OwnerView;
        internal TreeListNodeCollection(TreeListNode node, TreeListView view) { OwnerNode = node; OwnerView = view; }

        public int Count => _list.Count;
        public TreeListNode this[int index] => _list[index];
        public void Add(TreeListNode node) { node.Parent = OwnerNode; node.Owner = this; _list.Add(node); Changed(); }
        public TreeListNode Add(string text, int imageIndex, int selectedImageIndex)
        {
            var node = new TreeListNode(text, imageIndex, selectedImageIndex);
            Add(node);
            return node;
        }
        public void Remove(TreeListNode node) { if (_list.Remove(node)) { node.Owner = null; node.Parent = null; Changed(); } }
        public void Clear() { _list.Clear(); Changed(); }
        public IEnumerator<TreeListNode> GetEnumerator() => _list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();

        internal TreeListView View => OwnerView ?? OwnerNode?.Owner?.View;
        internal void Changed() => View?.Rebuild();
    }

    public class TreeListNode : ContainerListViewObject
    {
        private bool _expanded;

        public TreeListNode() { Nodes = new TreeListNodeCollection(this, null); }
        public TreeListNode(string text) : this() { Text = text; }
        public TreeListNode(string text, int imageIndex, int selectedImageIndex) : this(text)
        {
            ImageIndex = imageIndex;
            SelectedImageIndex = selectedImageIndex;
        }

        public TreeListNodeCollection Nodes { get; }
        public TreeListNode Parent { get; internal set; }
        internal TreeListNodeCollection Owner;
        public bool IsExpanded => _expanded;

        public void Expand() { _expanded = true; Owner?.Changed(); }
        public void Collapse() { _expanded = false; Owner?.Changed(); }
        public void ExpandAll() { SetAll(true); Owner?.Changed(); }
        public void CollapseAll() { SetAll(false); Owner?.Changed(); }
        public void Remove() => Owner?.Remove(this);

        private void SetAll(bool expanded)
        {
            _expanded = expanded;
            foreach (TreeListNode n in Nodes) n.SetAll(expanded);
        }

        /// <summary>The number of child nodes, with all their descendants when includeSubTrees.</summary>
        public int GetNodeCount(bool includeSubTrees) =>
            Nodes.Count + (includeSubTrees ? Nodes.Sum(n => n.GetNodeCount(true)) : 0);
    }

    public class TreeListView : ContainerListView
    {
        private int _updating;

        public TreeListView() { Nodes = new TreeListNodeCollection(null, this); }

        public TreeListNodeCollection Nodes { get; }

        public new void BeginUpdate() { _updating++; base.BeginUpdate(); }

        public new void EndUpdate()
        {
            if (_updating > 0) _updating--;
            Rebuild();
            base.EndUpdate();
        }

        public void ExpandAll() { foreach (TreeListNode n in Nodes) n.ExpandAll(); }

        /// <summary>Rows are rebuilt from the visible nodes (the roots and the children of expanded nodes).</summary>
        internal void Rebuild()
        {
            if (_updating > 0) return;
            foreach (ListViewItem i in Items)
                if (i.Tag is TreeListNode n) { n.Selected = i.Selected; n.Checked = i.Checked; }
            Items.Clear();
            foreach (TreeListNode n in Nodes) AddRows(n, 0);
        }

        private void AddRows(TreeListNode node, int depth)
        {
            string glyph = node.Nodes.Count > 0 || (AlwaysShowPlusMinus && depth == 0) ? (node.IsExpanded ? "- " : "+ ") : "  ";
            var item = new ListViewItem(new string(' ', depth * 4) + glyph + node.Text)
            {
                Tag = node,
                ImageIndex = node.ImageIndex >= 0 ? node.ImageIndex : DefaultImageIndex,
                Checked = node.Checked,
                Selected = node.Selected
            };
            if (node.Font != null) item.Font = node.Font;
            if (!node.ForeColor.IsEmpty) item.ForeColor = node.ForeColor;
            if (!node.BackColor.IsEmpty) item.BackColor = node.BackColor;
            foreach (ContainerSubListViewItem s in node.SubItems) item.SubItems.Add(s.Text);
            node.Item = item;
            Items.Add(item);
            if (node.IsExpanded)
                foreach (TreeListNode child in node.Nodes) AddRows(child, depth + 1);
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            var node = FocusedItem?.Tag as TreeListNode;
            if (node == null || node.Nodes.Count == 0) return;
            if (node.IsExpanded) node.Collapse(); else node.Expand();
        }
    }
}

namespace WinControls.ListView.Enums
{
    public enum BorderStyleType { None = 0, FixedSingle = 1, Fixed3D = 2 }
}

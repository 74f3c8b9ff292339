// Stand-in for the outside DevComponents AdvTree control (namespace DevComponents.AdvTree), which no registry
// here serves. The tree is a Windows Forms TreeView whose nodes hold cells: cell 0 is the node's own text, and a
// node shows the texts of all its cells on one line. Column layout and images are held, not drawn.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevComponents.DotNetBar;

namespace DevComponents.AdvTree
{
    public class AdvTree : TreeView, ISupportInitialize
    {
        public AdvTree()
        {
            Nodes = new NodeCollection(base.Nodes);
            HideSelection = false;
        }

        public new NodeCollection Nodes { get; }
        public List<ElementStyle> Styles { get; } = new List<ElementStyle>();
        public List<ColumnHeader> Columns { get; } = new List<ColumnHeader>();
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
        public ElementStyle NodeStyle { get; set; }
        public NodeConnector NodesConnector { get; set; }
        public bool MultiSelect { get; set; }
        public bool DragDropEnabled { get; set; }
        public bool GridRowLines { get; set; }
        public string LicenseKey { get; set; }

        public new Node SelectedNode
        {
            get => (Node)base.SelectedNode;
            set => base.SelectedNode = value;
        }

        /// <summary>Index of the selected node among its siblings, -1 when none is selected.</summary>
        public int SelectedIndex
        {
            get => base.SelectedNode == null ? -1 : base.SelectedNode.Index;
            set => SelectedNode = value >= 0 && value < Nodes.Count ? Nodes[value] : null;
        }

        public event EventHandler<AdvTreeNodeEventArgs> AfterNodeSelect;
        public event EventHandler SelectedIndexChanged;

        protected override void OnAfterSelect(TreeViewEventArgs e)
        {
            base.OnAfterSelect(e);
            AfterNodeSelect?.Invoke(this, new AdvTreeNodeEventArgs(e.Node as Node));
            SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
        }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class Node : TreeNode
    {
        private ElementStyle _style;

        public Node() : this("") { }

        public Node(string text) : this(text, null) { }

        public Node(string text, ElementStyle style)
        {
            Cells = new CellCollection(this);
            Cells.Add(new Cell(text));
            Style = style;
        }

        public CellCollection Cells { get; }
        public new NodeCollection Nodes => new NodeCollection(base.Nodes);
        public new Node Parent => (Node)base.Parent;
        public Image Image { get; set; }

        /// <summary>Cell 0's text, which the tree also shows first.</summary>
        public new string Text
        {
            get => Cells[0].Text;
            set => Cells[0].Text = value;
        }

        public ElementStyle Style
        {
            get => _style;
            set
            {
                _style = value;
                ShowStyle();
            }
        }

        internal void ShowCells() => base.Text = string.Join("  ", Cells.Select(c => c.Text));

        /// <summary>
        /// Each of the line's colours and font comes from the first cell whose own style sets it, else from the
        /// node's style.
        /// </summary>
        internal void ShowStyle()
        {
            var styles = Cells.Select(c => c.StyleNormal).Append(_style).Where(st => st != null).ToList();
            ForeColor = styles.Select(st => st.TextColor).FirstOrDefault(c => !c.IsEmpty);
            BackColor = styles.Select(st => st.BackColor).FirstOrDefault(c => !c.IsEmpty);
            NodeFont = styles.Select(st => st.Font).FirstOrDefault(f => f != null);
        }
    }

    public class CellCollection : Collection<Cell>
    {
        private readonly Node _owner;

        internal CellCollection(Node owner) { _owner = owner; }

        protected override void InsertItem(int index, Cell item)
        {
            base.InsertItem(index, item);
            item.Owner = _owner;
            _owner.ShowCells();
            _owner.ShowStyle();
        }

        protected override void SetItem(int index, Cell item)
        {
            base.SetItem(index, item);
            item.Owner = _owner;
            _owner.ShowCells();
            _owner.ShowStyle();
        }
    }

    public class Cell
    {
        private string _text;
        private ElementStyle _styleNormal;

        public Cell() : this("") { }

        public Cell(string text) : this(text, null) { }

        public Cell(string text, ElementStyle style)
        {
            _text = text;
            _styleNormal = style;
        }

        internal Node Owner { get; set; }

        /// <summary>The cell's own colours; Nothing gives the node's style back.</summary>
        public ElementStyle StyleNormal
        {
            get => _styleNormal;
            set
            {
                _styleNormal = value;
                Owner?.ShowStyle();
            }
        }

        public ElementStyle StyleSelected { get; set; }

        public string Text
        {
            get => _text;
            set
            {
                _text = value;
                Owner?.ShowCells();
            }
        }
    }

    /// <summary>The nodes of a tree or of a node (a view over the TreeView's own node collection).</summary>
    public class NodeCollection : IEnumerable
    {
        private readonly TreeNodeCollection _nodes;

        internal NodeCollection(TreeNodeCollection nodes) { _nodes = nodes; }

        public int Count => _nodes.Count;
        public Node this[int index] => (Node)_nodes[index];
        public int Add(Node node) => _nodes.Add(node);
        public void Clear() => _nodes.Clear();
        public IEnumerator GetEnumerator() => _nodes.GetEnumerator();
    }

    public class ColumnWidth
    {
        public int Absolute { get; set; }
    }

    public class ColumnHeader
    {
        public string Name { get; set; }
        public string Text { get; set; }
        public ColumnWidth Width { get; } = new ColumnWidth();
    }

    public class NodeConnector
    {
        public Color LineColor { get; set; }
    }

    public class AdvTreeNodeEventArgs : EventArgs
    {
        public AdvTreeNodeEventArgs(Node node) { Node = node; }

        public Node Node { get; }
    }
}

// Stand-in for DevExpress.XtraTreeList (not served here): the tree list on a TreeView, written from the
// program's callers. Each node holds a value for every column; its text shows the visible columns' values.
// Nodes come from AppendNode or from a DataSource whose KeyFieldName and ParentFieldName link the rows.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList
{
    public enum LineStyle { None, Percent50, Dark, Light, Wide, Large, Solid }
    public enum DefaultNodeCheckBoxStyle { Default, Check, Radio }
    public enum SummaryItemType { Sum, Min, Max, Count, Average, Custom, None }
    public enum HitInfoType { None, Cell, Column, Row, RowIndicator, Button, CheckBox, Empty }

    public class TreeListOptionsView
    {
        internal Action Changed;
        DefaultNodeCheckBoxStyle checkBoxStyle;
        bool showCheckBoxes;
        public DefaultNodeCheckBoxStyle CheckBoxStyle { get { return checkBoxStyle; } set { checkBoxStyle = value; Changed(); } }
        public bool ShowCheckBoxes { get { return showCheckBoxes; } set { showCheckBoxes = value; Changed(); } }
        public bool AutoWidth { get; set; } = true;
        /// <summary>
        /// These view options are only stored in this stub. No filter row, footers or even and odd
        /// row appearances are drawn, as they would be in DevExpress.
        /// </summary>
        public bool AutoCalcPreviewLineCount { get; set; }
        public bool EnableAppearanceEvenRow { get; set; }
        public bool EnableAppearanceOddRow { get; set; }
        public bool ShowAutoFilterRow { get; set; }
        public bool ShowHorzLines { get; set; } = true;
        public bool ShowRowFooterSummary { get; set; }
        public bool ShowSummaryFooter { get; set; }
        public LineStyle TreeLineStyle { get; set; }
    }

    public class TreeListOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        public bool EnableFiltering { get; set; }
    }

    public class TreeListAppearanceCollection
    {
        public AppearanceObject HeaderPanel { get; } = new AppearanceObject();
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject FocusedNode { get; } = new AppearanceObject();
    }

    public class NodeEventArgs : EventArgs
    {
        public NodeEventArgs(TreeListNode node) { Node = node; }
        public TreeListNode Node { get; private set; }
    }
    public delegate void NodeEventHandler(object sender, NodeEventArgs e);

    public class TreeListHitInfo
    {
        public TreeListNode Node { get; set; }
        public TreeListColumn Column { get; set; }
        public HitInfoType HitInfoType { get; set; }
        public bool InRow { get { return Node != null; } }
        /// <summary>
        /// True over any part of a node here. DevExpress gives true only when the point is over a
        /// cell.
        /// </summary>
        public bool InRowCell { get { return Node != null; } }
    }

    public class TreeList : UserControl, ISupportInitialize
    {
        internal readonly TreeView View = new TreeView();
        object dataSource;
        int unboundLoad;

        public TreeList()
        {
            View.Dock = DockStyle.Fill;
            View.HideSelection = false;
            Controls.Add(View);
            Columns = new TreeListColumnCollection(this);
            Nodes = new TreeListNodes(this, null, View.Nodes);
            // Only check boxes reach the TreeView. Radio draws no radio buttons, as DevExpress
            // would, and Radio together with ShowCheckBoxes still gives plain check boxes.
            OptionsView = new TreeListOptionsView { Changed = () => View.CheckBoxes = OptionsView.ShowCheckBoxes || OptionsView.CheckBoxStyle == DefaultNodeCheckBoxStyle.Check };
            View.AfterSelect += (s, e) => { if (AfterFocusNode != null) AfterFocusNode(this, new NodeEventArgs(NodeOf(e.Node))); if (FocusedNodeChanged != null) FocusedNodeChanged(this, EventArgs.Empty); };
            View.AfterCheck += (s, e) => { if (AfterCheckNode != null) AfterCheckNode(this, new NodeEventArgs(NodeOf(e.Node))); };
            View.MouseDown += (s, e) => OnMouseDown(e);
            View.MouseUp += (s, e) => OnMouseUp(e);
            View.Click += (s, e) => OnClick(e);
            View.DoubleClick += (s, e) => OnDoubleClick(e);
            View.KeyDown += (s, e) => OnKeyDown(e);
        }

        public TreeListColumnCollection Columns { get; private set; }
        public TreeListNodes Nodes { get; private set; }
        public TreeListOptionsView OptionsView { get; private set; }
        public TreeListOptionsBehavior OptionsBehavior { get; } = new TreeListOptionsBehavior();
        public TreeListAppearanceCollection Appearance { get; } = new TreeListAppearanceCollection();
        public string KeyFieldName { get; set; } = "ID";
        public string ParentFieldName { get; set; } = "ParentID";
        public object RootValue { get; set; } = 0;
        public int ColumnPanelRowHeight { get; set; }
        public int TreeLevelWidth { get { return View.Indent; } set { View.Indent = value; } }
        public LineStyle TreeLineStyle { get { return OptionsView.TreeLineStyle; } set { OptionsView.TreeLineStyle = value; View.ShowLines = value != LineStyle.None; } }
        /// <summary>
        /// Only a WinForms ImageList is taken. DevExpress also accepts its own image collections,
        /// which here leave the nodes without images.
        /// </summary>
        public object SelectImageList { get { return View.ImageList; } set { View.ImageList = value as ImageList; } }
        /// <summary>
        /// Stored only: the TreeView shows no state images, so a node's StateImageIndex has no
        /// effect here.
        /// </summary>
        public object StateImageList { get; set; }

        public event NodeEventHandler AfterCheckNode;
        public event NodeEventHandler AfterFocusNode;
        public event EventHandler FocusedNodeChanged;

        internal static TreeListNode NodeOf(TreeNode node) { return node == null ? null : (TreeListNode)node.Tag; }

        public TreeListNode FocusedNode
        {
            get { return NodeOf(View.SelectedNode); }
            set { View.SelectedNode = value == null ? null : value.Shown; }
        }
        public IEnumerable<TreeListNode> AllNodes()
        {
            var stack = new Stack<TreeListNode>(Nodes.Reverse());
            while (stack.Count > 0)
            {
                var n = stack.Pop();
                yield return n;
                foreach (var c in n.Nodes.Reverse()) stack.Push(c);
            }
        }
        public TreeListNode FindNodeByID(int id) { return AllNodes().FirstOrDefault(n => n.Id == id); }
        public TreeListNode FindNodeByKeyID(object key)
        {
            return AllNodes().FirstOrDefault(n => object.Equals(n.GetValue(KeyFieldName), key) || Convert.ToString(n.GetValue(KeyFieldName)) == Convert.ToString(key));
        }
        public TreeListNode FindNodeByFieldValue(string fieldName, object value)
        {
            return AllNodes().FirstOrDefault(n => Convert.ToString(n.GetValue(fieldName)) == Convert.ToString(value));
        }

        internal int NextId;

        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode)
        {
            var values = nodeData as object[] ?? new object[0];
            var owner = parentNode == null ? Nodes : parentNode.Nodes;
            var node = new TreeListNode(this, NextId++, values);
            owner.AddNode(node);
            return node;
        }
        public TreeListNode AppendNode(object nodeData, int parentNodeId) { return AppendNode(nodeData, parentNodeId < 0 ? null : FindNodeByID(parentNodeId)); }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode, object tag) { var n = AppendNode(nodeData, parentNode); n.Tag = tag; return n; }
        public TreeListNode AppendNode(object nodeData, int parentNodeId, int imageIndex, int selectImageIndex, int stateImageIndex)
        {
            var n = AppendNode(nodeData, parentNodeId);
            n.ImageIndex = imageIndex;
            n.SelectImageIndex = selectImageIndex;
            n.StateImageIndex = stateImageIndex;
            return n;
        }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode, int imageIndex, int selectImageIndex, int stateImageIndex)
        {
            return AppendNode(nodeData, parentNode == null ? -1 : parentNode.Id, imageIndex, selectImageIndex, stateImageIndex);
        }

        public void ClearNodes() { Nodes.Clear(); NextId = 0; }
        public void DeleteNode(TreeListNode node) { if (node != null) node.Shown.Remove(); }
        public int AllNodesCount { get { return AllNodes().Count(); } }
        public void CheckAll() { foreach (var n in AllNodes()) n.Checked = true; }
        public void UncheckAll() { foreach (var n in AllNodes()) n.Checked = false; }
        public bool BestFitVisibleOnly { get; set; }
        // The nodes as an indented list, one line a node, in a preview window.
        public void ShowPrintPreview()
        {
            var lines = AllNodes().Select(n => new string(' ', n.Level * 4) + n.Shown.Text).ToList();
            int next = 0;
            using (var font = new Font(FontFamily.GenericSansSerif, 9f))
            using (var document = new System.Drawing.Printing.PrintDocument())
            using (var dialog = new PrintPreviewDialog { Document = document, Width = 800, Height = 600 })
            {
                document.BeginPrint += (s, e) => next = 0;
                document.PrintPage += (s, e) =>
                {
                    float y = e.MarginBounds.Top, h = font.GetHeight(e.Graphics) + 2;
                    while (next < lines.Count && y + h <= e.MarginBounds.Bottom) { e.Graphics.DrawString(lines[next++], font, Brushes.Black, e.MarginBounds.Left, y); y += h; }
                    e.HasMorePages = next < lines.Count;
                };
                dialog.ShowDialog(FindForm());
            }
        }
        public void BeginUnboundLoad() { unboundLoad++; View.BeginUpdate(); }
        public void EndUnboundLoad() { if (unboundLoad > 0) unboundLoad--; View.EndUpdate(); }
        public void BeginUpdate() { View.BeginUpdate(); }
        public void EndUpdate() { View.EndUpdate(); }
        public void ExpandAll() { View.ExpandAll(); }
        public void CollapseAll() { View.CollapseAll(); }
        /// <summary>
        /// Does nothing in this stub; DevExpress resizes the columns to fit their contents.
        /// </summary>
        public void BestFitColumns() { }
        public void BeginInit() { }
        public void EndInit() { }
        public void RefreshDataSource() { LoadData(); }

        // The rows of the DataSource as nodes: a row whose parent field holds RootValue is a top node.
        public object DataSource
        {
            get { return dataSource; }
            set { dataSource = value; LoadData(); }
        }

        void LoadData()
        {
            var list = dataSource == null ? null : ListBindingHelper.GetList(dataSource) as IList;
            if (list == null) return;
            var fields = ListBindingHelper.GetListItemProperties(list);
            if (Columns.Count == 0)
                foreach (PropertyDescriptor p in fields)
                    if (p.Name != KeyFieldName && p.Name != ParentFieldName) Columns.AddField(p.Name).Visible = true;
            var key = fields.Find(KeyFieldName, true);
            var parent = fields.Find(ParentFieldName, true);
            BeginUnboundLoad();
            try
            {
                ClearNodes();
                var byKey = new Dictionary<string, TreeListNode>();
                var pending = new List<Tuple<TreeListNode, string>>();
                foreach (var row in list)
                {
                    var values = Columns.Select(c => { var p = fields.Find(c.FieldName, true); return p == null ? null : p.GetValue(row); }).ToArray();
                    var node = new TreeListNode(this, NextId++, values) { Row = row, Fields = fields };
                    string k = key == null ? null : Convert.ToString(key.GetValue(row));
                    if (k != null) byKey[k] = node;
                    var p2 = parent == null ? null : parent.GetValue(row);
                    pending.Add(Tuple.Create(node, p2 == null || p2 == DBNull.Value || Convert.ToString(p2) == Convert.ToString(RootValue) ? null : Convert.ToString(p2)));
                }
                foreach (var t in pending)
                {
                    TreeListNode owner;
                    if (t.Item2 != null && byKey.TryGetValue(t.Item2, out owner) && owner != t.Item1) owner.Nodes.AddNode(t.Item1);
                    else Nodes.AddNode(t.Item1);
                }
            }
            finally { EndUnboundLoad(); }
        }

        public TreeListHitInfo CalcHitInfo(Point point)
        {
            var hit = View.HitTest(View.PointToClient(PointToScreen(point)));
            var info = new TreeListHitInfo { Node = NodeOf(hit.Node) };
            info.HitInfoType = hit.Location == TreeViewHitTestLocations.StateImage ? HitInfoType.CheckBox
                : hit.Location == TreeViewHitTestLocations.PlusMinus ? HitInfoType.Button
                : hit.Node != null ? HitInfoType.Cell : HitInfoType.Empty;
            // Always the first visible column here, whatever the point's horizontal position,
            // while DevExpress returns the column under the point.
            if (hit.Node != null) info.Column = Columns.FirstOrDefault(c => c.Visible);
            return info;
        }

        internal void RefreshTexts() { foreach (var n in AllNodes()) n.RefreshText(); }
    }
}

namespace DevExpress.XtraTreeList.Columns
{
    public enum FixedStyle { None, Left, Right }

    public class TreeListColumn : Component
    {
        internal TreeList Tree;
        string caption;
        bool visible;
        int visibleIndex = -1;
        public string Name { get; set; }
        public string FieldName { get; set; } = string.Empty;
        public string Caption { get { return caption ?? FieldName; } set { caption = value; } }
        public bool Visible { get { return visible; } set { visible = value; if (Tree != null) Tree.RefreshTexts(); } }
        public int VisibleIndex { get { return visible ? visibleIndex : -1; } set { visibleIndex = value; visible = value >= 0; if (Tree != null) Tree.RefreshTexts(); } }
        public int Width { get; set; } = 75;
        public int MinWidth { get; set; }
        public FixedStyle Fixed { get; set; }
        public int AbsoluteIndex { get { return Tree == null ? -1 : Tree.Columns.IndexOf(this); } }
        public FormatInfo Format { get; } = new FormatInfo();
        public FormatInfo DisplayFormat { get { return Format; } }
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public DevExpress.XtraEditors.Repository.RepositoryItem ColumnEdit { get; set; }
        public DevExpress.XtraTreeList.SummaryItemType SummaryFooter { get; set; } = DevExpress.XtraTreeList.SummaryItemType.None;
        public string SummaryFooterStrFormat { get; set; }
        public bool AllNodesSummary { get; set; }
        public DevExpress.XtraTreeList.SummaryItemType RowFooterSummary { get; set; } = DevExpress.XtraTreeList.SummaryItemType.None;
        public string RowFooterSummaryStrFormat { get; set; }
        public TreeListOptionsColumn OptionsColumn { get; } = new TreeListOptionsColumn();
        public Type ColumnType { get; set; } = typeof(object);
        public object Tag { get; set; }
        public void BestFit() { }
        public string GetCaption() { return Caption; }
    }

    public class TreeListOptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool AllowSort { get; set; } = true;
        public bool AllowFocus { get; set; } = true;
        public bool ShowInCustomizationForm { get; set; } = true;
    }

    public class TreeListColumnCollection : Collection<TreeListColumn>
    {
        readonly TreeList tree;
        internal TreeListColumnCollection(TreeList tree) { this.tree = tree; }
        public TreeListColumn this[string fieldName] { get { return ColumnByFieldName(fieldName); } }
        public TreeListColumn ColumnByFieldName(string fieldName) { return this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)); }
        public TreeListColumn ColumnByName(string name) { return this.FirstOrDefault(c => c.Name == name); }
        public TreeListColumn Add() { var c = new TreeListColumn(); Add(c); return c; }
        public TreeListColumn AddField(string fieldName) { var c = new TreeListColumn { FieldName = fieldName }; Add(c); return c; }
        public TreeListColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public void AddRange(TreeListColumn[] columns) { foreach (var c in columns) Add(c); }
        protected override void InsertItem(int index, TreeListColumn item) { item.Tree = tree; base.InsertItem(index, item); }
    }
}

namespace DevExpress.XtraTreeList.Nodes
{
    public class TreeListNode
    {
        internal readonly TreeNode Shown;
        readonly TreeList tree;
        object[] values;

        internal TreeListNode(TreeList tree, int id, object[] values)
        {
            this.tree = tree;
            Id = id;
            this.values = values;
            Shown = new TreeNode { Tag = this };
            Nodes = new TreeListNodes(tree, this, Shown.Nodes);
            RefreshText();
        }

        public int Id { get; private set; }
        // The DataSource row of a bound node: fields that are no column (the key, the parent) are read from it.
        internal object Row;
        internal PropertyDescriptorCollection Fields;
        public TreeList TreeList { get { return tree; } }
        public TreeListNodes Nodes { get; private set; }
        public TreeListNode ParentNode { get { return TreeList.NodeOf(Shown.Parent); } }
        public int Level { get { return Shown.Level; } }
        public bool HasChildren { get { return Nodes.Count > 0; } }
        public object Tag { get; set; }
        public bool Expanded { get { return Shown.IsExpanded; } set { if (value) Shown.Expand(); else Shown.Collapse(); } }
        public bool Selected { get { return Shown.TreeView != null && Shown.TreeView.SelectedNode == Shown; } set { if (value && Shown.TreeView != null) Shown.TreeView.SelectedNode = Shown; } }
        public bool Checked { get { return Shown.Checked; } set { Shown.Checked = value; } }
        /// <summary>
        /// Only Checked and Unchecked exist here: Indeterminate is stored as unchecked, while
        /// DevExpress keeps the third state.
        /// </summary>
        public CheckState CheckState { get { return Shown.Checked ? CheckState.Checked : CheckState.Unchecked; } set { Shown.Checked = value == CheckState.Checked; } }
        public int ImageIndex { get { return Shown.ImageIndex; } set { Shown.ImageIndex = value; } }
        public int SelectImageIndex { get { return Shown.SelectedImageIndex; } set { Shown.SelectedImageIndex = value; } }
        public int StateImageIndex { get; set; } = -1;
        /// <summary>
        /// Stored only: a node set invisible stays shown in the TreeView, unlike DevExpress, which
        /// hides it.
        /// </summary>
        public bool Visible { get; set; } = true;

        int IndexOf(object column)
        {
            var c = column as TreeListColumn;
            if (c != null) return c.AbsoluteIndex;
            if (column is int) return (int)column;
            var byName = tree.Columns.ColumnByFieldName(Convert.ToString(column)) ?? tree.Columns.ColumnByName(Convert.ToString(column));
            return byName == null ? -1 : byName.AbsoluteIndex;
        }
        public object GetValue(object column)
        {
            int i = IndexOf(column);
            if (i >= 0) return i < values.Length ? values[i] : null;
            var field = Row == null || !(column is string) ? null : Fields.Find((string)column, true);
            return field == null ? null : field.GetValue(Row);
        }
        /// <summary>
        /// Ignores the column's DisplayFormat, which DevExpress applies to the value.
        /// </summary>
        public string GetDisplayText(object column) { return Convert.ToString(GetValue(column)); }
        /// <summary>
        /// Writes only the node's own values, never the bound row, whereas DevExpress also updates
        /// the DataSource for a bound node.
        /// </summary>
        public void SetValue(object column, object value)
        {
            int i = IndexOf(column);
            if (i < 0) return;
            if (i >= values.Length) Array.Resize(ref values, i + 1);
            values[i] = value;
            RefreshText();
        }
        public object this[object column] { get { return GetValue(column); } set { SetValue(column, value); } }
        public void ExpandAll() { Shown.ExpandAll(); }

        internal void RefreshText()
        {
            var shown = tree.Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex).Select(c => Convert.ToString(GetValue(c))).ToList();
            Shown.Text = shown.Count > 0 ? string.Join("   ", shown) : string.Join("   ", values.Select(v => Convert.ToString(v)));
        }
    }

    public class TreeListNodes : IEnumerable<TreeListNode>
    {
        readonly TreeList tree;
        readonly TreeNodeCollection shown;
        internal TreeListNodes(TreeList tree, TreeListNode owner, TreeNodeCollection shown) { this.tree = tree; this.shown = shown; ParentNode = owner; }
        public TreeListNode ParentNode { get; private set; }
        public int Count { get { return shown.Count; } }
        public TreeListNode this[int index] { get { return TreeList.NodeOf(shown[index]); } }
        public TreeListNode FirstNode { get { return Count > 0 ? this[0] : null; } }
        public TreeListNode LastNode { get { return Count > 0 ? this[Count - 1] : null; } }
        internal void AddNode(TreeListNode node) { shown.Add(node.Shown); }
        public TreeListNode Add(object nodeData) { return tree.AppendNode(nodeData, ParentNode); }
        public void Remove(TreeListNode node) { shown.Remove(node.Shown); }
        public void Clear() { shown.Clear(); }
        public int IndexOf(TreeListNode node) { return shown.IndexOf(node.Shown); }
        public IEnumerator<TreeListNode> GetEnumerator() { foreach (TreeNode n in shown) yield return TreeList.NodeOf(n); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
}

// Stand-in for DevExpress.XtraTreeList (TreeList, its nodes, columns, hit info and options): a TreeView whose
// nodes hold one value per column, filled by AppendNode or from a data source by KeyFieldName/ParentFieldName.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList
{
    public enum HitInfoType { None, Empty, Row, Cell, Column, Button, StateImage, SelectImage, RowIndicator }
    public enum FilterMode { Default, Standard, Smart, Extended, ParentBranch, EntireBranch, Matches }
    public enum ShowFilterPanelMode { Default, ShowAlways, Never }

    public partial class TreeList : TreeView, ISupportInitialize
    {
        object _dataSource;
        string _dataMember = "";
        int _nextId;
        int _unboundLoad;

        public TreeList()
        {
            Columns = new TreeListColumnCollection(this);
            Nodes = new TreeListNodes(this, null);
            RepositoryItems = new RepositoryItemCollection();
            OptionsBehavior = new TreeListOptionsBehavior();
            OptionsFilter = new TreeListOptionsFilter();
            OptionsFind = new TreeListOptionsFind();
            OptionsView = new TreeListOptionsView();
            HideSelection = false;
            FullRowSelect = true;
            AfterSelect += (s, e) => { var n = e.Node?.Tag as TreeListNode; if (n != null) RaiseSelectImage(n, true); FocusedNodeChanged?.Invoke(this, EventArgs.Empty); };
        }

        public TreeListColumnCollection Columns { get; private set; }
        public new TreeListNodes Nodes { get; private set; }
        public RepositoryItemCollection RepositoryItems { get; private set; }
        public TreeListOptionsBehavior OptionsBehavior { get; private set; }
        public TreeListOptionsFilter OptionsFilter { get; private set; }
        public TreeListOptionsFind OptionsFind { get; private set; }
        public TreeListOptionsView OptionsView { get; private set; }
        public object SelectImageList { get; set; }
        public object StateImageList { get; set; }
        public string KeyFieldName { get; set; } = "ID";
        public string ParentFieldName { get; set; } = "ParentID";
        public object RootValue { get; set; } = 0;

        public event GetSelectImageEventHandler GetSelectImage;
        public event EventHandler FocusedNodeChanged;

        public TreeListNode FocusedNode
        {
            get { return SelectedNode?.Tag as TreeListNode; }
            set { SelectedNode = value?.ViewNode; }
        }
        /// <summary>
        /// Holds at most the focused node here, unlike DevExpress, where Selection lists every
        /// selected node.
        /// </summary>
        public TreeListMultiSelection Selection => new TreeListMultiSelection(FocusedNode == null ? new List<TreeListNode>() : new List<TreeListNode> { FocusedNode });

        public object DataSource
        {
            get { return _dataSource; }
            set { _dataSource = value; LoadFromDataSource(); }
        }
        public string DataMember
        {
            get { return _dataMember; }
            set { _dataMember = value ?? ""; if (_dataSource != null) LoadFromDataSource(); }
        }

        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUnboundLoad() { _unboundLoad++; BeginUpdate(); }
        public void EndUnboundLoad() { if (_unboundLoad > 0) { _unboundLoad--; EndUpdate(); } }

        internal int NextId() => _nextId++;
        /// <summary>
        /// Only suspends redraw: this stub never sorts nodes, so a column's SortOrder has no
        /// effect, while DevExpress reorders nodes by the sorted columns.
        /// </summary>
        public void BeginSort() { BeginUpdate(); }
        public void EndSort() { EndUpdate(); }

        public TreeListNode AppendNode(object nodeData, int parentNodeId) => AppendNode(nodeData, FindNodeByID(parentNodeId));
        public TreeListNode AppendNode(object nodeData, int parentNodeId, int imageIndex, int selectImageIndex, int stateImageIndex)
        {
            var n = AppendNode(nodeData, parentNodeId);
            n.ImageIndex = imageIndex; n.SelectImageIndex = selectImageIndex; n.StateImageIndex = stateImageIndex;
            return n;
        }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode, int imageIndex, int selectImageIndex, int stateImageIndex)
        {
            var n = AppendNode(nodeData, parentNode);
            n.ImageIndex = imageIndex; n.SelectImageIndex = selectImageIndex; n.StateImageIndex = stateImageIndex;
            return n;
        }
        public TreeListNode AppendNode(object nodeData, TreeListNode parentNode)
        {
            var node = new TreeListNode(this, NextId());
            if (nodeData is object[] values)
                for (int i = 0; i < values.Length && i < Columns.Count; i++) node.SetValue(Columns[i], values[i]);
            else if (nodeData is System.Data.DataRow row)
                foreach (TreeListColumn c in Columns) if (row.Table.Columns.Contains(c.FieldName)) node.SetValue(c, row[c.FieldName]);
            (parentNode == null ? Nodes : parentNode.Nodes).Add(node);
            RaiseSelectImage(node, false);
            return node;
        }

        public void ClearNodes() { Nodes.Clear(); _nextId = 0; }
        public void ExpandAll() { base.ExpandAll(); }

        IEnumerable<TreeListNode> AllNodes(TreeListNodes nodes)
        {
            foreach (TreeListNode n in nodes)
            {
                yield return n;
                foreach (var c in AllNodes(n.Nodes)) yield return c;
            }
        }
        public TreeListNode FindNodeByID(int nodeId) => AllNodes(Nodes).FirstOrDefault(n => n.Id == nodeId);
        public TreeListNode FindNodeByFieldValue(string fieldName, object cellValue) =>
            AllNodes(Nodes).FirstOrDefault(n => Equals(n.GetValue(fieldName), cellValue) || (n.GetValue(fieldName) != null && cellValue != null && n.GetValue(fieldName).ToString() == cellValue.ToString()));

        /// <summary>
        /// ImageIndex and SelectImageIndex reach the TreeView only through a GetSelectImage
        /// handler, and SelectImageList is never passed to it, while DevExpress draws images from
        /// SelectImageList by those indexes without needing a handler.
        /// </summary>
        internal void RaiseSelectImage(TreeListNode node, bool focused)
        {
            if (GetSelectImage == null) return;
            var e = new GetSelectImageEventArgs(node, focused) { NodeImageIndex = focused ? node.SelectImageIndex : node.ImageIndex };
            GetSelectImage(this, e);
            node.ViewNode.ImageIndex = e.NodeImageIndex;
            node.ViewNode.SelectedImageIndex = e.NodeImageIndex;
        }

        void LoadFromDataSource()
        {
            BeginUpdate();
            try
            {
                ClearNodes();
                var list = _dataSource == null ? null : ListBindingHelper.GetList(_dataSource, _dataMember) as IList;
                if (list == null) return;
                var props = DevExpress.XtraGrid.Views.Base.ColumnView.ItemProperties(list);
                var key = props.Find(KeyFieldName, true);
                var parent = props.Find(ParentFieldName, true);
                var byKey = new Dictionary<object, TreeListNode>();
                var pending = new List<Tuple<TreeListNode, object>>();
                // Columns bound to members the list does not display (such as This) take their values too.
                var bound = Columns.Cast<TreeListColumn>().Where(c => !string.IsNullOrEmpty(c.FieldName) && !props.Cast<PropertyDescriptor>().Any(p => p.Name == c.FieldName))
                    .Select(c => props.Find(c.FieldName, false)).Where(p => p != null).ToList();
                foreach (var item in list)
                {
                    var node = new TreeListNode(this, NextId());
                    foreach (PropertyDescriptor p in props) node.SetFieldValue(p.Name, p.GetValue(item));
                    foreach (var p in bound) node.SetFieldValue(p.Name, p.GetValue(item));
                    var k = key?.GetValue(item);
                    if (k != null && !(k is DBNull)) byKey[k] = node;
                    pending.Add(Tuple.Create(node, parent?.GetValue(item)));
                }
                foreach (var t in pending)
                {
                    var pv = t.Item2;
                    TreeListNode parentNode = null;
                    if (pv != null && !(pv is DBNull) && !Equals(pv, RootValue)) byKey.TryGetValue(pv, out parentNode);
                    if (parentNode == t.Item1) parentNode = null;
                    (parentNode == null ? Nodes : parentNode.Nodes).Add(t.Item1);
                    RaiseSelectImage(t.Item1, false);
                }
                // The first node is focused once the data is loaded.
                if (Nodes.Count > 0) FocusedNode = Nodes[0];
            }
            finally { EndUpdate(); }
        }

        /// <summary>
        /// Column is always the first visible column, whatever the point's x, since a node shows as
        /// one label, while DevExpress returns the column under the point.
        /// </summary>
        public TreeListHitInfo CalcHitInfo(Point pt)
        {
            var info = new TreeListHitInfo();
            var hit = HitTest(pt);
            if (hit.Node != null)
            {
                info.Node = hit.Node.Tag as TreeListNode;
                info.HitInfoType = hit.Location == TreeViewHitTestLocations.Label ? HitInfoType.Cell
                    : hit.Location == TreeViewHitTestLocations.PlusMinus ? HitInfoType.Button
                    : hit.Location == TreeViewHitTestLocations.Image ? HitInfoType.SelectImage : HitInfoType.Row;
                info.Column = Columns.Cast<TreeListColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex).FirstOrDefault();
            }
            else info.HitInfoType = HitInfoType.Empty;
            return info;
        }

        /// <summary>
        /// The values of all visible columns join into one node label, two spaces apart, instead of
        /// the separate cells that DevExpress draws for each column.
        /// </summary>
        internal string NodeText(TreeListNode node)
        {
            var shown = Columns.Cast<TreeListColumn>().Where(c => c.Visible).OrderBy(c => c.VisibleIndex).ToList();
            if (shown.Count == 0 && Columns.Count > 0) shown.Add(Columns[0]);
            return string.Join("  ", shown.Select(c => Convert.ToString(node.GetValue(c))));
        }
        internal void RefreshTexts(TreeListNodes nodes)
        {
            foreach (TreeListNode n in nodes) { n.ViewNode.Text = NodeText(n); RefreshTexts(n.Nodes); }
        }
    }

    public partial class TreeListHitInfo
    {
        public HitInfoType HitInfoType { get; set; }
        public TreeListNode Node { get; set; }
        public TreeListColumn Column { get; set; }
    }

    public partial class GetSelectImageEventArgs : EventArgs
    {
        public GetSelectImageEventArgs(TreeListNode node, bool focusedNode) { Node = node; FocusedNode = focusedNode; }
        public TreeListNode Node { get; private set; }
        public bool FocusedNode { get; private set; }
        public int NodeImageIndex { get; set; }
    }
    public delegate void GetSelectImageEventHandler(object sender, GetSelectImageEventArgs e);

    public partial class TreeListMultiSelection : IEnumerable
    {
        readonly List<TreeListNode> _nodes;
        internal TreeListMultiSelection(List<TreeListNode> nodes) { _nodes = nodes; }
        public int Count => _nodes.Count;
        public TreeListNode this[int index] => index >= 0 && index < _nodes.Count ? _nodes[index] : null;
        public IEnumerator GetEnumerator() => _nodes.GetEnumerator();
    }

    public partial class TreeListOptionsBehavior
    {
        public bool Editable { get; set; } = true;
        /// <summary>
        /// These options are only stored: this stub has no filter or find panel.
        /// </summary>
        public bool EnableFiltering { get; set; }
        public bool ExpandNodesOnFiltering { get; set; }
    }
    public partial class TreeListOptionsFilter { public FilterMode FilterMode { get; set; } }
    public partial class TreeListOptionsFind
    {
        public bool AllowFindPanel { get; set; }
        public bool AlwaysVisible { get; set; }
        public string FindNullPrompt { get; set; }
        public bool ShowClearButton { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowFindButton { get; set; } = true;
    }
    public partial class TreeListOptionsView
    {
        /// <summary>
        /// ShowRoot and the other view options are only stored and do not change the TreeView.
        /// </summary>
        public DefaultBoolean ShowBandsMode { get; set; }
        public bool ShowColumns { get; set; } = true;
        public ShowFilterPanelMode ShowFilterPanelMode { get; set; }
        public bool ShowHorzLines { get; set; } = true;
        public bool ShowIndicator { get; set; } = true;
        public bool ShowRoot { get; set; } = true;
        public bool ShowVertLines { get; set; } = true;
    }
}

namespace DevExpress.XtraTreeList.Nodes
{
    public partial class TreeListNode
    {
        // Values given for a column (AppendNode) and values of a data source row's fields.
        readonly Dictionary<TreeListColumn, object> _byColumn = new Dictionary<TreeListColumn, object>();
        readonly Dictionary<string, object> _byField = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        internal TreeListNode(TreeList owner, int id)
        {
            TreeList = owner; Id = id;
            ViewNode = new TreeNode { Tag = this };
            Nodes = new TreeListNodes(owner, this);
        }
        internal TreeNode ViewNode { get; private set; }
        public TreeList TreeList { get; private set; }
        public int Id { get; private set; }
        public TreeListNodes Nodes { get; private set; }
        public TreeListNode ParentNode { get; internal set; }
        public TreeListNode RootNode { get { var n = this; while (n.ParentNode != null) n = n.ParentNode; return n; } }
        public int Level => ParentNode == null ? 0 : ParentNode.Level + 1;
        public object Tag { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int SelectImageIndex { get; set; } = -1;
        public int StateImageIndex { get; set; } = -1;
        public bool Expanded { get { return ViewNode.IsExpanded; } set { if (value) ViewNode.Expand(); else ViewNode.Collapse(); } }
        /// <summary>
        /// Only stored: a node set invisible stays shown here, unlike DevExpress, which hides it.
        /// </summary>
        public bool Visible { get; set; } = true;

        public object GetValue(TreeListColumn column)
        {
            if (column == null) return null;
            if (_byColumn.TryGetValue(column, out var v)) return v;
            return !string.IsNullOrEmpty(column.FieldName) && _byField.TryGetValue(column.FieldName, out v) ? v : null;
        }
        public object GetValue(string fieldName)
        {
            var column = TreeList.Columns.ColumnByFieldName(fieldName);
            if (column != null && _byColumn.ContainsKey(column)) return _byColumn[column];
            return fieldName != null && _byField.TryGetValue(fieldName, out var v) ? v : null;
        }
        public object GetValue(int columnIndex) => columnIndex >= 0 && columnIndex < TreeList.Columns.Count ? GetValue(TreeList.Columns[columnIndex]) : null;
        public void SetValue(TreeListColumn column, object value) { _byColumn[column] = value; ViewNode.Text = TreeList.NodeText(this); }
        public void SetValue(string fieldName, object value)
        {
            var column = TreeList.Columns.ColumnByFieldName(fieldName);
            if (column != null) _byColumn[column] = value; else _byField[fieldName] = value;
            ViewNode.Text = TreeList.NodeText(this);
        }
        internal void SetFieldValue(string fieldName, object value) { _byField[fieldName] = value; ViewNode.Text = TreeList.NodeText(this); }
        public void SetValue(int columnIndex, object value) { if (columnIndex >= 0 && columnIndex < TreeList.Columns.Count) SetValue(TreeList.Columns[columnIndex], value); }
        public object this[TreeListColumn column] { get { return GetValue(column); } set { SetValue(column, value); } }
        public object this[string fieldName] { get { return GetValue(fieldName); } set { SetValue(fieldName, value); } }
        public string GetDisplayText(TreeListColumn column) => Convert.ToString(GetValue(column));
    }

    public partial class TreeListNodes : IEnumerable
    {
        readonly TreeList _owner;
        readonly TreeListNode _parent;
        readonly List<TreeListNode> _nodes = new List<TreeListNode>();
        internal TreeListNodes(TreeList owner, TreeListNode parent) { _owner = owner; _parent = parent; }
        TreeNodeCollection ViewNodes => _parent == null ? ((TreeView)_owner).Nodes : _parent.ViewNode.Nodes;
        public int Count => _nodes.Count;
        public TreeListNode this[int index] => _nodes[index];
        internal void Add(TreeListNode node) { node.ParentNode = _parent; _nodes.Add(node); ViewNodes.Add(node.ViewNode); }
        public void Remove(TreeListNode node)
        {
            if (node == null || !_nodes.Remove(node)) return;
            ViewNodes.Remove(node.ViewNode);
        }
        public void Clear() { _nodes.Clear(); ViewNodes.Clear(); }
        public IEnumerator GetEnumerator() => _nodes.GetEnumerator();
    }
}

namespace DevExpress.XtraTreeList.Columns
{
    public partial class TreeListColumn : Component
    {
        int _visibleIndex = -1;
        public TreeListColumn() { OptionsColumn = new TreeListOptionsColumn(); AppearanceCell = new AppearanceObjectEx(); AppearanceHeader = new AppearanceObjectEx(); }
        public TreeList TreeList { get; internal set; }
        public string Name { get; set; }
        string _fieldName = "";
        public string FieldName { get { return _fieldName; } set { _fieldName = value ?? ""; if (TreeList != null) TreeList.RefreshTexts(TreeList.Nodes); } }
        public string Caption { get; set; } = "";
        /// <summary>
        /// Width and Caption are only stored, since no column headers are drawn here.
        /// </summary>
        public int Width { get; set; } = 50;
        public int MinWidth { get; set; } = 20;
        /// <summary>
        /// Only stored: cells are not edited in place in this stub.
        /// </summary>
        public RepositoryItem ColumnEdit { get; set; }
        public DevExpress.XtraGrid.ColumnSortMode SortMode { get; set; }
        public DevExpress.Data.ColumnSortOrder SortOrder { get; set; }
        public TreeListOptionsColumn OptionsColumn { get; private set; }
        public AppearanceObjectEx AppearanceCell { get; private set; }
        public AppearanceObjectEx AppearanceHeader { get; private set; }
        /// <summary>
        /// Not applied here: values show as Convert.ToString gives them.
        /// </summary>
        public FormatInfo Format { get; } = new FormatInfo();
        public int VisibleIndex { get { return _visibleIndex; } set { _visibleIndex = value; if (TreeList != null) TreeList.RefreshTexts(TreeList.Nodes); } }
        public bool Visible { get { return _visibleIndex >= 0; } set { if (value != Visible) VisibleIndex = value ? 0 : -1; } }
    }

    public partial class TreeListOptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool AllowFocus { get; set; } = true;
        public bool AllowSort { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool AllowMoveToCustomizationForm { get; set; } = true;
    }

    public partial class TreeListColumnCollection : CollectionBase
    {
        readonly TreeList _owner;
        internal TreeListColumnCollection(TreeList owner) { _owner = owner; }
        public TreeListColumn this[int index] => (TreeListColumn)List[index];
        public TreeListColumn this[string fieldName] => ColumnByFieldName(fieldName);
        public TreeListColumn ColumnByFieldName(string fieldName) => InnerList.Cast<TreeListColumn>().FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        public TreeListColumn Add() { var c = new TreeListColumn(); Add(c); return c; }
        public void Add(TreeListColumn column) { List.Add(column); column.TreeList = _owner; }
        public void AddRange(TreeListColumn[] columns) { foreach (var c in columns) Add(c); }
        public int IndexOf(TreeListColumn column) => List.IndexOf(column);
    }
}

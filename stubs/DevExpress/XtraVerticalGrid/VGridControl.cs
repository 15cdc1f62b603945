// Stand-in for DevExpress.XtraVerticalGrid (VGridControl, PropertyGridControl, PropertyDescriptionControl and their rows):
// a DataGridView that shows one line per row (caption, then the row's field value for each record) and writes edits back.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraVerticalGrid.Rows;

namespace DevExpress.XtraVerticalGrid
{
    public partial class VGridControl : DataGridView, ISupportInitialize
    {
        object _dataSource;
        string _dataMember = "";
        bool _filling;
        readonly List<BaseRow> _shown = new List<BaseRow>();

        public VGridControl()
        {
            Rows = new VGridRows(this, null);
            RepositoryItems = new RepositoryItemCollection();
            OptionsBehavior = new VGridOptionsBehavior();
            Appearance = new VGridAppearanceCollection();
            AllowUserToAddRows = false;
            AllowUserToDeleteRows = false;
            RowHeadersVisible = false;
            CellValueChanged += OnCellValueChanged;
        }

        public new VGridRows Rows { get; private set; }
        public RepositoryItemCollection RepositoryItems { get; private set; }
        public VGridOptionsBehavior OptionsBehavior { get; private set; }
        public VGridAppearanceCollection Appearance { get; private set; }
        public int RecordWidth { get; set; } = 100;
        public int RowHeaderWidth { get; set; } = 100;
        public int FocusedRecord { get; set; }

        public new object DataSource { get { return _dataSource; } set { _dataSource = value; Fill(); } }
        public new string DataMember { get { return _dataMember; } set { _dataMember = value ?? ""; Fill(); } }

        protected internal virtual IList Records => _dataSource == null ? null : ListBindingHelper.GetList(_dataSource, _dataMember) as IList;
        internal int RecordCount => Records?.Count ?? 0;

        public void BeginInit() { }
        public void EndInit() { Fill(); }
        public void UpdateFocusedRecord() { if (IsCurrentCellInEditMode) EndEdit(); }

        /// <summary>The value of a row's field in a record.</summary>
        internal object GetCellValue(BaseRow row, int recordIndex)
        {
            var records = Records;
            var field = row?.Properties.FieldName;
            if (records == null || string.IsNullOrEmpty(field) || recordIndex < 0 || recordIndex >= records.Count) return null;
            object value = records[recordIndex];
            foreach (var part in field.Split('.'))
            {
                if (value == null) return null;
                var p = TypeDescriptor.GetProperties(value).Find(part, true);
                if (p == null) return null;
                value = p.GetValue(value);
            }
            return value;
        }

        internal void SetCellValue(BaseRow row, int recordIndex, object value)
        {
            var records = Records;
            var field = row?.Properties.FieldName;
            if (records == null || string.IsNullOrEmpty(field) || recordIndex < 0 || recordIndex >= records.Count) return;
            object target = records[recordIndex];
            var parts = field.Split('.');
            for (int i = 0; i < parts.Length - 1 && target != null; i++) target = TypeDescriptor.GetProperties(target).Find(parts[i], true)?.GetValue(target);
            var prop = target == null ? null : TypeDescriptor.GetProperties(target).Find(parts.Last(), true);
            if (prop == null || prop.IsReadOnly) return;
            var t = Nullable.GetUnderlyingType(prop.PropertyType) ?? prop.PropertyType;
            object v = value;
            if (v != null && !t.IsInstanceOfType(v))
            {
                var conv = TypeDescriptor.GetConverter(t);
                v = v is string s && conv.CanConvertFrom(typeof(string)) ? conv.ConvertFromString(s) : Convert.ChangeType(v, t);
            }
            prop.SetValue(target, v);
        }

        internal void Fill()
        {
            _filling = true;
            try
            {
                Columns.Clear();
                base.Rows.Clear();
                _shown.Clear();
                Columns.Add(new DataGridViewTextBoxColumn { HeaderText = "", Width = RowHeaderWidth, ReadOnly = true });
                int count = Math.Max(RecordCount, 0);
                for (int r = 0; r < count; r++)
                    Columns.Add(new DataGridViewTextBoxColumn { HeaderText = "", Width = RecordWidth, ReadOnly = !OptionsBehavior.Editable });
                ColumnHeadersVisible = false;
                AddLines(Rows, 0, count);
            }
            finally { _filling = false; }
        }

        void AddLines(VGridRows rows, int level, int count)
        {
            foreach (BaseRow row in rows)
            {
                if (!row.Visible) continue;
                var values = new object[count + 1];
                values[0] = new string(' ', level * 2) + row.Properties.Caption;
                if (!(row is CategoryRow))
                    for (int r = 0; r < count; r++) values[r + 1] = Convert.ToString(GetCellValue(row, r));
                int i = base.Rows.Add(values);
                if (row is CategoryRow || row.Properties.ReadOnly) base.Rows[i].ReadOnly = true;
                _shown.Add(row);
                AddLines(row.ChildRows, level + 1, count);
            }
        }

        void OnCellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            if (_filling || e.RowIndex < 0 || e.RowIndex >= _shown.Count || e.ColumnIndex < 1) return;
            SetCellValue(_shown[e.RowIndex], e.ColumnIndex - 1, base.Rows[e.RowIndex].Cells[e.ColumnIndex].Value);
        }
    }

    public partial class PropertyGridControl : VGridControl
    {
        object _selected;
        public object SelectedObject { get { return _selected; } set { _selected = value; Fill(); } }
        /// <summary>
        /// The real PropertyGridControl builds rows from the selected object's properties; this
        /// stub shows only rows already in Rows, with the object as its single record.
        /// </summary>
        protected internal override IList Records => _selected == null ? null : new[] { _selected };
    }

    public partial class PropertyDescriptionControl : Label
    {
        /// <summary>
        /// A plain label this stub never updates, whereas the real control shows the description of
        /// the grid's focused row.
        /// </summary>
        public PropertyGridControl PropertyGrid { get; set; }
    }

    public partial class VGridOptionsBehavior { public bool Editable { get; set; } = true; }

    public partial class VGridAppearanceCollection
    {
        AppearanceObject A() => new AppearanceObject();
        public VGridAppearanceCollection()
        {
            Category = A(); CategoryExpandButton = A(); Empty = A(); ExpandButton = A(); FocusedCell = A(); FocusedRecord = A();
            FocusedRow = A(); HideSelectionRow = A(); HorzLine = A(); RecordValue = A(); RowHeaderPanel = A(); VertLine = A();
        }
        public AppearanceObject Category { get; private set; }
        public AppearanceObject CategoryExpandButton { get; private set; }
        public AppearanceObject Empty { get; private set; }
        public AppearanceObject ExpandButton { get; private set; }
        public AppearanceObject FocusedCell { get; private set; }
        public AppearanceObject FocusedRecord { get; private set; }
        public AppearanceObject FocusedRow { get; private set; }
        public AppearanceObject HideSelectionRow { get; private set; }
        public AppearanceObject HorzLine { get; private set; }
        public AppearanceObject RecordValue { get; private set; }
        public AppearanceObject RowHeaderPanel { get; private set; }
        public AppearanceObject VertLine { get; private set; }
    }

    public partial class VGridRows : CollectionBase
    {
        readonly VGridControl _grid;
        readonly BaseRow _parent;
        internal VGridRows(VGridControl grid, BaseRow parent) { _grid = grid; _parent = parent; }
        public BaseRow this[int index] => (BaseRow)List[index];
        /// <summary>
        /// Add does not refill the grid here, unlike AddRange, while the real control shows rows
        /// added either way.
        /// </summary>
        public void Add(BaseRow row) { List.Add(row); }
        public void AddRange(BaseRow[] rows) { foreach (var r in rows) List.Add(r); _grid?.Fill(); }
    }
}

namespace DevExpress.XtraVerticalGrid.Rows
{
    public partial class RowProperties
    {
        public string Caption { get; set; } = "";
        public string FieldName { get; set; } = "";
        public bool ReadOnly { get; set; }
        /// <summary>
        /// RowEdit is never read here; cells are plain text boxes, while the real grid edits the
        /// row with its repository item.
        /// </summary>
        public RepositoryItem RowEdit { get; set; }
        public FormatInfo Format { get; } = new FormatInfo();
    }

    public abstract partial class BaseRow : Component
    {
        protected BaseRow() { ChildRows = new VGridRows(null, this); Properties = new RowProperties(); Appearance = new AppearanceObject(); }
        public string Name { get; set; }
        public RowProperties Properties { get; private set; }
        public VGridRows ChildRows { get; private set; }
        public AppearanceObject Appearance { get; private set; }
        public int Height { get; set; } = -1;
        public bool Visible { get; set; } = true;
        /// <summary>
        /// Expanded is never read in this stub, so children of a collapsed row stay listed; the
        /// real grid hides the child rows of a collapsed row.
        /// </summary>
        public bool Expanded { get; set; } = true;
        public object Tag { get; set; }
    }

    public partial class EditorRow : BaseRow { }
    public partial class CategoryRow : BaseRow { }
    public partial class PGridEditorRow : EditorRow { public bool IsChildRowsLoaded { get; set; } }
}


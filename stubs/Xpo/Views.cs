// Stand-in for DevExpress.Xpo views (XPView, ViewProperty, ViewRecord, XPDataView, DataViewRecord, XPServerCollectionSource, XPDictionary).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public class ViewProperty
    {
        public ViewProperty() { Fetch = true; }
        public ViewProperty(string name, SortDirection sorting, string property, bool group, bool fetch)
            : this(name, sorting, string.IsNullOrEmpty(property) ? null : CriteriaOperator.Parse(property), group, fetch) { }
        public ViewProperty(string name, SortDirection sorting, CriteriaOperator property, bool group, bool fetch)
        {
            Name = name; Sorting = sorting; Property = property; Group = group; Fetch = fetch;
        }
        public string Name { get; set; }
        public SortDirection Sorting { get; set; }
        public CriteriaOperator Property { get; set; }
        public bool Group { get; set; }
        public bool Fetch { get; set; }
    }

    public class ViewPropertiesCollection : List<ViewProperty>
    {
        readonly XPView owner;
        internal ViewPropertiesCollection(XPView owner) { this.owner = owner; }
        public new void Add(ViewProperty p) { base.Add(p); owner.Changed(); }
        public void Add(string name, string property) { Add(new ViewProperty(name, SortDirection.None, property, false, true)); }
        public new void AddRange(IEnumerable<ViewProperty> items) { base.AddRange(items); owner.Changed(); }
        public ViewProperty this[string name] { get { return this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)); } }
    }

    public class ViewRecord : ICustomTypeDescriptor
    {
        readonly XPView view;
        readonly object[] values;
        readonly object source;
        internal ViewRecord(XPView view, object[] values, object source) { this.view = view; this.values = values; this.source = source; }

        public object this[int index] { get { return values[index]; } }
        public object this[string name]
        {
            get
            {
                int i = view.Properties.FindIndex(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
                if (i < 0) throw new ArgumentException("No view property " + name);
                return values[i];
            }
        }
        public object GetObject() { return source; }
        public XPView View { get { return view; } }

        AttributeCollection ICustomTypeDescriptor.GetAttributes() { return AttributeCollection.Empty; }
        string ICustomTypeDescriptor.GetClassName() { return GetType().Name; }
        string ICustomTypeDescriptor.GetComponentName() { return null; }
        TypeConverter ICustomTypeDescriptor.GetConverter() { return null; }
        EventDescriptor ICustomTypeDescriptor.GetDefaultEvent() { return null; }
        PropertyDescriptor ICustomTypeDescriptor.GetDefaultProperty() { return null; }
        object ICustomTypeDescriptor.GetEditor(Type editorBaseType) { return null; }
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents() { return EventDescriptorCollection.Empty; }
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents(Attribute[] attributes) { return EventDescriptorCollection.Empty; }
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties() { return view.GetItemProperties(null); }
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties(Attribute[] attributes) { return view.GetItemProperties(null); }
        object ICustomTypeDescriptor.GetPropertyOwner(PropertyDescriptor pd) { return this; }
    }

    /// <summary>Property of a record list (XPView, XPDataView) read by name from the record.</summary>
    class RecordPropertyDescriptor : PropertyDescriptor
    {
        readonly Type componentType, type;
        readonly Func<object, object> get;
        public RecordPropertyDescriptor(string name, Type componentType, Type type, Func<object, object> get) : base(name, null)
        {
            this.componentType = componentType; this.type = type ?? typeof(object); this.get = get;
        }
        public override Type ComponentType { get { return componentType; } }
        public override Type PropertyType { get { return type; } }
        public override bool IsReadOnly { get { return true; } }
        public override bool CanResetValue(object component) { return false; }
        public override object GetValue(object component) { return get(component); }
        public override void SetValue(object component, object value) { throw new NotSupportedException("Records are read-only"); }
        public override void ResetValue(object component) { }
        public override bool ShouldSerializeValue(object component) { return false; }
    }

    /// <summary>Base of the read-only record lists.</summary>
    public abstract class RecordList : Component, IBindingList, ITypedList, ISupportInitialize
    {
        public event ListChangedEventHandler ListChanged;
        protected abstract IList Records { get; }
        protected void RaiseReset() { ListChanged?.Invoke(this, new ListChangedEventArgs(ListChangedType.Reset, -1)); }
        public int Count { get { return Records.Count; } }
        public void BeginInit() { }
        public void EndInit() { }
        public abstract PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors);
        public string GetListName(PropertyDescriptor[] listAccessors) { return GetType().Name; }

        object IList.this[int index] { get { return Records[index]; } set { throw new NotSupportedException(); } }
        int IList.Add(object value) { throw new NotSupportedException("Records are read-only"); }
        void IList.Clear() { throw new NotSupportedException("Records are read-only"); }
        bool IList.Contains(object value) { return Records.Contains(value); }
        int IList.IndexOf(object value) { return Records.IndexOf(value); }
        void IList.Insert(int index, object value) { throw new NotSupportedException("Records are read-only"); }
        void IList.Remove(object value) { throw new NotSupportedException("Records are read-only"); }
        void IList.RemoveAt(int index) { throw new NotSupportedException("Records are read-only"); }
        bool IList.IsReadOnly { get { return true; } }
        bool IList.IsFixedSize { get { return false; } }
        void ICollection.CopyTo(Array array, int index) { Records.CopyTo(array, index); }
        bool ICollection.IsSynchronized { get { return false; } }
        object ICollection.SyncRoot { get { return this; } }
        public IEnumerator GetEnumerator() { return Records.GetEnumerator(); }
        bool IBindingList.AllowNew { get { return false; } }
        bool IBindingList.AllowEdit { get { return false; } }
        bool IBindingList.AllowRemove { get { return false; } }
        bool IBindingList.SupportsChangeNotification { get { return true; } }
        bool IBindingList.SupportsSearching { get { return true; } }
        bool IBindingList.SupportsSorting { get { return false; } }
        bool IBindingList.IsSorted { get { return false; } }
        PropertyDescriptor IBindingList.SortProperty { get { return null; } }
        ListSortDirection IBindingList.SortDirection { get { return ListSortDirection.Ascending; } }
        object IBindingList.AddNew() { throw new NotSupportedException("Records are read-only"); }
        void IBindingList.ApplySort(PropertyDescriptor property, ListSortDirection direction) { throw new NotSupportedException(); }
        void IBindingList.RemoveSort() { }
        int IBindingList.Find(PropertyDescriptor property, object key)
        {
            for (int i = 0; i < Records.Count; i++) if (Equals(property.GetValue(Records[i]), key)) return i;
            return -1;
        }
        void IBindingList.AddIndex(PropertyDescriptor property) { }
        void IBindingList.RemoveIndex(PropertyDescriptor property) { }
    }

    public class XPView : RecordList
    {
        readonly List<ViewRecord> records = new List<ViewRecord>();
        bool loaded;
        Session session;
        XPClassInfo classInfo;
        CriteriaOperator criteria, filter;
        SortingCollection sorting = new SortingCollection();

        public XPView() { Properties = new ViewPropertiesCollection(this); sorting.Changed += SortingChanged; }
        public XPView(IContainer container) : this() { if (container != null) container.Add(this); }
        public XPView(Session session, Type objType) : this() { this.session = session; ObjectType = objType; }
        public XPView(Session session, XPClassInfo objClassInfo) : this(session, objClassInfo.ClassType) { }
        public XPView(Session session, Type objType, string properties, CriteriaOperator criteria) : this(session, objType)
        {
            foreach (var p in (properties ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
                Properties.Add(new ViewProperty(p.Trim(), SortDirection.None, "[" + p.Trim() + "]", false, true));
            Criteria = criteria;
        }

        public ViewPropertiesCollection Properties { get; private set; }
        public Session Session { get { return session ?? Session.DefaultSession; } set { session = value; Changed(); } }
        public Type ObjectType { get { return classInfo == null ? null : classInfo.ClassType; } set { classInfo = value == null ? null : XPClassInfo.Get(value); Changed(); } }
        public XPClassInfo ObjectClassInfo { get { return classInfo; } }
        public CriteriaOperator Criteria { get { return criteria; } set { criteria = value; Changed(); } }
        public string CriteriaString
        {
            get { return CriteriaOperator.ToString(criteria); }
            set { Criteria = string.IsNullOrEmpty(value) ? null : CriteriaOperator.Parse(value); }
        }
        public CriteriaOperator Filter { get { return filter; } set { filter = value; Changed(); } }
        public SortingCollection Sorting
        {
            get { return sorting; }
            set
            {
                sorting.Changed -= SortingChanged;
                sorting = value ?? new SortingCollection();
                sorting.Changed += SortingChanged;
                Changed();
            }
        }
        void SortingChanged(object sender, EventArgs e) { Changed(); }
        public int TopReturnedRecords { get; set; }

        internal void Changed() { if (loaded) { loaded = false; records.Clear(); RaiseReset(); } }
        public void Reload() { loaded = false; records.Clear(); Load(); RaiseReset(); }

        void Load()
        {
            if (loaded) return;
            loaded = true;
            records.Clear();
            if (classInfo == null) return;
            var ev = new ExpressionEvaluator(Session);
            var objs = Session.GetObjects(classInfo, criteria, null, 0, false, false).Cast<object>().ToList();
            var props = Properties.ToList();
            var groups = props.Where(p => p.Group).ToList();
            bool aggregates = props.Any(p => p.Property is AggregateOperand && ((AggregateOperand)p.Property).IsTopLevel);
            if (groups.Count == 0 && aggregates)
                records.Add(new ViewRecord(this, props.Select(p => ev.EvaluateOver(objs, p.Property)).ToArray(), null));
            else if (groups.Count > 0)
            {
                var grouped = objs.GroupBy(o => string.Join("\u0001", groups.Select(g => GroupKey(ev.Evaluate(o, g.Property)))));
                foreach (var g in grouped)
                {
                    var items = g.ToList();
                    var values = props.Select(p => p.Group ? ev.Evaluate(items[0], p.Property) : ev.EvaluateOver(items, p.Property)).ToArray();
                    records.Add(new ViewRecord(this, values, null));
                }
            }
            else
                foreach (var o in objs)
                    records.Add(new ViewRecord(this, props.Select(p => ev.Evaluate(o, p.Property)).ToArray(), o));
            var result = records.Cast<object>();
            if (!ReferenceEquals(filter, null)) result = result.Where(r => ev.Fit(r, filter));
            var sorts = new SortingCollection(props.Where(p => p.Sorting != SortDirection.None)
                .Select(p => new SortProperty(new OperandProperty(p.Name), p.Sorting == SortDirection.Ascending ? SortingDirection.Ascending : SortingDirection.Descending)).ToArray());
            sorts.AddRange(sorting.Select(s => new SortProperty(new OperandProperty(props.Any(p => p.Name == s.PropertyName) ? s.PropertyName : s.PropertyName), s.Direction)));
            result = ev.Sort(result, sorts);
            if (TopReturnedRecords > 0) result = result.Take(TopReturnedRecords);
            var final = result.Cast<ViewRecord>().ToList();
            records.Clear();
            records.AddRange(final);
        }

        static string GroupKey(object value)
        {
            var pb = value as PersistentBase;
            return Convert.ToString(pb != null ? pb.ClassInfo.GetId(pb) : value, System.Globalization.CultureInfo.InvariantCulture);
        }

        protected override IList Records { get { Load(); return records; } }

        public ViewRecord this[int index] { get { Load(); return records[index]; } }

        public override PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            var list = new List<PropertyDescriptor>();
            for (int i = 0; i < Properties.Count; i++)
            {
                int index = i;
                list.Add(new RecordPropertyDescriptor(Properties[i].Name, typeof(ViewRecord), PropertyTypeOf(Properties[i]), r => ((ViewRecord)r)[index]));
            }
            return new PropertyDescriptorCollection(list.ToArray());
        }

        Type PropertyTypeOf(ViewProperty p)
        {
            var op = p.Property as OperandProperty;
            if (classInfo == null || ReferenceEquals(op, null)) return typeof(object);
            var t = classInfo.ClassType;
            foreach (var part in op.PropertyName.Split('.'))
            {
                var pd = TypeDescriptor.GetProperties(t).Find(part, true);
                if (pd == null) return typeof(object);
                t = pd.PropertyType;
            }
            return t;
        }
    }

    public class DataViewProperty
    {
        public DataViewProperty(string name, Type valueType) { Name = name; ValueType = valueType; }
        public string Name { get; set; }
        public Type ValueType { get; set; }
    }

    public class DataViewPropertiesCollection : List<DataViewProperty>
    {
        public void Add(string name, Type valueType) { Add(new DataViewProperty(name, valueType)); }
        public DataViewProperty this[string name] { get { return this.FirstOrDefault(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase)); } }
    }

    public class DataViewRecord : ICustomTypeDescriptor
    {
        readonly XPDataView view;
        readonly object[] values;
        internal DataViewRecord(XPDataView view, object[] values) { this.view = view; this.values = values; }
        public object this[int index] { get { return values[index]; } }
        public object this[string name]
        {
            get
            {
                int i = view.Properties.FindIndex(p => string.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase));
                if (i < 0) throw new ArgumentException("No data view property " + name);
                return i < values.Length ? values[i] : null;
            }
        }

        AttributeCollection ICustomTypeDescriptor.GetAttributes() { return AttributeCollection.Empty; }
        string ICustomTypeDescriptor.GetClassName() { return GetType().Name; }
        string ICustomTypeDescriptor.GetComponentName() { return null; }
        TypeConverter ICustomTypeDescriptor.GetConverter() { return null; }
        EventDescriptor ICustomTypeDescriptor.GetDefaultEvent() { return null; }
        PropertyDescriptor ICustomTypeDescriptor.GetDefaultProperty() { return null; }
        object ICustomTypeDescriptor.GetEditor(Type editorBaseType) { return null; }
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents() { return EventDescriptorCollection.Empty; }
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents(Attribute[] attributes) { return EventDescriptorCollection.Empty; }
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties() { return view.GetItemProperties(null); }
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties(Attribute[] attributes) { return view.GetItemProperties(null); }
        object ICustomTypeDescriptor.GetPropertyOwner(PropertyDescriptor pd) { return this; }
    }

    /// <summary>Rows of a SelectedData result shown as records with named properties.</summary>
    public class XPDataView : RecordList
    {
        readonly List<DataViewRecord> records = new List<DataViewRecord>();

        public XPDataView() { Properties = new DataViewPropertiesCollection(); }
        public XPDataView(XPDictionary dictionary) : this() { }
        public XPDataView(XPDictionary dictionary, XPClassInfo classInfo) : this() { PopulateProperties(classInfo); }
        public XPDataView(XPDictionary dictionary, XPClassInfo classInfo, SelectedData data) : this(dictionary, classInfo) { LoadData(data); }
        public XPDataView(XPDictionary dictionary, XPClassInfo classInfo, IEnumerable<string> properties, SelectedData data) : this()
        {
            foreach (var name in properties)
            {
                var m = classInfo.FindMember(name);
                Properties.Add(name, m == null ? typeof(object) : m.MemberType);
            }
            LoadData(data);
        }

        public DataViewPropertiesCollection Properties { get; private set; }


        void PopulateProperties(XPClassInfo classInfo)
        {
            Properties.Clear();
            foreach (var m in classInfo.PersistentProperties) Properties.Add(m.Name, m.ReferenceType != null ? m.StorageType : m.MemberType);
        }

        public void LoadData(SelectedData data)
        {
            records.Clear();
            if (data != null && data.ResultSet != null && data.ResultSet.Length > 0)
                foreach (var row in data.ResultSet[0].Rows)
                    records.Add(new DataViewRecord(this, row.Values.Select((v, i) => i < Properties.Count && v != null && Properties[i].ValueType != typeof(object)
                        ? Session.ConvertTo(v, Properties[i].ValueType) : v).ToArray()));
            RaiseReset();
        }

        public void LoadData(SelectStatementResult data) { LoadData(new SelectedData(data)); }

        protected override IList Records { get { return records; } }
        public DataViewRecord this[int index] { get { return records[index]; } }

        public override PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            return new PropertyDescriptorCollection(Properties.Select((p, i) =>
                (PropertyDescriptor)new RecordPropertyDescriptor(p.Name, typeof(DataViewRecord), Nullable.GetUnderlyingType(p.ValueType) ?? p.ValueType, r => ((DataViewRecord)r)[i])).ToArray());
        }
    }

    /// <summary>Data source that hands a grid the objects of a class, filtered by FixedFilterCriteria.</summary>
    public class XPServerCollectionSource : Component, IListSource, ISupportInitialize
    {
        XPCollection list;
        public XPServerCollectionSource() { }
        public XPServerCollectionSource(IContainer container) { if (container != null) container.Add(this); }
        public XPServerCollectionSource(Session session, Type objectType) { Session = session; ObjectType = objectType; }
        public XPServerCollectionSource(Session session, Type objectType, CriteriaOperator fixedCriteria) : this(session, objectType) { FixedFilterCriteria = fixedCriteria; }
        public Session Session { get; set; }
        public Type ObjectType { get; set; }
        public CriteriaOperator FixedFilterCriteria { get; set; }
        public string DisplayableProperties { get; set; }
        public bool AllowNew { get; set; }
        public bool AllowRemove { get; set; }
        public bool AllowEdit { get; set; }
        public void Reload() { list = null; }
        public void BeginInit() { }
        public void EndInit() { }
        bool IListSource.ContainsListCollection { get { return false; } }
        IList IListSource.GetList()
        {
            if (list == null && ObjectType != null)
            {
                list = new XPCollection(Session ?? Session.DefaultSession, ObjectType, FixedFilterCriteria);
                if (!string.IsNullOrEmpty(DisplayableProperties)) list.DisplayableProperties = DisplayableProperties;
            }
            return (IList)list ?? new object[0];
        }
    }
}

namespace DevExpress.Xpo.Metadata
{
    public class XPDictionary
    {
        public XPClassInfo GetClassInfo(Type classType) { return XPClassInfo.Get(classType); }
        public XPClassInfo GetClassInfo(object theObject) { return XPClassInfo.Get(theObject.GetType()); }
        public XPClassInfo QueryClassInfo(Type classType) { return XPClassInfo.Get(classType); }
    }

    public class ReflectionDictionary : XPDictionary { }
}

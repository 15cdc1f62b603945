// Stand-in for DevExpress.Xpo collections (XPBaseCollection, XPCollection, XPCollection<T>, SortProperty, SortingCollection): objects of a class loaded by criteria, bindable to grids and lookups.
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
    public enum SortDirection { None, Ascending, Descending }

    [Flags]
    public enum CollectionBindingBehavior { AllowNone = 0, AllowNew = 1, AllowRemove = 2 }

    public class SortProperty
    {
        public SortProperty() { }
        public SortProperty(string propertyName, SortingDirection direction) : this(CriteriaOperator.Parse(propertyName), direction) { }
        public SortProperty(CriteriaOperator property, SortingDirection direction) { Property = property; Direction = direction; }
        public CriteriaOperator Property { get; set; }
        public SortingDirection Direction { get; set; }
        public string PropertyName
        {
            get { var p = Property as OperandProperty; return !ReferenceEquals(p, null) ? p.PropertyName : CriteriaOperator.ToString(Property); }
            set { Property = new OperandProperty(value); }
        }
    }

    /// <summary>Sort order of a collection or view; a change makes the owner sort again.</summary>
    public class SortingCollection : List<SortProperty>
    {
        public SortingCollection() { }
        public SortingCollection(params SortProperty[] sortProperties) : base(sortProperties.Where(s => s != null)) { }
        public SortingCollection(object owner, params SortProperty[] sortProperties) : this(sortProperties) { }
        internal event EventHandler Changed;
        void OnChanged() { Changed?.Invoke(this, EventArgs.Empty); }
        public new void Add(SortProperty item) { base.Add(item); OnChanged(); }
        public new void AddRange(IEnumerable<SortProperty> items) { base.AddRange(items); OnChanged(); }
        public new void Insert(int index, SortProperty item) { base.Insert(index, item); OnChanged(); }
        public new bool Remove(SortProperty item) { var r = base.Remove(item); OnChanged(); return r; }
        public new void RemoveAt(int index) { base.RemoveAt(index); OnChanged(); }
        public new void Clear() { base.Clear(); OnChanged(); }
    }

    /// <summary>Property descriptor that follows a dotted path such as "Client.ClientFirstLastName".</summary>
    public class PathPropertyDescriptor : PropertyDescriptor
    {
        readonly Type componentType;
        readonly Type propertyType;
        readonly Func<object, object> getter;
        readonly Action<object, object> setter;

        public PathPropertyDescriptor(string name, Type componentType, Type propertyType, Func<object, object> getter, Action<object, object> setter)
            : base(name, null)
        {
            this.componentType = componentType; this.propertyType = propertyType; this.getter = getter; this.setter = setter;
        }

        public static PathPropertyDescriptor ForPath(Type type, string path)
        {
            var parts = path.Split('.');
            var props = new List<PropertyDescriptor>();
            var t = type;
            foreach (var part in parts)
            {
                var pd = TypeDescriptor.GetProperties(t).Find(part, true);
                if (pd == null) return null;
                props.Add(pd);
                t = pd.PropertyType;
            }
            Func<object, object> get = o =>
            {
                foreach (var pd in props) { if (o == null) return null; o = pd.GetValue(o); }
                return o;
            };
            Action<object, object> set = null;
            if (!props.Last().IsReadOnly)
                set = (o, v) =>
                {
                    for (int i = 0; i < props.Count - 1 && o != null; i++) o = props[i].GetValue(o);
                    if (o != null) props.Last().SetValue(o, Session.ConvertTo(v, props.Last().PropertyType));
                };
            return new PathPropertyDescriptor(path, type, t, get, set);
        }

        /// <summary>"Member!Key": the key of the object a reference member holds; set, it puts there the object of the component's session with that key.</summary>
        public static PathPropertyDescriptor ForKey(Type type, string name)
        {
            var member = TypeDescriptor.GetProperties(type).Find(name.Substring(0, name.Length - 4), true);
            if (member == null || !typeof(PersistentBase).IsAssignableFrom(member.PropertyType)) return null;
            var ci = XPClassInfo.Get(member.PropertyType);
            return new PathPropertyDescriptor(name, type, ci.KeyProperty.MemberType, o => member.GetValue(o) == null ? null : ci.GetId(member.GetValue(o)),
                (o, v) => member.SetValue(o, v == null || v is DBNull ? null : ((PersistentBase)o).Session.GetObjectByKey(ci, Session.ConvertTo(v, ci.KeyProperty.MemberType))));
        }

        public override Type ComponentType { get { return componentType; } }
        public override Type PropertyType { get { return propertyType; } }
        public override bool IsReadOnly { get { return setter == null; } }
        public override bool CanResetValue(object component) { return false; }
        public override object GetValue(object component) { return getter(component); }
        public override void SetValue(object component, object value) { setter?.Invoke(component, value); OnValueChanged(component, EventArgs.Empty); }
        public override void ResetValue(object component) { }
        public override bool ShouldSerializeValue(object component) { return false; }
    }

    /// <summary>Property list that also finds dotted paths on demand.</summary>
    public class PathPropertyDescriptorCollection : PropertyDescriptorCollection
    {
        readonly Type type;
        public PathPropertyDescriptorCollection(Type type, PropertyDescriptor[] properties) : base(properties) { this.type = type; }
        public override PropertyDescriptor Find(string name, bool ignoreCase)
        {
            var pd = base.Find(name, ignoreCase);
            if (pd == null && name != null && name.Contains(".") && type != null) pd = PathPropertyDescriptor.ForPath(type, name);
            if (pd == null && name != null && name.EndsWith("!Key") && type != null) pd = PathPropertyDescriptor.ForKey(type, name);
            // Members not displayed (such as This) are bound by name too.
            if (pd == null && name != null && type != null) pd = TypeDescriptor.GetProperties(type).Find(name, ignoreCase);
            return pd;
        }
    }

    public abstract class XPBaseCollection : Component, IBindingList, ITypedList, ISupportInitialize, ICancelAddNew
    {
        readonly List<object> items = new List<object>();
        bool loaded;
        Session session;
        XPClassInfo classInfo;
        CriteriaOperator criteria, filter;
        SortingCollection sorting = new SortingCollection();
        string displayableProperties;
        internal PersistentBase owner;
        internal XPMemberInfo ownerMember;
        PropertyDescriptor sortProperty;
        ListSortDirection sortDirection;

        protected XPBaseCollection() { sorting.Changed += SortingChanged; LoadingEnabled = true; BindingBehavior = CollectionBindingBehavior.AllowNew | CollectionBindingBehavior.AllowRemove; }

        public event ListChangedEventHandler ListChanged;

        public Session Session
        {
            get { return session ?? (session = Session.DefaultSession); }
            set { session = value; Unload(); }
        }

        public XPClassInfo ObjectClassInfo { get { return classInfo; } }

        public Type ObjectType
        {
            get { return classInfo == null ? null : classInfo.ClassType; }
            set { classInfo = value == null ? null : XPClassInfo.Get(value); Unload(); }
        }

        internal void SetClassInfo(XPClassInfo ci) { classInfo = ci; }

        public CriteriaOperator Criteria { get { return criteria; } set { criteria = value; Unload(); } }
        public string CriteriaString
        {
            get { return CriteriaOperator.ToString(criteria); }
            set { Criteria = string.IsNullOrEmpty(value) ? null : CriteriaOperator.Parse(value); }
        }
        public CriteriaOperator Filter { get { return filter; } set { filter = value; Unload(); } }
        public SortingCollection Sorting
        {
            get { return sorting; }
            set
            {
                sorting.Changed -= SortingChanged;
                sorting = value ?? new SortingCollection();
                sorting.Changed += SortingChanged;
                Unload();
            }
        }
        void SortingChanged(object sender, EventArgs e) { Unload(); }
        public int TopReturnedObjects { get; set; }
        public bool LoadingEnabled { get; set; }
        public bool DeleteObjectOnRemove { get; set; }
        public bool SelectDeleted { get; set; }
        /// <summary>
        /// This flag is only stored here, and the loading and filtering in EnsureLoaded never read
        /// it, whereas in XPO it sets whether string comparisons in the collection's in-memory
        /// filtering are case-sensitive.
        /// </summary>
        public bool CaseSensitive { get; set; }
        public CollectionBindingBehavior BindingBehavior { get; set; }
        public bool IsLoaded { get { return loaded; } }
        public bool IsObjectModifiedOnNonPersistentPropertyChange { get; set; }
        public bool TrackPropertiesModifications { get; set; }

        public string DisplayableProperties
        {
            get
            {
                if (displayableProperties != null || ObjectType == null) return displayableProperties;
                return string.Join(";", TypeDescriptor.GetProperties(ObjectType).Cast<PropertyDescriptor>().Where(p => p.IsBrowsable).Select(p => p.Name));
            }
            set { displayableProperties = value; }
        }

        public void BeginInit() { }
        public void EndInit() { }

        public void Load() { EnsureLoaded(); }
        public void Reload() { Unload(); EnsureLoaded(); OnListChanged(new ListChangedEventArgs(ListChangedType.Reset, -1)); }

        internal void Unload()
        {
            bool was = loaded;
            loaded = false;
            items.Clear();
            if (was) OnListChanged(new ListChangedEventArgs(ListChangedType.Reset, -1));
        }

        protected void EnsureLoaded()
        {
            if (loaded) return;
            loaded = true;
            items.Clear();
            Session.RegisterCollection(this);
            if (classInfo == null || !LoadingEnabled) return;
            var ev = new ExpressionEvaluator(Session);
            IEnumerable<object> found;
            if (owner != null)
            {
                var back = ownerMember.GetAssociatedMember();
                if (back == null) throw new InvalidOperationException("No reference member for the association " + ownerMember.Name);
                var crit = new BinaryOperator(new OperandProperty(back.Name), new OperandValue(owner), BinaryOperatorType.Equal);
                var fromDb = Session.IsNewObject(owner) ? new List<object>() : Session.GetObjects(classInfo, crit, null, 0, false, false).Cast<object>().ToList();
                var pending = Session.PendingObjects(classInfo).Where(o => ReferenceEquals(back.GetValue(o), owner));
                found = fromDb.Concat(pending).Where(o => ReferenceEquals(back.GetValue(o), owner)).Distinct();
                if (!ReferenceEquals(criteria, null)) found = found.Where(o => ev.Fit(o, criteria));
                found = ev.Sort(found, sorting);
            }
            else
                found = Session.GetObjects(classInfo, criteria, sorting, TopReturnedObjects, SelectDeleted, false).Cast<object>();
            if (!ReferenceEquals(filter, null)) found = found.Where(o => ev.Fit(o, filter));
            if (TopReturnedObjects > 0) found = found.Take(TopReturnedObjects);
            items.AddRange(found.Where(o => !(o is PersistentBase) || !((PersistentBase)o).IsDeleted));
        }

        protected List<object> Items { get { EnsureLoaded(); return items; } }

        internal void BaseAddToList(object obj)
        {
            if (!loaded || items.Contains(obj)) return;
            items.Add(obj);
            OnListChanged(new ListChangedEventArgs(ListChangedType.ItemAdded, items.Count - 1));
        }

        internal void BaseRemoveFromList(object obj)
        {
            if (!loaded) return;
            int i = items.IndexOf(obj);
            if (i < 0) return;
            items.RemoveAt(i);
            OnListChanged(new ListChangedEventArgs(ListChangedType.ItemDeleted, i));
        }

        internal void BaseItemChanged(object obj)
        {
            if (!loaded) return;
            int i = items.IndexOf(obj);
            if (i >= 0) OnListChanged(new ListChangedEventArgs(ListChangedType.ItemChanged, i));
        }

        protected virtual void OnListChanged(ListChangedEventArgs e) { ListChanged?.Invoke(this, e); }

        public int Count { get { return Items.Count; } }

        public object this[int index] { get { return Items[index]; } set { throw new NotSupportedException("Items of an XPCollection are set through Add and Remove"); } }

        public int BaseAdd(object newObject)
        {
            EnsureLoaded();
            if (owner != null)
            {
                var back = ownerMember.GetAssociatedMember();
                if (!ReferenceEquals(back.GetValue(newObject), owner)) back.SetValue(newObject, owner);
            }
            if (!items.Contains(newObject)) BaseAddToList(newObject);
            return items.IndexOf(newObject);
        }

        public bool BaseRemove(object theObject)
        {
            EnsureLoaded();
            if (!items.Contains(theObject)) return false;
            if (owner != null)
            {
                var back = ownerMember.GetAssociatedMember();
                if (ReferenceEquals(back.GetValue(theObject), owner)) back.SetValue(theObject, null);
            }
            BaseRemoveFromList(theObject);
            if (DeleteObjectOnRemove || (ownerMember != null && ownerMember.IsAggregated)) Session.Delete(theObject);
            return true;
        }

        /// <summary>The object at the index of the loaded list.</summary>
        public object Object(int index) { return Items[index]; }

        public object Lookup(object key)
        {
            var k = Session.NormalizeKey(classInfo, key);
            return Items.FirstOrDefault(o => Equals(Session.NormalizeKey(classInfo, classInfo.GetId(o)), k));
        }

        public int IndexOf(object value) { return Items.IndexOf(value); }
        public bool Contains(object value) { return Items.Contains(value); }

        int IList.Add(object value) { return BaseAdd(value); }
        void IList.Remove(object value) { BaseRemove(value); }
        // Mono's CurrencyManager cancels a row added through the binding by removing it (it never calls CancelNew).
        void IList.RemoveAt(int index) { if (pendingNew != null && ReferenceEquals(Items[index], pendingNew)) CancelNew(index); else BaseRemove(Items[index]); }
        void IList.Insert(int index, object value) { BaseAdd(value); }
        void IList.Clear() { foreach (var o in Items.ToList()) BaseRemove(o); }
        bool IList.IsReadOnly { get { return false; } }
        bool IList.IsFixedSize { get { return false; } }
        void ICollection.CopyTo(Array array, int index) { ((ICollection)Items).CopyTo(array, index); }
        bool ICollection.IsSynchronized { get { return false; } }
        object ICollection.SyncRoot { get { return this; } }
        IEnumerator IEnumerable.GetEnumerator() { return Items.ToList().GetEnumerator(); }

        // IBindingList
        public bool AllowNew { get { return (BindingBehavior & CollectionBindingBehavior.AllowNew) != 0 && classInfo != null; } }
        public bool AllowEdit { get { return true; } }
        public bool AllowRemove { get { return (BindingBehavior & CollectionBindingBehavior.AllowRemove) != 0; } }
        public bool SupportsChangeNotification { get { return true; } }
        public bool SupportsSearching { get { return true; } }
        public bool SupportsSorting { get { return true; } }
        public bool IsSorted { get { return sortProperty != null; } }
        public PropertyDescriptor SortProperty { get { return sortProperty; } }
        public ListSortDirection SortDirection { get { return sortDirection; } }

        public object AddNew()
        {
            var obj = classInfo.CreateNewObject(Session);
            BaseAdd(obj);
            pendingNew = obj;
            return obj;
        }

        object pendingNew;

        /// <summary>A row added through the binding and then cancelled is dropped from the list and the session.</summary>
        public void CancelNew(int itemIndex)
        {
            if (pendingNew == null || itemIndex < 0 || itemIndex >= Items.Count || !ReferenceEquals(Items[itemIndex], pendingNew)) return;
            var obj = pendingNew;
            pendingNew = null;
            BaseRemove(obj);
            if (Session.IsNewObject(obj)) Session.Delete(obj);
        }

        public void EndNew(int itemIndex) { pendingNew = null; }

        public void ApplySort(PropertyDescriptor property, ListSortDirection direction)
        {
            sortProperty = property; sortDirection = direction;
            Sorting = new SortingCollection(new SortProperty(property.Name, direction == ListSortDirection.Ascending ? SortingDirection.Ascending : SortingDirection.Descending));
        }

        public void RemoveSort() { sortProperty = null; Sorting = new SortingCollection(); }

        public int Find(PropertyDescriptor property, object key)
        {
            for (int i = 0; i < Items.Count; i++) if (Equals(property.GetValue(Items[i]), key)) return i;
            return -1;
        }

        public void AddIndex(PropertyDescriptor property) { }
        public void RemoveIndex(PropertyDescriptor property) { }

        // ITypedList
        public string GetListName(PropertyDescriptor[] listAccessors) { return ObjectType == null ? string.Empty : ObjectType.Name; }

        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            if (listAccessors != null && listAccessors.Length > 0)
            {
                var t = listAccessors[listAccessors.Length - 1].PropertyType;
                if (t.IsGenericType) t = t.GetGenericArguments()[0];
                return new PathPropertyDescriptorCollection(t, TypeDescriptor.GetProperties(t).Cast<PropertyDescriptor>().ToArray());
            }
            if (ObjectType == null) return new PropertyDescriptorCollection(new PropertyDescriptor[0]);
            var all = TypeDescriptor.GetProperties(ObjectType);
            var list = new List<PropertyDescriptor>();
            foreach (var name in (DisplayableProperties ?? string.Empty).Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                var pd = name.Contains(".") ? PathPropertyDescriptor.ForPath(ObjectType, name) : all.Find(name, false);
                if (pd != null) list.Add(pd);
            }
            return new PathPropertyDescriptorCollection(ObjectType, list.ToArray());
        }
    }

    public class XPCollection : XPBaseCollection
    {
        public XPCollection() { }
        public XPCollection(IContainer container) { if (container != null) container.Add(this); }
        public XPCollection(Session session, Type objType) { Session = session; ObjectType = objType; }
        public XPCollection(Session session, Type objType, CriteriaOperator theCriteria, params SortProperty[] sortProperties)
            : this(session, objType) { Criteria = theCriteria; Sorting = new SortingCollection(sortProperties ?? new SortProperty[0]); }
        internal XPCollection(Session session, PersistentBase owner, XPMemberInfo member)
        {
            Session = session; SetClassInfo(XPClassInfo.Get(member.CollectionElementType)); this.owner = owner; ownerMember = member;
        }

        public int Add(object newObject) { return BaseAdd(newObject); }
        public void Remove(object theObject) { BaseRemove(theObject); }
        public void AddRange(IEnumerable objects) { foreach (var o in objects) BaseAdd(o); }
    }

    public partial class XPCollection<T> : XPBaseCollection, IList<T>
    {
        public XPCollection(Session session) { Session = session; ObjectType = typeof(T); }
        public XPCollection(Session session, CriteriaOperator theCriteria, params SortProperty[] sortProperties) : this(session)
        {
            Criteria = theCriteria; Sorting = new SortingCollection(sortProperties ?? new SortProperty[0]);
        }
        internal XPCollection(Session session, PersistentBase owner, XPMemberInfo member)
        {
            Session = session; SetClassInfo(XPClassInfo.Get(member.CollectionElementType ?? typeof(T))); this.owner = owner; ownerMember = member;
        }

        public new T this[int index] { get { return (T)Items[index]; } set { throw new NotSupportedException("Items of an XPCollection are set through Add and Remove"); } }
        public void Add(T newObject) { BaseAdd(newObject); }
        public bool Remove(T theObject) { return BaseRemove(theObject); }
        public void AddRange(IEnumerable<T> objects) { foreach (var o in objects) BaseAdd(o); }
        public int IndexOf(T item) { return Items.IndexOf(item); }
        public bool Contains(T item) { return Items.Contains(item); }
        public void Insert(int index, T item) { BaseAdd(item); }
        public void RemoveAt(int index) { BaseRemove(Items[index]); }
        public void Clear() { foreach (var o in Items.ToList()) BaseRemove(o); }
        public void CopyTo(T[] array, int arrayIndex) { Items.Cast<T>().ToList().CopyTo(array, arrayIndex); }
        public new T Lookup(object key) { return (T)base.Lookup(key); }
        public new T Object(int index) { return (T)Items[index]; }
        bool ICollection<T>.IsReadOnly { get { return false; } }
        public new IEnumerator<T> GetEnumerator() { return Items.Cast<T>().ToList().GetEnumerator(); }
        IEnumerator<T> IEnumerable<T>.GetEnumerator() { return GetEnumerator(); }
    }
}

// Stand-in for DevExpress.Xpo persistent object base classes (PersistentBase, XPBaseObject, XPLiteObject, XPCustomObject, XPObject).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    /// <summary>
    /// Persistent object base classes that keep values either in fields passed by reference or in
    /// an internal dictionary, and send every change through OnChanged. OnChanged records the
    /// member as modified, moves the object between the loaded collections at both ends of an
    /// association, marks it changed in its session and raises PropertyChanged. Changes made while
    /// the object is loading are ignored. Collections are created on first request for each
    /// property and then cached. Objects built for loading skip registration and AfterConstruction.
    /// </summary>
    [NonPersistent, TypeDescriptionProvider(typeof(ReferenceTypeDescriptionProvider))]
    public abstract class PersistentBase : INotifyPropertyChanged
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        readonly Dictionary<string, XPBaseCollection> collections = new Dictionary<string, XPBaseCollection>();
        internal readonly HashSet<string> modifiedMembers = new HashSet<string>();
        int loading;

        protected PersistentBase() : this(Session.DefaultSession) { }

        protected PersistentBase(Session session)
        {
            Session = session ?? Session.DefaultSession;
            if (Session.IsConstructingForLoad) loading++;
            else
            {
                Session.RegisterNew(this);
                AfterConstruction();
            }
        }

        [Browsable(false)] public Session Session { get; private set; }
        [Browsable(false)] public XPClassInfo ClassInfo { get { return XPClassInfo.Get(GetType()); } }
        [Browsable(false)] public bool IsLoading { get { return loading > 0; } }
        [Browsable(false)] public bool IsDeleted { get; internal set; }
        [Browsable(false)] public object This { get { return this; } }

        internal void BeginLoad() { loading++; }
        internal void EndLoad() { if (loading > 0) loading--; if (loading == 0) OnLoaded(); }

        /// <summary>Runs once for a new object; in a unit of work it marks the object to be saved.</summary>
        public virtual void AfterConstruction() { Session.MarkChanged(this); }
        protected virtual void OnSaving() { }
        protected virtual void OnSaved() { }
        protected virtual void OnDeleting() { }
        protected virtual void OnDeleted() { }
        protected virtual void OnLoading() { }
        protected virtual void OnLoaded() { }
        internal void DoSaving() { OnSaving(); }
        internal void DoSaved() { OnSaved(); }
        internal void DoDeleting() { OnDeleting(); }
        internal void DoDeleted() { OnDeleted(); }

        public event PropertyChangedEventHandler PropertyChanged;

        protected virtual void OnChanged(string propertyName, object oldValue, object newValue)
        {
            if (IsLoading) return;
            modifiedMembers.Add(propertyName);
            var member = ClassInfo.FindMember(propertyName);
            if (member != null && member.ReferenceType != null && member.AssociationName != null)
            {
                var other = member.GetAssociatedMember();
                if (other != null)
                {
                    var oldOwner = oldValue as PersistentBase;
                    var newOwner = newValue as PersistentBase;
                    if (oldOwner != null) oldOwner.LoadedCollection(other.Name)?.BaseRemoveFromList(this);
                    if (newOwner != null) newOwner.LoadedCollection(other.Name)?.BaseAddToList(this);
                }
            }
            Session.MarkChanged(this);
            Session.NotifyItemChanged(this);
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }

        protected void OnChanged(string propertyName) { OnChanged(propertyName, null, null); }
        protected void OnChanged() { OnChanged(string.Empty, null, null); }

        protected bool SetPropertyValue<T>(string propertyName, ref T propertyValueHolder, T newValue)
        {
            if (EqualityComparer<T>.Default.Equals(propertyValueHolder, newValue)) return false;
            var old = propertyValueHolder;
            propertyValueHolder = newValue;
            OnChanged(propertyName, old, newValue);
            return true;
        }

        protected bool SetPropertyValue<T>(string propertyName, T newValue)
        {
            object old;
            values.TryGetValue(propertyName, out old);
            if (Equals(old, newValue)) return false;
            values[propertyName] = newValue;
            OnChanged(propertyName, old, newValue);
            return true;
        }

        protected bool SetPropertyValue(string propertyName, object newValue) { return SetPropertyValue<object>(propertyName, newValue); }

        protected object GetPropertyValue(string propertyName)
        {
            object v;
            return values.TryGetValue(propertyName, out v) ? v : null;
        }

        protected T GetPropertyValue<T>(string propertyName)
        {
            var v = GetPropertyValue(propertyName);
            return v == null ? default(T) : (T)v;
        }


        protected XPCollection<T> GetCollection<T>(string propertyName)
        {
            XPBaseCollection c;
            if (!collections.TryGetValue(propertyName, out c))
            {
                var member = ClassInfo.GetMember(propertyName);
                c = new XPCollection<T>(Session, this, member);
                collections[propertyName] = c;
            }
            return (XPCollection<T>)c;
        }

        protected XPCollection GetCollection(string propertyName)
        {
            XPBaseCollection c;
            if (!collections.TryGetValue(propertyName, out c))
            {
                var member = ClassInfo.GetMember(propertyName);
                c = new XPCollection(Session, this, member);
                collections[propertyName] = c;
            }
            return (XPCollection)c;
        }

        internal XPBaseCollection LoadedCollection(string propertyName)
        {
            XPBaseCollection c;
            return collections.TryGetValue(propertyName, out c) && c.IsLoaded ? c : null;
        }

        internal IEnumerable<XPBaseCollection> AllCollections { get { return collections.Values; } }

        protected object EvaluateAlias(string memberName)
        {
            var member = ClassInfo.GetMember(memberName);
            if (member.PersistentAlias == null) throw new InvalidOperationException("No PersistentAlias on " + memberName);
            return Evaluate(CriteriaOperator.Parse(member.PersistentAlias));
        }

        public object Evaluate(CriteriaOperator expression) { return new ExpressionEvaluator(Session).Evaluate(this, expression); }
        public object Evaluate(string expression) { return Evaluate(CriteriaOperator.Parse(expression)); }

        public object GetMemberValue(string propertyName)
        {
            var m = ClassInfo.FindMember(propertyName);
            if (m != null) return m.GetValue(this);
            return ExpressionEvaluator.GetPathValue(Session, this, propertyName);
        }

        public void SetMemberValue(string propertyName, object newValue)
        {
            var m = ClassInfo.GetMember(propertyName);
            m.SetValue(this, Session.ConvertTo(newValue, m.MemberType));
        }

        public virtual void Save() { Session.Save(this); }
        public virtual void Delete() { Session.Delete(this); }
        public virtual void Reload() { Session.Reload(this); }

        internal void ClearModified() { modifiedMembers.Clear(); }
        internal void ResetCollections() { foreach (var c in collections.Values) c.Unload(); }

        private static FieldsClass _fields;
        public static FieldsClass Fields { get { return _fields ?? (_fields = new FieldsClass()); } }

        public class FieldsClass : OperandProperty
        {
            public FieldsClass() : base(string.Empty) { }
            public FieldsClass(string propertyName) : base(propertyName) { }
            protected string GetNestedName(string propertyName)
            {
                return string.IsNullOrEmpty(PropertyName) ? propertyName : PropertyName + "." + propertyName;
            }
            public OperandProperty This { get { return new OperandProperty(GetNestedName("This")); } }
        }
    }

    [NonPersistent]
    public abstract class XPBaseObject : PersistentBase, IEditableObject
    {
        protected XPBaseObject() { }
        protected XPBaseObject(Session session) : base(session) { }

        Dictionary<string, object> editCopy;
        void IEditableObject.BeginEdit()
        {
            editCopy = new Dictionary<string, object>();
            foreach (var m in ClassInfo.PersistentProperties) editCopy[m.Name] = m.GetValue(this);
        }
        void IEditableObject.CancelEdit()
        {
            if (editCopy == null) return;
            foreach (var m in ClassInfo.PersistentProperties) if (!m.IsReadOnly) m.SetValue(this, editCopy[m.Name]);
            editCopy = null;
        }
        void IEditableObject.EndEdit() { editCopy = null; }
    }

    [NonPersistent]
    public abstract class XPLiteObject : XPBaseObject
    {
        protected XPLiteObject() { }
        protected XPLiteObject(Session session) : base(session) { }
    }

    /// <summary>
    /// XPCustomObject adds nothing over XPLiteObject in this stub; in real XPO it turns on deferred
    /// deletion and optimistic locking, which XPLiteObject does not have.
    /// </summary>
    [NonPersistent]
    public abstract class XPCustomObject : XPBaseObject
    {
        protected XPCustomObject() { }
        protected XPCustomObject(Session session) : base(session) { }
    }

    [NonPersistent]
    public abstract class XPObject : XPCustomObject
    {
        int oid = -1;
        protected XPObject() { }
        protected XPObject(Session session) : base(session) { }

        [Key(true), Persistent("OID")]
        public int Oid
        {
            get { return oid; }
            set { SetPropertyValue("Oid", ref oid, value); }
        }

        private static FieldsClass _fields;
        public static new FieldsClass Fields { get { return _fields ?? (_fields = new FieldsClass()); } }

        public new class FieldsClass : PersistentBase.FieldsClass
        {
            public FieldsClass() { }
            public FieldsClass(string propertyName) : base(propertyName) { }
            public OperandProperty Oid { get { return new OperandProperty(GetNestedName("Oid")); } }
        }
    }
}

// Stand-in for DevExpress.Xpo.Metadata (XPClassInfo, XPMemberInfo): mapping of persistent classes read by reflection.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;

namespace DevExpress.Xpo.Metadata
{
    /// <summary>
    /// Builds and caches, once per type, a mapping of a class read by reflection: its table name,
    /// whether it is persistent, and one member entry for each property whose getter is public or
    /// that carries Persistent, plus each field that carries Persistent. It walks from the class up
    /// to object, so a derived member hides a base member of the same name, with names compared
    /// without regard to case. Each member entry reads its attributes once to set its key, size,
    /// alias, association and persistence flags, then reads and writes values by reflection.
    /// </summary>
    public class XPClassInfo
    {
        static readonly ConcurrentDictionary<Type, XPClassInfo> cache = new ConcurrentDictionary<Type, XPClassInfo>();
        readonly List<XPMemberInfo> members = new List<XPMemberInfo>();
        readonly Dictionary<string, XPMemberInfo> byName = new Dictionary<string, XPMemberInfo>(StringComparer.OrdinalIgnoreCase);

        public static XPClassInfo Get(Type type) { return cache.GetOrAdd(type, t => new XPClassInfo(t)); }

        XPClassInfo(Type type)
        {
            ClassType = type;
            var map = type.GetCustomAttributes(typeof(PersistentAttribute), false).OfType<PersistentAttribute>().FirstOrDefault();
            TableName = map != null && !string.IsNullOrEmpty(map.MapTo) ? map.MapTo : type.Name;
            IsPersistent = typeof(PersistentBase).IsAssignableFrom(type) && !type.IsAbstract
                && !type.GetCustomAttributes(typeof(NonPersistentAttribute), false).Any();
            var seen = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            for (var t = type; t != null && t != typeof(object); t = t.BaseType)
            {
                bool stub = t.Assembly == typeof(XPClassInfo).Assembly;
                foreach (var p in t.GetProperties(BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.DeclaredOnly))
                {
                    if (p.GetIndexParameters().Length > 0 || !seen.Add(p.Name)) continue;
                    // Base classes from this stub assembly contribute only their key members, so
                    // XPObject gives just Oid; real XPO also maps service fields for deferred
                    // deletion and optimistic locking on XPCustomObject and XPObject.
                    if (stub && !p.IsDefined(typeof(KeyAttribute), true)) continue;
                    if (!stub && p.GetGetMethod(true) != null && !p.GetGetMethod(true).IsPublic && !p.IsDefined(typeof(PersistentAttribute), true)) continue;
                    Add(new XPMemberInfo(this, p));
                }
                if (stub) continue;
                foreach (var f in t.GetFields(BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance | BindingFlags.DeclaredOnly))
                    if (f.IsDefined(typeof(PersistentAttribute), true) && seen.Add(f.Name)) Add(new XPMemberInfo(this, f));
            }
            KeyProperty = members.FirstOrDefault(m => m.IsKey);
        }

        void Add(XPMemberInfo m) { members.Add(m); byName[m.Name] = m; }

        public Type ClassType { get; private set; }
        public string FullName { get { return ClassType.FullName; } }
        public string TableName { get; private set; }
        public bool IsPersistent { get; private set; }
        public XPMemberInfo KeyProperty { get; private set; }
        public ICollection<XPMemberInfo> Members { get { return members; } }
        public ICollection<XPMemberInfo> PersistentProperties { get { return members.Where(m => m.IsPersistent).ToList(); } }
        public ICollection<XPMemberInfo> CollectionProperties { get { return members.Where(m => m.IsAssociationList).ToList(); } }

        public XPMemberInfo FindMember(string name)
        {
            XPMemberInfo m;
            return name != null && byName.TryGetValue(name, out m) ? m : null;
        }

        public XPMemberInfo GetMember(string name)
        {
            var m = FindMember(name);
            if (m == null) throw new InvalidOperationException(string.Format("Member '{0}' not found in class '{1}'", name, FullName));
            return m;
        }

        public object CreateNewObject(Session session) { return Session.Construct(ClassType, session); }

        public object GetId(object obj) { return KeyProperty == null ? null : KeyProperty.GetValue(obj); }

        public override string ToString() { return FullName; }
    }

    public class XPMemberInfo
    {
        readonly PropertyInfo property;
        readonly FieldInfo field;

        internal XPMemberInfo(XPClassInfo owner, PropertyInfo p)
        {
            Owner = owner; property = p; Name = p.Name; MemberType = p.PropertyType;
            Init(p, p.CanWrite && p.GetSetMethod(true) != null);
        }

        internal XPMemberInfo(XPClassInfo owner, FieldInfo f)
        {
            Owner = owner; field = f; Name = f.Name; MemberType = f.FieldType;
            Init(f, true);
        }

        void Init(MemberInfo mi, bool writable)
        {
            IsReadOnly = !writable;
            var persistent = (PersistentAttribute)mi.GetCustomAttributes(typeof(PersistentAttribute), true).FirstOrDefault();
            var key = (KeyAttribute)mi.GetCustomAttributes(typeof(KeyAttribute), true).FirstOrDefault();
            var size = (SizeAttribute)mi.GetCustomAttributes(typeof(SizeAttribute), true).FirstOrDefault();
            var assoc = (AssociationAttribute)mi.GetCustomAttributes(typeof(AssociationAttribute), true).FirstOrDefault();
            var alias = (PersistentAliasAttribute)mi.GetCustomAttributes(typeof(PersistentAliasAttribute), true).FirstOrDefault();
            bool nonPersistent = mi.IsDefined(typeof(NonPersistentAttribute), true);
            IsKey = key != null;
            IsAutoGenerate = key != null && key.AutoGenerate;
            Size = size != null ? size.Size : 100;
            HasSizeAttribute = size != null;
            IsAggregated = mi.IsDefined(typeof(AggregatedAttribute), true);
            if (alias != null) PersistentAlias = alias.AliasExpression;
            bool collection = typeof(XPBaseCollection).IsAssignableFrom(MemberType) || typeof(System.Collections.IList).IsAssignableFrom(MemberType) && MemberType != typeof(byte[]);
            if (assoc != null)
            {
                AssociationName = assoc.Name;
                if (collection)
                {
                    IsAssociationList = true;
                    CollectionElementType = assoc.ElementType
                        ?? (MemberType.IsGenericType ? MemberType.GetGenericArguments()[0] : null);
                }
            }
            IsPersistent = !nonPersistent && alias == null && !collection && !IsAssociationList
                && (writable || persistent != null || IsKey)
                && (persistent != null || IsKey || property == null || property.GetSetMethod(false) != null);
            MappingField = persistent != null && !string.IsNullOrEmpty(persistent.MapTo) ? persistent.MapTo : Name;
        }

        public XPClassInfo Owner { get; private set; }
        public string Name { get; private set; }
        public Type MemberType { get; private set; }
        public bool IsPersistent { get; private set; }
        public bool IsKey { get; private set; }
        public bool IsAutoGenerate { get; private set; }
        public bool IsReadOnly { get; private set; }
        public bool IsAggregated { get; private set; }
        public bool IsAssociationList { get; private set; }
        public bool IsAssociation { get { return AssociationName != null || IsAssociationList; } }
        public string AssociationName { get; private set; }
        public Type CollectionElementType { get; private set; }
        public string MappingField { get; private set; }
        public int Size { get; private set; }
        internal bool HasSizeAttribute { get; private set; }
        public string PersistentAlias { get; private set; }
        public bool IsAliased { get { return PersistentAlias != null; } }
        public Type StorageType
        {
            get
            {
                if (ReferenceType != null) return ReferenceType.KeyProperty != null ? ReferenceType.KeyProperty.StorageType : typeof(Guid);
                return Nullable.GetUnderlyingType(MemberType) ?? MemberType;
            }
        }

        public XPClassInfo ReferenceType
        {
            get { return typeof(PersistentBase).IsAssignableFrom(MemberType) ? XPClassInfo.Get(MemberType) : null; }
        }

        public bool IsCollection { get { return IsAssociationList; } }

        public object GetValue(object obj) { return property != null ? property.GetValue(obj, null) : field.GetValue(obj); }

        public void SetValue(object obj, object value)
        {
            if (property != null)
            {
                var setter = property.GetSetMethod(true);
                if (setter == null) return;
                setter.Invoke(obj, new[] { value });
            }
            else field.SetValue(obj, value);
        }

        /// <summary>The member of the element class that holds the other end of this association.</summary>
        public XPMemberInfo GetAssociatedMember()
        {
            if (IsAssociationList)
            {
                var elem = XPClassInfo.Get(CollectionElementType);
                return elem.Members.FirstOrDefault(m => !m.IsAssociationList && m.ReferenceType != null
                            && (AssociationName == null || m.AssociationName == AssociationName)
                            && m.MemberType.IsAssignableFrom(Owner.ClassType))
                    ?? elem.Members.FirstOrDefault(m => !m.IsAssociationList && m.ReferenceType != null && m.MemberType.IsAssignableFrom(Owner.ClassType));
            }
            if (ReferenceType == null) return null;
            return ReferenceType.Members.FirstOrDefault(m => m.IsAssociationList && m.AssociationName == AssociationName && AssociationName != null);
        }

        public override string ToString() { return Name; }
    }
}

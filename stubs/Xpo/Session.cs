// Stand-in for DevExpress.Xpo.Session and UnitOfWork: identity map, loading, saving and deleting persistent objects through the data layer.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Reflection;
using DevExpress.Data.Filtering;
using DevExpress.Data.Filtering.Helpers;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    public class Session : Component
    {
        static Session defaultSession;
        [ThreadStatic] static bool constructingForLoad;

        readonly Dictionary<Tuple<Type, object>, PersistentBase> identityMap = new Dictionary<Tuple<Type, object>, PersistentBase>();
        readonly List<PersistentBase> toSave = new List<PersistentBase>();
        readonly List<PersistentBase> toDelete = new List<PersistentBase>();
        readonly HashSet<PersistentBase> newObjects = new HashSet<PersistentBase>();
        IDataLayer dataLayer;

        public Session() : this((IDataLayer)null) { }
        public Session(IContainer container) : this((IDataLayer)null) { if (container != null) container.Add(this); }
        public Session(IDataLayer layer, params IDisposable[] disposeOnDisconnect) { dataLayer = layer; }

        public static Session DefaultSession
        {
            get { return defaultSession ?? (defaultSession = new Session()); }
        }

        public static bool GlobalSuppressExceptionOnReferredObjectAbsentInDataStore { get; set; }

        public IDataLayer DataLayer
        {
            get { return dataLayer ?? XpoDefault.DataLayer; }
        }

        public bool TrackPropertiesModifications { get; set; }
        public OptimisticLockingReadBehavior OptimisticLockingReadBehavior { get; set; }
        public LockingOption LockingOption { get; set; }
        public bool? IsObjectModifiedOnNonPersistentPropertyChange { get; set; }
        public XPDictionary Dictionary { get { return dictionary; } }
        static readonly XPDictionary dictionary = new XPDictionary();

        /// <summary>True while the session holds changes not yet written (objects to save or delete).</summary>
        public bool TrackingChanges { get { return IsInTransaction && (toSave.Count > 0 || toDelete.Count > 0); } }

        DataStore Store
        {
            get
            {
                var layer = DataLayer;
                if (layer == null) throw new InvalidOperationException("The session has no data layer: set XpoDefault.DataLayer first.");
                return layer.Store;
            }
        }

        // ---------- construction of objects ----------

        internal static bool IsConstructingForLoad
        {
            get { var v = constructingForLoad; constructingForLoad = false; return v; }
        }

        internal static object Construct(Type type, Session session)
        {
            var ctor = type.GetConstructors(BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance)
                .FirstOrDefault(c => c.GetParameters().Length == 1 && c.GetParameters()[0].ParameterType.IsAssignableFrom(session.GetType()));
            if (ctor == null) throw new InvalidOperationException("No constructor taking a Session in " + type.FullName);
            return ctor.Invoke(new object[] { session });
        }

        PersistentBase ConstructForLoad(XPClassInfo ci)
        {
            constructingForLoad = true;
            try
            {
                return (PersistentBase)Construct(ci.ClassType, this);
            }
            finally { constructingForLoad = false; }
        }

        internal void RegisterNew(PersistentBase obj)
        {
            newObjects.Add(obj);
        }

        internal void MarkChanged(PersistentBase obj)
        {
            if (IsInTransaction && !obj.IsDeleted && obj.ClassInfo.IsPersistent && !toSave.Contains(obj)) toSave.Add(obj);
        }

        /// <summary>A unit of work keeps its changes until CommitChanges; a plain session writes each Save and Delete at once.</summary>
        protected virtual bool IsInTransaction { get { return false; } }

        // ---------- identity map ----------

        static Tuple<Type, object> MapKey(XPClassInfo ci, object key) { return Tuple.Create(ci.ClassType, key); }

        internal object NormalizeKey(XPClassInfo ci, object key)
        {
            if (key is PersistentBase) key = ((PersistentBase)key).ClassInfo.GetId(key);
            if (key is OperandValue) key = ((OperandValue)key).Value;
            if (ci.KeyProperty == null || key == null) return key;
            return ConvertTo(key, ci.KeyProperty.StorageType);
        }

        // ---------- loading ----------

        PersistentBase Materialize(XPClassInfo ci, string[] columns, object[] row, bool reload)
        {
            var keyIndex = Array.FindIndex(columns, c => string.Equals(c, ci.KeyProperty.MappingField, StringComparison.OrdinalIgnoreCase));
            var key = NormalizeKey(ci, keyIndex >= 0 ? row[keyIndex] : null);
            PersistentBase obj;
            if (key != null && identityMap.TryGetValue(MapKey(ci, key), out obj))
            {
                if (reload) Fill(obj, ci, columns, row);
                return obj;
            }
            obj = ConstructForLoad(ci);
            if (key != null) identityMap[MapKey(ci, key)] = obj;
            Fill(obj, ci, columns, row);
            obj.EndLoad();
            return obj;
        }

        void Fill(PersistentBase obj, XPClassInfo ci, string[] columns, object[] row)
        {
            obj.BeginLoad();
            try
            {
                foreach (var m in ci.PersistentProperties)
                {
                    var i = Array.FindIndex(columns, c => string.Equals(c, m.MappingField, StringComparison.OrdinalIgnoreCase));
                    if (i < 0) continue;
                    m.SetValue(obj, FromStorage(m, row[i]));
                }
                obj.ClearModified();
                obj.ResetCollections();
            }
            finally { obj.EndLoad(); }
        }

        object FromStorage(XPMemberInfo m, object value)
        {
            if (m.ReferenceType != null)
            {
                if (value == null) return null;
                var referred = GetObjectByKey(m.ReferenceType, value);
                if (referred == null && !GlobalSuppressExceptionOnReferredObjectAbsentInDataStore)
                    throw new InvalidOperationException(string.Format("Object of {0} with key {1} referred by {2}.{3} is absent from the data store",
                        m.ReferenceType.FullName, value, m.Owner.FullName, m.Name));
                return referred;
            }
            return ConvertTo(value, m.MemberType);
        }

        object ToStorage(XPMemberInfo m, object value)
        {
            if (value is PersistentBase) return ((PersistentBase)value).ClassInfo.GetId(value);
            if (value is Enum) return Convert.ToInt32(value);
            if (value is DateTime && (DateTime)value == DateTime.MinValue) return null;
            if (value is TimeSpan) return ((TimeSpan)value).TotalSeconds;
            return value;
        }

        /// <summary>Converts a value read from the database or given by a caller to a member's type.</summary>
        public static object ConvertTo(object value, Type type)
        {
            var target = Nullable.GetUnderlyingType(type) ?? type;
            bool nullable = !type.IsValueType || Nullable.GetUnderlyingType(type) != null;
            if (value == null || value is DBNull)
                return nullable ? null : (target == typeof(DateTime) ? DateTime.MinValue : Activator.CreateInstance(target));
            if (target.IsInstanceOfType(value)) return value;
            if (target == typeof(object)) return value;
            if (target.IsEnum) return Enum.ToObject(target, Convert.ToInt64(value is bool ? ((bool)value ? 1 : 0) : value, CultureInfo.InvariantCulture));
            if (target == typeof(Guid))
            {
                if (value is string) return ((string)value).Length == 0 ? Guid.Empty : new Guid((string)value);
                if (value is byte[]) return new Guid((byte[])value);
            }
            if (target == typeof(bool))
            {
                if (value is string) { var s = (string)value; return s == "1" || s.Equals("true", StringComparison.OrdinalIgnoreCase); }
                return Convert.ToInt64(value, CultureInfo.InvariantCulture) != 0;
            }
            if (target == typeof(DateTime) && value is string) return DateTime.Parse((string)value, CultureInfo.InvariantCulture);
            if (target == typeof(TimeSpan)) return TimeSpan.FromSeconds(Convert.ToDouble(value, CultureInfo.InvariantCulture));
            if (target == typeof(string)) return Convert.ToString(value, CultureInfo.InvariantCulture);
            if (target == typeof(byte[]) && value is string) return System.Text.Encoding.Unicode.GetBytes((string)value);
            if (value is bool && target != typeof(string)) value = (bool)value ? 1 : 0;
            return Convert.ChangeType(value, target, CultureInfo.InvariantCulture);
        }

        List<PersistentBase> LoadRows(XPClassInfo ci, string where, IList<object> parameters, bool reload = false)
        {
            if (!ci.IsPersistent) throw new InvalidOperationException(ci.FullName + " is not a persistent class");
            if (ci.KeyProperty == null) throw new InvalidOperationException(ci.FullName + " has no key property");
            Store.EnsureTable(ci);
            string[] columns;
            var rows = Store.Select("SELECT * FROM [" + ci.TableName + "]" + where, parameters, out columns);
            Prefetch(ci, columns, rows);
            return rows.Select(r => Materialize(ci, columns, r, reload)).ToList();
        }

        readonly HashSet<Tuple<Type, object>> fetching = new HashSet<Tuple<Type, object>>();

        /// <summary>Loads the objects that the rows refer to with one query per class, rather than one per reference.</summary>
        void Prefetch(XPClassInfo ci, string[] columns, List<object[]> rows)
        {
            if (rows.Count < 2) return;
            foreach (var m in ci.PersistentProperties.Where(m => m.ReferenceType != null && m.ReferenceType.IsPersistent && m.ReferenceType.KeyProperty != null))
            {
                int i = Array.FindIndex(columns, c => string.Equals(c, m.MappingField, StringComparison.OrdinalIgnoreCase));
                if (i < 0) continue;
                var rci = m.ReferenceType;
                var keys = new List<object>();
                foreach (var row in rows)
                {
                    object k;
                    try { k = NormalizeKey(rci, row[i]); } catch (Exception) { continue; }
                    if (k == null || identityMap.ContainsKey(MapKey(rci, k)) || !fetching.Add(MapKey(rci, k))) continue;
                    keys.Add(k);
                }
                try
                {
                    for (int start = 0; start < keys.Count; start += 200)
                    {
                        var chunk = keys.Skip(start).Take(200).ToList();
                        LoadRows(rci, " WHERE [" + rci.KeyProperty.MappingField + "] IN (" + string.Join(", ", chunk.Select((k, n) => "@p" + n)) + ")", chunk);
                    }
                }
                finally { foreach (var k in keys) fetching.Remove(MapKey(rci, k)); }
            }
        }

        /// <summary>Turns the plain equalities of the criteria into a WHERE clause; the whole criteria is still evaluated on the objects.</summary>
        string PreFilter(XPClassInfo ci, CriteriaOperator criteria, List<object> parameters)
        {
            var parts = new List<CriteriaOperator>();
            var g = criteria as GroupOperator;
            if (!ReferenceEquals(g, null) && g.OperatorType == GroupOperatorType.And) parts.AddRange(g.Operands);
            else if (!ReferenceEquals(criteria, null)) parts.Add(criteria);
            var conds = new List<string>();
            foreach (var b in parts.OfType<BinaryOperator>().Where(b => b.OperatorType == BinaryOperatorType.Equal))
            {
                var prop = b.LeftOperand as OperandProperty;
                var val = b.RightOperand as OperandValue;
                if (ReferenceEquals(prop, null) || ReferenceEquals(val, null) || val.Value == null) continue;
                var m = ci.FindMember(prop.PropertyName);
                var path = prop.PropertyName.Split('.');
                if (m == null && path.Length == 2)
                {
                    var r = ci.FindMember(path[0]);
                    if (r != null && r.ReferenceType != null && r.ReferenceType.KeyProperty != null && r.ReferenceType.KeyProperty.Name == path[1]) m = r;
                }
                if (m == null || !m.IsPersistent) continue;
                var st = m.StorageType;
                if (!(st == typeof(int) || st == typeof(Guid) || st == typeof(long) || st == typeof(short) || st.IsEnum)) continue;
                object v;
                try { v = ConvertTo(val.Value is PersistentBase ? ((PersistentBase)val.Value).ClassInfo.GetId(val.Value) : val.Value, st); }
                catch (Exception) { continue; }
                conds.Add("[" + m.MappingField + "] = @p" + parameters.Count);
                parameters.Add(v);
            }
            return conds.Count == 0 ? string.Empty : " WHERE " + string.Join(" AND ", conds);
        }

        public ICollection GetObjects(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int topSelectedRecords, bool selectDeleted, bool force)
        {
            var parameters = new List<object>();
            var objs = LoadRows(classInfo, PreFilter(classInfo, criteria, parameters), parameters, force).Where(o => selectDeleted || !o.IsDeleted);
            var ev = new ExpressionEvaluator(this);
            if (!ReferenceEquals(criteria, null)) objs = objs.Where(o => ev.Fit(o, criteria));
            var list = ev.Sort(objs.Cast<object>(), sorting);
            if (topSelectedRecords > 0) list = list.Take(topSelectedRecords).ToList();
            return list.ToList();
        }

        public ICollection GetObjects(XPClassInfo classInfo, CriteriaOperator criteria, SortingCollection sorting, int topSelectedRecords, bool selectDeleted)
        {
            return GetObjects(classInfo, criteria, sorting, topSelectedRecords, selectDeleted, false);
        }

        public ICollection GetObjects(Type type, CriteriaOperator criteria, SortingCollection sorting, int topSelectedRecords, bool selectDeleted, bool force)
        {
            return GetObjects(XPClassInfo.Get(type), criteria, sorting, topSelectedRecords, selectDeleted, force);
        }

        public ICollection GetObjects(XPClassInfo classInfo, CriteriaOperator criteria)
        {
            return GetObjects(classInfo, criteria, null, 0, false, false);
        }

        public ICollection<T> GetObjects<T>(CriteriaOperator criteria) { return GetObjects(XPClassInfo.Get(typeof(T)), criteria).Cast<T>().ToList(); }

        public XPClassInfo GetClassInfo(Type type) { return XPClassInfo.Get(type); }
        public XPClassInfo GetClassInfo(object obj) { return XPClassInfo.Get(obj.GetType()); }
        public XPClassInfo GetClassInfo<T>() { return XPClassInfo.Get(typeof(T)); }

        public object GetObjectByKey(XPClassInfo classInfo, object id, bool alwaysGetFromDb)
        {
            id = NormalizeKey(classInfo, id);
            if (id == null) return null;
            PersistentBase obj;
            if (!alwaysGetFromDb && identityMap.TryGetValue(MapKey(classInfo, id), out obj)) return obj.IsDeleted ? null : obj;
            var found = LoadRows(classInfo, " WHERE [" + classInfo.KeyProperty.MappingField + "] = @p0", new object[] { id }, alwaysGetFromDb);
            return found.FirstOrDefault();
        }

        public object GetObjectByKey(XPClassInfo classInfo, object id) { return GetObjectByKey(classInfo, id, false); }
        public object GetObjectByKey(Type type, object id) { return GetObjectByKey(XPClassInfo.Get(type), id, false); }
        public object GetObjectByKey(Type type, object id, bool alwaysGetFromDb) { return GetObjectByKey(XPClassInfo.Get(type), id, alwaysGetFromDb); }
        public T GetObjectByKey<T>(object id) { return (T)GetObjectByKey(XPClassInfo.Get(typeof(T)), id, false); }
        public T GetObjectByKey<T>(object id, bool alwaysGetFromDb) { return (T)GetObjectByKey(XPClassInfo.Get(typeof(T)), id, alwaysGetFromDb); }

        public object GetKeyValue(object theObject) { return theObject == null ? null : XPClassInfo.Get(theObject.GetType()).GetId(theObject); }

        public object FindObject(XPClassInfo classInfo, CriteriaOperator criteria, bool selectDeleted)
        {
            return GetObjects(classInfo, criteria, null, 1, selectDeleted, false).Cast<object>().FirstOrDefault();
        }

        public object FindObject(XPClassInfo classInfo, CriteriaOperator criteria) { return FindObject(classInfo, criteria, false); }
        public object FindObject(Type type, CriteriaOperator criteria) { return FindObject(XPClassInfo.Get(type), criteria, false); }
        public object FindObject(Type type, CriteriaOperator criteria, bool selectDeleted) { return FindObject(XPClassInfo.Get(type), criteria, selectDeleted); }
        public T FindObject<T>(CriteriaOperator criteria) { return (T)FindObject(XPClassInfo.Get(typeof(T)), criteria, false); }
        public T FindObject<T>(CriteriaOperator criteria, bool selectDeleted) { return (T)FindObject(XPClassInfo.Get(typeof(T)), criteria, selectDeleted); }


        public object Evaluate(XPClassInfo classInfo, CriteriaOperator expression, CriteriaOperator criteria)
        {
            var objs = GetObjects(classInfo, criteria).Cast<object>().ToList();
            return new ExpressionEvaluator(this).EvaluateOver(objs, expression);
        }

        public object Evaluate(Type type, CriteriaOperator expression, CriteriaOperator criteria) { return Evaluate(XPClassInfo.Get(type), expression, criteria); }
        public object Evaluate<T>(CriteriaOperator expression, CriteriaOperator criteria) { return Evaluate(XPClassInfo.Get(typeof(T)), expression, criteria); }

        public ICollection<T> GetObjectsFromQuery<T>(string sql) { return GetObjectsFromResult<T>(sql, null, CommandType.Text); }

        public ICollection<T> GetObjectsFromSproc<T>(string sprocName, params OperandValue[] parameters)
        {
            var names = Enumerable.Range(0, parameters == null ? 0 : parameters.Length).Select(i => "@p" + i);
            return GetObjectsFromResult<T>("EXEC " + sprocName + " " + string.Join(", ", names), parameters == null ? null : parameters.Cast<object>().ToList(), CommandType.Text);
        }

        ICollection<T> GetObjectsFromResult<T>(string sql, IList<object> parameters, CommandType type)
        {
            var ci = XPClassInfo.Get(typeof(T));
            string[] columns;
            var rows = Store.Select(sql, parameters, out columns, type);
            var result = new List<T>();
            var members = ci.Members.Where(m => !m.IsAssociationList && !m.IsAliased).ToList();
            foreach (var row in rows)
            {
                if (ci.IsPersistent && ci.KeyProperty != null) { result.Add((T)(object)Materialize(ci, columns, row, false)); continue; }
                object obj;
                if (typeof(PersistentBase).IsAssignableFrom(typeof(T))) { constructingForLoad = true; try { obj = Construct(typeof(T), this); } finally { constructingForLoad = false; } }
                else obj = Activator.CreateInstance(typeof(T), true);
                var pb = obj as PersistentBase;
                if (pb != null) pb.BeginLoad();
                for (int i = 0; i < columns.Length; i++)
                {
                    var m = members.FirstOrDefault(x => string.Equals(x.MappingField, columns[i], StringComparison.OrdinalIgnoreCase))
                            ?? (columns.Length == members.Count ? members[i] : null);
                    if (m != null && !m.IsReadOnly) m.SetValue(obj, FromStorage(m, row[i]));
                }
                if (pb != null) pb.EndLoad();
                result.Add((T)obj);
            }
            return result;
        }

        // ---------- direct SQL ----------

        public object ExecuteScalar(string sql) { return Store.ExecuteScalar(sql); }
        public object ExecuteScalar(string sql, QueryParameterCollection parameters) { return Store.ExecuteScalar(sql, parameters == null ? null : parameters.Cast<object>().ToList()); }
        public int ExecuteNonQuery(string sql) { return Store.ExecuteNonQuery(sql); }
        public int ExecuteNonQuery(string sql, QueryParameterCollection parameters) { return Store.ExecuteNonQuery(sql, parameters == null ? null : parameters.Cast<object>().ToList()); }
        public SelectedData ExecuteQuery(string sql) { return Store.SelectData(sql, null); }
        public SelectedData ExecuteQuery(string sql, QueryParameterCollection parameters) { return Store.SelectData(sql, parameters == null ? null : parameters.Cast<object>().ToList()); }

        // ---------- saving and deleting ----------

        readonly List<WeakReference> loadedCollections = new List<WeakReference>();

        internal void RegisterCollection(XPBaseCollection collection)
        {
            loadedCollections.RemoveAll(w => !w.IsAlive);
            if (!loadedCollections.Any(w => ReferenceEquals(w.Target, collection))) loadedCollections.Add(new WeakReference(collection));
        }

        /// <summary>Takes a deleted or dropped object out of the loaded collections of this session.</summary>
        void RemoveFromCollections(PersistentBase obj)
        {
            foreach (var w in loadedCollections.ToList())
            {
                var c = w.Target as XPBaseCollection;
                if (c != null) c.BaseRemoveFromList(obj);
            }
        }

        /// <summary>Tells the loaded collections that hold the object that it changed (grids redraw its row).</summary>
        internal void NotifyItemChanged(PersistentBase obj)
        {
            foreach (var w in loadedCollections.ToList())
            {
                var c = w.Target as XPBaseCollection;
                if (c != null) c.BaseItemChanged(obj);
            }
        }

        internal IEnumerable<object> PendingObjects(XPClassInfo ci)
        {
            return newObjects.Where(o => ci.ClassType.IsInstanceOfType(o) && !o.IsDeleted).Cast<object>().ToList();
        }

        public bool IsNewObject(object theObject) { var pb = theObject as PersistentBase; return pb != null && newObjects.Contains(pb); }
        public bool IsObjectToDelete(object theObject) { var pb = theObject as PersistentBase; return pb != null && toDelete.Contains(pb); }
        public ICollection GetObjectsToSave() { return toSave.Where(o => !o.IsDeleted).ToList(); }

        public void Save(object theObject)
        {
            var obj = (PersistentBase)theObject;
            if (!toSave.Contains(obj)) toSave.Add(obj);
            if (!IsInTransaction) Flush();
        }

        public void Save(ICollection objects) { foreach (var o in objects) Save(o); }

        public void Delete(object theObject)
        {
            var obj = (PersistentBase)theObject;
            if (obj.IsDeleted) return;
            obj.DoDeleting();
            foreach (var m in obj.ClassInfo.CollectionProperties.Where(m => m.IsAggregated))
            {
                var children = m.GetValue(obj) as IEnumerable;
                if (children != null) foreach (var c in children.Cast<object>().ToList()) Delete(c);
            }
            obj.IsDeleted = true;
            RemoveFromCollections(obj);
            toSave.Remove(obj);
            if (newObjects.Contains(obj)) newObjects.Remove(obj);
            else if (!toDelete.Contains(obj)) toDelete.Add(obj);
            obj.DoDeleted();
            if (!IsInTransaction) Flush();
        }

        public void Delete(ICollection objects) { foreach (var o in objects.Cast<object>().ToList()) Delete(o); }

        public void Reload(object theObject)
        {
            var obj = (PersistentBase)theObject;
            if (newObjects.Contains(obj)) return;
            var ci = obj.ClassInfo;
            LoadRows(ci, " WHERE [" + ci.KeyProperty.MappingField + "] = @p0", new[] { ToStorage(ci.KeyProperty, ci.GetId(obj)) }, true);
            toSave.Remove(obj);
        }



        /// <summary>Writes the changes the session holds.</summary>
        public void CommitTransaction() { Flush(); }

        public void RollbackTransaction() { DropChanges(); }

        /// <summary>Forgets unsaved changes: changed objects are read again from the database, new ones are dropped.</summary>
        public void DropChanges()
        {
            var changed = toSave.Concat(toDelete).Distinct().ToList();
            toSave.Clear();
            toDelete.Clear();
            foreach (var o in changed)
            {
                o.IsDeleted = false;
                if (newObjects.Contains(o)) { o.IsDeleted = true; RemoveFromCollections(o); continue; }
                Reload(o);
            }
            newObjects.Clear();
        }

        /// <summary>Forgets the loaded objects, so that the next reads build them afresh from the database.</summary>
        public void DropIdentityMap() { identityMap.Clear(); }

        public void ReloadChangedObjects()
        {
            foreach (var o in toSave.Where(o => !newObjects.Contains(o)).ToList()) Reload(o);
        }


        /// <summary>Writes the objects to save and deletes the objects to delete, in one database transaction.</summary>
        protected void Flush()
        {
            var store = Store;
            // New objects that the saved objects refer to are saved with them.
            for (int i = 0; i < toSave.Count; i++)
                foreach (var m in toSave[i].ClassInfo.PersistentProperties.Where(m => m.ReferenceType != null))
                {
                    var referred = m.GetValue(toSave[i]) as PersistentBase;
                    if (referred != null && !referred.IsDeleted && newObjects.Contains(referred) && !toSave.Contains(referred)) toSave.Add(referred);
                }
            var done = new HashSet<PersistentBase>();
            while (true)
            {
                var batch = toSave.Where(o => !done.Contains(o) && !o.IsDeleted).ToList();
                if (batch.Count == 0) break;
                foreach (var o in batch) { o.DoSaving(); done.Add(o); }
            }
            var saving = toSave.Where(o => !o.IsDeleted && o.ClassInfo.IsPersistent).ToList();
            var deleting = toDelete.ToList();
            foreach (var ci in saving.Concat(deleting).Select(o => o.ClassInfo).Distinct()) store.EnsureTable(ci);
            var inserted = new List<PersistentBase>();
            using (var w = store.BeginWrite())
            {
                AssignKeys(w, saving.Where(o => newObjects.Contains(o)));
                foreach (var o in saving)
                {
                    var ci = o.ClassInfo;
                    var k = ci.KeyProperty;
                    var members = ci.PersistentProperties.Where(m => !m.IsKey).ToList();
                    if (newObjects.Contains(o))
                    {
                        var all = new[] { k }.Concat(members).ToList();
                        w.ExecuteNonQuery("INSERT INTO [" + ci.TableName + "] (" + string.Join(", ", all.Select(m => "[" + m.MappingField + "]"))
                            + ") VALUES (" + string.Join(", ", all.Select((m, i) => "@p" + i)) + ")", all.Select(m => ToStorage(m, m.GetValue(o))).ToList());
                        inserted.Add(o);
                        continue;
                    }
                    if (TrackPropertiesModifications || XpoDefault.TrackPropertiesModifications)
                        members = members.Where(m => o.modifiedMembers.Contains(m.Name)).ToList();
                    if (members.Count == 0) continue;
                    var values = members.Select(m => ToStorage(m, m.GetValue(o))).ToList();
                    values.Add(ToStorage(k, k.GetValue(o)));
                    w.ExecuteNonQuery("UPDATE [" + ci.TableName + "] SET " + string.Join(", ", members.Select((m, i) => "[" + m.MappingField + "] = @p" + i))
                        + " WHERE [" + k.MappingField + "] = @p" + members.Count, values);
                }
                foreach (var o in deleting)
                {
                    var ci = o.ClassInfo;
                    w.ExecuteNonQuery("DELETE FROM [" + ci.TableName + "] WHERE [" + ci.KeyProperty.MappingField + "] = @p0", new[] { ToStorage(ci.KeyProperty, ci.GetId(o)) });
                }
                w.Commit();
            }
            foreach (var o in inserted)
            {
                newObjects.Remove(o);
                identityMap[MapKey(o.ClassInfo, NormalizeKey(o.ClassInfo, o.ClassInfo.GetId(o)))] = o;
            }
            foreach (var o in deleting) identityMap.Remove(MapKey(o.ClassInfo, NormalizeKey(o.ClassInfo, o.ClassInfo.GetId(o))));
            foreach (var o in saving) o.ClearModified();
            toSave.Clear();
            toDelete.Clear();
            foreach (var o in saving) o.DoSaved();
        }

        /// <summary>Gives new objects their generated keys: a new Guid, or the table's highest integer key plus one.</summary>
        void AssignKeys(DataStore.Writer w, IEnumerable<PersistentBase> objects)
        {
            var nextIds = new Dictionary<Type, long>();
            foreach (var o in objects)
            {
                var ci = o.ClassInfo;
                var k = ci.KeyProperty;
                if (k == null) throw new InvalidOperationException(ci.FullName + " has no key property");
                if (!k.IsAutoGenerate) continue;
                var id = k.GetValue(o);
                if (k.StorageType == typeof(Guid))
                {
                    if (id == null || (Guid)id == Guid.Empty) k.SetValue(o, Guid.NewGuid());
                }
                else if ((k.StorageType == typeof(int) || k.StorageType == typeof(long)) && Convert.ToInt64(id) <= 0)
                {
                    long next;
                    if (!nextIds.TryGetValue(ci.ClassType, out next))
                    {
                        var max = w.ExecuteScalar("SELECT MAX([" + k.MappingField + "]) FROM [" + ci.TableName + "]", null);
                        next = max == null ? 1 : Convert.ToInt64(max) + 1;
                    }
                    nextIds[ci.ClassType] = next + 1;
                    k.SetValue(o, ConvertTo(next, k.MemberType));
                }
            }
        }

        protected override void Dispose(bool disposing) { base.Dispose(disposing); }
    }

    public class UnitOfWork : Session
    {
        public UnitOfWork() { }
        public UnitOfWork(IDataLayer layer, params IDisposable[] disposeOnDisconnect) : base(layer, disposeOnDisconnect) { }
        public UnitOfWork(IContainer container) : base(container) { }

        protected override bool IsInTransaction { get { return true; } }

        public void CommitChanges() { Flush(); }
    }
}

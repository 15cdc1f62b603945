// Stand-in for DevExpress.XtraScheduler.SchedulerStorage / SchedulerDataStorage with their appointment and resource
// storages: appointments are read from and written to the program's data source through the mappings, and the
// storage events the program handles are raised. Written from the program's calls.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    /// <summary>Mapping members by name; a change makes the storage read its data source again.</summary>
    public abstract partial class MappingInfoBase
    {
        readonly System.Collections.Generic.Dictionary<string, string> members = new System.Collections.Generic.Dictionary<string, string>();
        internal Action Changed;
        protected string Get(string key) { string v; return members.TryGetValue(key, out v) ? v : null; }
        protected void Set(string key, string value)
        {
            if (Get(key) == value) return;
            members[key] = value;
            if (Changed != null) Changed();
        }
    }

    public partial class AppointmentMappingInfo : MappingInfoBase
    {
        public string AllDay { get { return Get("AllDay"); } set { Set("AllDay", value); } }
        public string AppointmentId { get { return Get("AppointmentId"); } set { Set("AppointmentId", value); } }
        public string Description { get { return Get("Description"); } set { Set("Description", value); } }
        public string End { get { return Get("End"); } set { Set("End", value); } }
        public string Label { get { return Get("Label"); } set { Set("Label", value); } }
        public string Location { get { return Get("Location"); } set { Set("Location", value); } }
        public string RecurrenceInfo { get { return Get("RecurrenceInfo"); } set { Set("RecurrenceInfo", value); } }
        public string ReminderInfo { get { return Get("ReminderInfo"); } set { Set("ReminderInfo", value); } }
        public string ResourceId { get { return Get("ResourceId"); } set { Set("ResourceId", value); } }
        public string Start { get { return Get("Start"); } set { Set("Start", value); } }
        public string Status { get { return Get("Status"); } set { Set("Status", value); } }
        public string Subject { get { return Get("Subject"); } set { Set("Subject", value); } }
        public string Type { get { return Get("Type"); } set { Set("Type", value); } }
    }

    public partial class ResourceMappingInfo : MappingInfoBase
    {
        public string Id { get { return Get("Id"); } set { Set("Id", value); } }
        public string Caption { get { return Get("Caption"); } set { Set("Caption", value); } }
        public string Color { get { return Get("Color"); } set { Set("Color", value); } }
        public string Image { get { return Get("Image"); } set { Set("Image", value); } }
        public string ParentId { get { return Get("ParentId"); } set { Set("ParentId", value); } }
    }

    public partial class CustomFieldMapping
    {
        public CustomFieldMapping() { }
        public CustomFieldMapping(string name, string member) : this(name, member, FieldValueType.None) { }
        public CustomFieldMapping(string name, string member, FieldValueType valueType) { Name = name; Member = member; ValueType = valueType; }
        public string Name { get; set; }
        public string Member { get; set; }
        public FieldValueType ValueType { get; set; }
    }

    public partial class AppointmentCustomFieldMapping : CustomFieldMapping
    {
        public AppointmentCustomFieldMapping() { }
        public AppointmentCustomFieldMapping(string name, string member) : base(name, member) { }
        public AppointmentCustomFieldMapping(string name, string member, FieldValueType valueType) : base(name, member, valueType) { }
    }

    public partial class ResourceCustomFieldMapping : CustomFieldMapping
    {
        public ResourceCustomFieldMapping() { }
        public ResourceCustomFieldMapping(string name, string member) : base(name, member) { }
    }

    public partial class AppointmentCustomFieldMappingCollection : List<AppointmentCustomFieldMapping>
    {
        internal Action Changed;
        /// <summary>Adds a mapping; the storage reads its data source again.</summary>
        public new void Add(AppointmentCustomFieldMapping mapping) { base.Add(mapping); if (Changed != null) Changed(); }
        public AppointmentCustomFieldMapping this[string name] { get { return this.FirstOrDefault(m => m.Name == name); } }
    }

    public partial class ResourceCustomFieldMappingCollection : List<ResourceCustomFieldMapping>
    {
        internal Action Changed;
        public new void Add(ResourceCustomFieldMapping mapping) { base.Add(mapping); if (Changed != null) Changed(); }
    }

    /// <summary>Reads and writes a row's members by name (nested "A.B"; a trailing "!" means the object itself).</summary>
    static class RowAccess
    {
        static string Clean(string member) { return member == null ? null : member.TrimEnd('!'); }

        public static bool Has(object row, string member)
        {
            if (row == null || string.IsNullOrEmpty(member)) return false;
            return Find(row, Clean(member), out row) != null;
        }

        static PropertyDescriptor Find(object row, string path, out object owner)
        {
            owner = row;
            var parts = path.Split('.');
            for (int i = 0; i < parts.Length; i++)
            {
                if (owner == null) return null;
                var pd = TypeDescriptor.GetProperties(owner).Find(parts[i], true);
                if (pd == null) return null;
                if (i == parts.Length - 1) return pd;
                owner = pd.GetValue(owner);
            }
            return null;
        }

        public static object Read(object row, string member)
        {
            if (row == null || string.IsNullOrEmpty(member)) return null;
            object owner;
            var pd = Find(row, Clean(member), out owner);
            if (pd == null) return null;
            var v = pd.GetValue(owner);
            return v is DBNull ? null : v;
        }

        public static void Write(object row, string member, object value)
        {
            if (row == null || string.IsNullOrEmpty(member)) return;
            object owner;
            var pd = Find(row, Clean(member), out owner);
            if (pd == null || pd.IsReadOnly) return;
            var cur = pd.GetValue(owner);
            var v = ConvertTo(value, pd.PropertyType);
            if (Equals(cur, v)) return;
            pd.SetValue(owner, v);
        }

        public static object ConvertTo(object value, Type type)
        {
            var t = Nullable.GetUnderlyingType(type) ?? type;
            if (value == null || value is DBNull || value is EmptyResourceId)
                return t.IsValueType && Nullable.GetUnderlyingType(type) == null ? Activator.CreateInstance(t) : null;
            if (t.IsInstanceOfType(value)) return value;
            if (value is RecurrenceInfo && t == typeof(string)) return ((RecurrenceInfo)value).ToXml();
            if (t.IsEnum) return Enum.ToObject(t, Convert.ToInt64(value));
            if (value is Enum) value = Convert.ToInt64(value);
            if (t == typeof(Guid)) return value is Guid ? value : new Guid(value.ToString());
            if (value is IConvertible) return Convert.ChangeType(value, t, System.Globalization.CultureInfo.InvariantCulture);
            return value;
        }
    }

    public partial class AppointmentStorage : IEnumerable<Appointment>
    {
        readonly SchedulerStorage owner;
        object dataSource;
        string dataMember;
        IList list;
        internal bool suppressListChanged;
        readonly Dictionary<object, Appointment> byRow = new Dictionary<object, Appointment>();
        readonly AppointmentCollection items = new AppointmentCollection();
        int nextId = 1;

        internal AppointmentStorage(SchedulerStorage owner)
        {
            this.owner = owner;
            Mappings = new AppointmentMappingInfo { Changed = MappingsChanged };
            CustomFieldMappings = new AppointmentCustomFieldMappingCollection { Changed = MappingsChanged };
            Labels = AppointmentLabelCollection.CreateDefault();
            Statuses = AppointmentStatusCollection.CreateDefault();
        }

        public SchedulerStorage Storage { get { return owner; } }
        public AppointmentMappingInfo Mappings { get; private set; }
        public AppointmentCustomFieldMappingCollection CustomFieldMappings { get; private set; }
        public AppointmentLabelCollection Labels { get; private set; }
        public AppointmentStatusCollection Statuses { get; private set; }
        public AppointmentCollection Items { get { return items; } }
        public int Count { get { return items.Count; } }
        public Appointment this[int index] { get { return items[index]; } }
        /// <summary>
        /// In this stub the filter string is only stored: GetAppointments leaves out only the
        /// appointments that FilterAppointment cancels. DevExpress also applies this criteria to
        /// the appointments.
        /// </summary>
        public string Filter { get; set; }

        public object DataSource
        {
            get { return dataSource; }
            set { dataSource = value; Bind(); }
        }
        public string DataMember
        {
            get { return dataMember; }
            set { dataMember = value; if (dataSource != null) Bind(); }
        }

        void Bind()
        {
            var old = list as IBindingList;
            if (old != null) old.ListChanged -= OnListChanged;
            list = dataSource == null ? null : ListBindingHelper.GetList(dataSource, dataMember) as IList;
            var bl = list as IBindingList;
            if (bl != null) bl.ListChanged += OnListChanged;
            owner.ReloadWhenReady(Reload);
        }

        void MappingsChanged() { if (list != null) owner.ReloadWhenReady(Reload); }

        void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (suppressListChanged) return;
            if (e.ListChangedType == ListChangedType.ItemChanged) return;
            Reload();
        }

        /// <summary>Rebuilds the appointments from the data source, keeping the objects of rows already known.</summary>
        internal void Reload()
        {
            var old = new Dictionary<object, Appointment>(byRow);
            byRow.Clear();
            items.Clear();
            if (list != null)
            {
                var rows = new List<object>();
                foreach (var r in list) if (r != null) rows.Add(r);
                var exceptions = new List<KeyValuePair<Appointment, int>>();
                foreach (var row in rows)
                {
                    Appointment apt;
                    if (!old.TryGetValue(row, out apt)) apt = new Appointment(AppointmentType.Normal);
                    int index = ReadRow(apt, row);
                    apt.row = row;
                    apt.storage = this;
                    apt.IsDisposed = false;
                    byRow[row] = apt;
                    if (apt.IsException) exceptions.Add(new KeyValuePair<Appointment, int>(apt, index));
                    else items.Add(apt);
                }
                foreach (var kv in exceptions)
                {
                    var ex = kv.Key;
                    var pat = items.FirstOrDefault(a => a.Type == AppointmentType.Pattern && a.RecurrenceInfo != null && ex.exceptionSeriesId == a.RecurrenceInfo.Id);
                    ex.pattern = pat;
                    ex.recurrenceIndex = kv.Value;
                    if (pat == null) items.Add(ex);
                }
            }
            foreach (var kv in old) if (!byRow.ContainsKey(kv.Key)) { kv.Value.IsDisposed = true; kv.Value.storage = null; }
            owner.OnDataChanged();
        }

        /// <summary>Puts an appointment's values back as its row holds them (after a cancelled change).</summary>
        internal void Reload(Appointment apt)
        {
            if (apt.row != null) ReadRow(apt, apt.row);
            owner.OnDataChanged();
        }


        int ReadRow(Appointment apt, object row)
        {
            var m = Mappings;
            var typeValue = RowAccess.Read(row, m.Type);
            var type = typeValue == null ? AppointmentType.Normal : (AppointmentType)Convert.ToInt32(typeValue);
            apt.Type = type;
            var s = RowAccess.Read(row, m.Start);
            var e = RowAccess.Read(row, m.End);
            var start = s == null ? DateTime.Today : Convert.ToDateTime(s);
            var end = e == null ? start : Convert.ToDateTime(e);
            apt.AssignTimes(start, end < start ? TimeSpan.Zero : end - start);
            var cf = apt.CustomFields;
            var silent = cf.Changed;
            cf.Changed = null;
            apt.updateCount++;
            try
            {
                apt.Subject = Convert.ToString(RowAccess.Read(row, m.Subject));
                apt.Description = Convert.ToString(RowAccess.Read(row, m.Description));
                apt.Location = Convert.ToString(RowAccess.Read(row, m.Location));
                apt.AllDay = Convert.ToBoolean(RowAccess.Read(row, m.AllDay) ?? false);
                apt.LabelKey = RowAccess.Read(row, m.Label) ?? 0;
                apt.StatusKey = RowAccess.Read(row, m.Status) ?? 0;
                apt.ResourceId = RowAccess.Read(row, m.ResourceId) ?? EmptyResourceId.Id;
                apt.Id = string.IsNullOrEmpty(m.AppointmentId) ? (apt.Id ?? nextId++) : RowAccess.Read(row, m.AppointmentId);
                foreach (var cm in CustomFieldMappings) cf.SetSilently(cm.Name, RowAccess.Read(row, cm.Member));
                apt.Reminders.FromXml(Convert.ToString(RowAccess.Read(row, m.ReminderInfo)));
            }
            finally { apt.updateCount--; apt.dirty = false; cf.Changed = silent; }
            int index = -1;
            var rx = Convert.ToString(RowAccess.Read(row, m.RecurrenceInfo));
            if (type == AppointmentType.Pattern)
            {
                var info = apt.RecurrenceInfo ?? new RecurrenceInfo(start);
                info.FromXml(rx, out index);
                apt.SetRecurrenceInfo(info);
            }
            else if (type == AppointmentType.ChangedOccurrence || type == AppointmentType.DeletedOccurrence)
            {
                var info = new RecurrenceInfo(start);
                info.FromXml(rx, out index);
                apt.exceptionSeriesId = info.Id;
            }
            return index;
        }

        void WriteRow(Appointment apt, object row)
        {
            var m = Mappings;
            suppressListChanged = true;
            try
            {
                RowAccess.Write(row, m.Type, (int)apt.Type);
                RowAccess.Write(row, m.Start, apt.Start);
                RowAccess.Write(row, m.End, apt.End);
                RowAccess.Write(row, m.Subject, apt.Subject);
                RowAccess.Write(row, m.Description, apt.Description);
                RowAccess.Write(row, m.Location, apt.Location);
                RowAccess.Write(row, m.AllDay, apt.AllDay);
                RowAccess.Write(row, m.Label, apt.LabelKey);
                RowAccess.Write(row, m.Status, apt.StatusKey);
                RowAccess.Write(row, m.ResourceId, apt.ResourceId);
                RowAccess.Write(row, m.ReminderInfo, ReminderCollection.ToXml(apt.Reminders));
                if (apt.Type == AppointmentType.Pattern && apt.RecurrenceInfo != null)
                    RowAccess.Write(row, m.RecurrenceInfo, apt.RecurrenceInfo.ToXml());
                else if (apt.IsException && apt.pattern != null)
                    RowAccess.Write(row, m.RecurrenceInfo, apt.pattern.RecurrenceInfo.ToXml(apt.recurrenceIndex));
                foreach (var cm in CustomFieldMappings) RowAccess.Write(row, cm.Member, apt.CustomFields[cm.Name]);
            }
            finally { suppressListChanged = false; }
        }

        object NewRow()
        {
            if (list == null) return null;
            var bl = list as IBindingList;
            suppressListChanged = true;
            try
            {
                if (bl != null && bl.AllowNew)
                {
                    var r = bl.AddNew();
                    var cancel = bl as ICancelAddNew;
                    if (cancel != null) cancel.EndNew(bl.IndexOf(r));
                    return r;
                }
                var itemType = ListBindingHelper.GetListItemType(list);
                object row = null;
                var sessionProp = list.GetType().GetProperty("Session");
                var session = sessionProp == null ? null : sessionProp.GetValue(list, null);
                if (session != null && itemType.GetConstructor(new[] { session.GetType() }) != null)
                    row = Activator.CreateInstance(itemType, session);
                else if (itemType.GetConstructor(Type.EmptyTypes) != null)
                    row = Activator.CreateInstance(itemType);
                if (row == null) throw new InvalidOperationException("The appointments' data source cannot create a row of type " + itemType.Name);
                list.Add(row);
                return row;
            }
            finally { suppressListChanged = false; }
        }

        public bool IsNewAppointment(Appointment apt)
        {
            if (apt == null) return false;
            var a = apt.Type == AppointmentType.Occurrence && apt.pattern != null ? apt.pattern : apt;
            return a.storage != this;
        }


        /// <summary>Adds an appointment: AppointmentInserting may refuse it; the row is created in the data source; AppointmentsInserted follows.</summary>
        public int Add(Appointment apt)
        {
            if (apt == null || apt.storage == this) return items.IndexOf(apt);
            if (!owner.RaiseCancel(owner.appointmentInserting, apt)) return -1;
            Attach(apt);
            owner.RaiseObjects(owner.appointmentsInserted, apt);
            return items.IndexOf(apt);
        }
        public void AddRange(IEnumerable<Appointment> apts) { foreach (var a in apts.ToList()) Add(a); }

        void Attach(Appointment apt)
        {
            var row = NewRow();
            apt.storage = this;
            apt.IsDisposed = false;
            if (apt.Id == null) apt.Id = nextId++;
            if (row != null) { apt.row = row; byRow[row] = apt; WriteRow(apt, row); }
            if (!apt.IsException || apt.pattern == null) items.Add(apt);
            owner.OnDataChanged();
        }

        /// <summary>Removes an appointment: AppointmentDeleting may refuse it; the row leaves the data source; AppointmentsDeleted follows.</summary>
        public void Remove(Appointment apt)
        {
            if (apt == null || apt.storage != this) return;
            if (!owner.RaiseCancel(owner.appointmentDeleting, apt)) return;
            Detach(apt);
            if (apt.Type == AppointmentType.Pattern)
                foreach (var ex in ExceptionsOf(apt).ToList()) Detach(ex);
            owner.RaiseObjects(owner.appointmentsDeleted, apt);
        }

        void Detach(Appointment apt)
        {
            if (apt.row != null && list != null)
            {
                suppressListChanged = true;
                try { list.Remove(apt.row); } finally { suppressListChanged = false; }
                byRow.Remove(apt.row);
            }
            items.Remove(apt);
            apt.storage = null;
            apt.IsDisposed = true;
            owner.OnDataChanged();
        }

        public void Clear() { foreach (var a in items.ToList()) Remove(a); }

        internal IEnumerable<Appointment> ExceptionsOf(Appointment pattern)
        {
            return byRow.Values.Where(a => a.IsException && a.pattern == pattern);
        }

        /// <summary>A change made to an appointment in the storage: AppointmentChanging may refuse it (the row's values come back), else the row is written and AppointmentsChanged raised.</summary>
        internal void OnAppointmentChanged(Appointment apt)
        {
            if (!owner.RaiseCancel(owner.appointmentChanging, apt)) { Reload(apt); return; }
            if (apt.row != null) WriteRow(apt, apt.row);
            owner.OnDataChanged();
            owner.RaiseObjects(owner.appointmentsChanged, apt);
        }

        /// <summary>An occurrence was changed: it is stored as a changed occurrence of its series.</summary>
        internal void ChangeOccurrence(Appointment occurrence)
        {
            var pat = occurrence.pattern;
            var ex = ExceptionsOf(pat).FirstOrDefault(a => a.recurrenceIndex == occurrence.recurrenceIndex);
            if (ex != null) { ex.AssignTimes(occurrence.Start, occurrence.Duration); ex.CopyValuesFrom(occurrence); OnAppointmentChanged(ex); return; }
            occurrence.Type = AppointmentType.ChangedOccurrence;
            if (!owner.RaiseCancel(owner.appointmentInserting, occurrence)) { occurrence.Type = AppointmentType.Occurrence; return; }
            Attach(occurrence);
            owner.RaiseObjects(owner.appointmentsInserted, occurrence);
        }

        internal void DeleteOccurrence(Appointment occurrence)
        {
            if (!owner.RaiseCancel(owner.appointmentDeleting, occurrence)) return;
            var ex = ExceptionsOf(occurrence.pattern).FirstOrDefault(a => a.recurrenceIndex == occurrence.recurrenceIndex);
            if (ex != null) { ex.Type = AppointmentType.DeletedOccurrence; if (ex.row != null) WriteRow(ex, ex.row); }
            else { occurrence.Type = AppointmentType.DeletedOccurrence; Attach(occurrence); }
            owner.RaiseObjects(owner.appointmentsDeleted, occurrence);
        }

        /// <summary>Appointments (occurrences of series included, exceptions in place of their occurrences) that touch the interval.</summary>
        internal AppointmentBaseCollection InInterval(TimeInterval interval)
        {
            var result = new AppointmentBaseCollection();
            foreach (var a in items.ToList())
            {
                if (a.Type == AppointmentType.Pattern)
                {
                    var exceptions = ExceptionsOf(a).ToList();
                    foreach (var occ in OccurrenceCalculator.CreateInstance(a.RecurrenceInfo).CalcOccurrences(interval, a))
                    {
                        var ex = exceptions.FirstOrDefault(x => x.recurrenceIndex == occ.recurrenceIndex);
                        if (ex == null) result.Add(occ);
                    }
                    foreach (var ex in exceptions)
                        if (ex.Type == AppointmentType.ChangedOccurrence && Touches(ex, interval)) result.Add(ex);
                }
                else if (a.Type != AppointmentType.DeletedOccurrence && Touches(a, interval)) result.Add(a);
            }
            result.Sort((x, y) => x.Start.CompareTo(y.Start));
            return result;
        }

        static bool Touches(Appointment a, TimeInterval interval)
        {
            return new TimeInterval(a.Start, a.Duration).IntersectsWith(interval);
        }

        public IEnumerator<Appointment> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class Appointment
    {
        internal Guid exceptionSeriesId;
    }

    public partial class ResourceStorage : IEnumerable<Resource>
    {
        readonly SchedulerStorage owner;
        object dataSource;
        string dataMember;
        IList list;
        readonly ResourceCollection items = new ResourceCollection();

        internal ResourceStorage(SchedulerStorage owner)
        {
            this.owner = owner;
            Mappings = new ResourceMappingInfo { Changed = MappingsChanged };
            CustomFieldMappings = new ResourceCustomFieldMappingCollection { Changed = MappingsChanged };
        }

        public ResourceMappingInfo Mappings { get; private set; }
        public ResourceCustomFieldMappingCollection CustomFieldMappings { get; private set; }
        public ResourceCollection Items { get { return items; } }
        public int Count { get { return items.Count; } }
        public Resource this[int index] { get { return items[index]; } }
        public object DataSource { get { return dataSource; } set { dataSource = value; Bind(); } }
        public string DataMember { get { return dataMember; } set { dataMember = value; if (dataSource != null) Bind(); } }

        void Bind()
        {
            var old = list as IBindingList;
            if (old != null) old.ListChanged -= OnListChanged;
            list = dataSource == null ? null : ListBindingHelper.GetList(dataSource, dataMember) as IList;
            var bl = list as IBindingList;
            if (bl != null) bl.ListChanged += OnListChanged;
            owner.ReloadWhenReady(Reload);
        }
        void OnListChanged(object sender, ListChangedEventArgs e) { if (e.ListChangedType != ListChangedType.ItemChanged) Reload(); }
        void MappingsChanged() { if (list != null) owner.ReloadWhenReady(Reload); }

        internal void Reload()
        {
            if (list == null) { owner.OnDataChanged(); return; }
            items.Clear();
            foreach (var row in list)
            {
                if (row == null) continue;
                var r = new DevExpress.XtraScheduler.Internal.Implementations.ResourceInstance(RowAccess.Read(row, Mappings.Id) ?? EmptyResourceId.Id, Convert.ToString(RowAccess.Read(row, Mappings.Caption)));
                var c = RowAccess.Read(row, Mappings.Color);
                if (c is System.Drawing.Color) r.Color = (System.Drawing.Color)c;
                else if (c != null) { int argb; if (int.TryParse(c.ToString(), out argb)) r.Color = System.Drawing.Color.FromArgb(argb); }
                r.row = row;
                foreach (var cm in CustomFieldMappings) r.CustomFields.SetSilently(cm.Name, RowAccess.Read(row, cm.Member));
                items.Add(r);
            }
            owner.OnDataChanged();
        }

        public void Add(Resource resource) { items.Add(resource); owner.OnDataChanged(); }
        public void Clear() { items.Clear(); owner.OnDataChanged(); }
        public Resource GetResourceById(object id) { return items.GetResourceById(id); }

        public IEnumerator<Resource> GetEnumerator() { return items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public partial class SchedulerStorage : Component, ISupportInitialize, ISchedulerStorageBase
    {
        int updateCount;
        bool changedInUpdate;
        readonly Timer reminderTimer = new Timer();
        readonly HashSet<Reminder> alerted = new HashSet<Reminder>();

        public SchedulerStorage()
        {
            Appointments = new AppointmentStorage(this);
            Resources = new ResourceStorage(this);
            RemindersCheckInterval = 15000;
            reminderTimer.Tick += (s, e) => CheckReminders(DateTime.Now);
        }
        public SchedulerStorage(IContainer container) : this() { if (container != null) container.Add(this); }

        public AppointmentStorage Appointments { get; private set; }
        public ResourceStorage Resources { get; private set; }
        public bool EnableSmartFetch { get; set; }
        public bool SupportsRecurrence { get { return !string.IsNullOrEmpty(Appointments.Mappings.RecurrenceInfo) || Appointments.Mappings.Start == null; } }
        public DstBehaviorType ReminderDstBehaviorType { get; set; }
        public int RemindersCheckInterval { get { return reminderTimer.Interval; } set { reminderTimer.Interval = Math.Max(1, value); } }
        public bool EnableReminders
        {
            get { return reminderTimer.Enabled; }
            set { reminderTimer.Enabled = value; }
        }

        // events
        internal PersistentObjectsEventHandler appointmentsInserted, appointmentsChanged, appointmentsDeleted;
        internal PersistentObjectCancelEventHandler appointmentInserting, appointmentChanging, appointmentDeleting;
        public event PersistentObjectsEventHandler AppointmentsInserted { add { appointmentsInserted += value; } remove { appointmentsInserted -= value; } }
        public event PersistentObjectsEventHandler AppointmentsChanged { add { appointmentsChanged += value; } remove { appointmentsChanged -= value; } }
        public event PersistentObjectsEventHandler AppointmentsDeleted { add { appointmentsDeleted += value; } remove { appointmentsDeleted -= value; } }
        public event PersistentObjectCancelEventHandler AppointmentInserting { add { appointmentInserting += value; } remove { appointmentInserting -= value; } }
        public event PersistentObjectCancelEventHandler AppointmentChanging { add { appointmentChanging += value; } remove { appointmentChanging -= value; } }
        public event PersistentObjectCancelEventHandler AppointmentDeleting { add { appointmentDeleting += value; } remove { appointmentDeleting -= value; } }
        public event PersistentObjectCancelEventHandler FilterAppointment;
        public event PersistentObjectCancelEventHandler FilterResource;
        public event FetchAppointmentsEventHandler FetchAppointments;
        public event ReminderEventHandler ReminderAlert;
        internal event EventHandler DataChanged;

        internal bool RaiseCancel(PersistentObjectCancelEventHandler handler, object obj)
        {
            if (handler == null) return true;
            var e = new PersistentObjectCancelEventArgs(obj);
            handler(this, e);
            return !e.Cancel;
        }
        internal void RaiseObjects(PersistentObjectsEventHandler handler, params object[] objects)
        {
            if (handler != null) handler(this, new PersistentObjectsEventArgs(objects));
        }

        internal void OnDataChanged()
        {
            if (updateCount > 0) { changedInUpdate = true; return; }
            var h = DataChanged;
            if (h != null) h(this, EventArgs.Empty);
        }

        public void BeginUpdate() { updateCount++; }
        public void EndUpdate()
        {
            if (updateCount > 0 && --updateCount == 0 && changedInUpdate) { changedInUpdate = false; OnDataChanged(); }
        }
        int initCount;
        readonly List<Action> pendingReloads = new List<Action>();
        public void BeginInit() { initCount++; BeginUpdate(); }
        public void EndInit()
        {
            if (initCount > 0 && --initCount == 0)
            {
                var reloads = pendingReloads.Distinct().ToList();
                pendingReloads.Clear();
                foreach (var r in reloads) r();
            }
            EndUpdate();
        }
        /// <summary>Reads a data source again now, or at EndInit while the designer code runs.</summary>
        internal void ReloadWhenReady(Action reload)
        {
            if (initCount > 0) { if (!pendingReloads.Contains(reload)) pendingReloads.Add(reload); return; }
            reload();
        }

        public void RefreshData() { Appointments.Reload(); Resources.Reload(); }

        /// <summary>Asks the program to load the appointments of an interval (FetchAppointments).</summary>
        internal void RaiseFetch(TimeInterval interval)
        {
            var h = FetchAppointments;
            if (h != null) h(this, new FetchAppointmentsEventArgs(interval));
        }

        internal bool IsFilteredOut(object obj, PersistentObjectCancelEventHandler filter)
        {
            if (filter == null) return false;
            var e = new PersistentObjectCancelEventArgs(obj);
            filter(this, e);
            return e.Cancel;
        }
        internal bool IsAppointmentFilteredOut(Appointment a) { return IsFilteredOut(a, FilterAppointment); }
        internal bool IsResourceFilteredOut(Resource r) { return IsFilteredOut(r, FilterResource); }

        public Appointment CreateAppointment(AppointmentType type) { return new Appointment(type); }
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end) { return new Appointment(type, start, end); }
        public Appointment CreateAppointment(AppointmentType type, DateTime start, TimeSpan duration) { return new Appointment(type, start, duration); }
        public Appointment CreateAppointment(AppointmentType type, DateTime start, DateTime end, string subject) { return new Appointment(type, start, end, subject); }

        /// <summary>Appointments touching the interval (series expanded to their occurrences), less those FilterAppointment hides.
        /// The flag of the three-argument form is accepted as the callers pass it; series are always expanded.</summary>
        public AppointmentBaseCollection GetAppointments(DateTime start, DateTime end) { return GetAppointments(new TimeInterval(start, end)); }
        public AppointmentBaseCollection GetAppointments(DateTime start, DateTime end, bool expandSeries) { return GetAppointments(new TimeInterval(start, end)); }
        public AppointmentBaseCollection GetAppointments(TimeInterval interval, bool expandSeries) { return GetAppointments(interval); }
        public AppointmentBaseCollection GetAppointments(TimeInterval interval)
        {
            return Appointments.InInterval(interval).FindAll(a => !IsAppointmentFilteredOut(a));
        }

        /// <summary>The data-source row of an appointment (for an occurrence, its series' row).</summary>
        public object GetObjectRow(IPersistentObject obj) { return obj == null ? null : obj.GetRow(this); }

        /// <summary>Raises ReminderAlert for reminders whose time has come and that were not dismissed.</summary>
        internal void CheckReminders(DateTime now)
        {
            var due = new ReminderAlertNotificationCollection();
            foreach (var a in Appointments.InInterval(new TimeInterval(now.AddDays(-1), now.AddDays(2))))
                foreach (var r in a.Reminders)
                    if (!r.Dismissed && (r.SnoozedUntil.HasValue ? r.SnoozedUntil.Value <= now : r.AlertTime <= now && a.End > now) && !alerted.Contains(r))
                        due.Add(new ReminderAlertNotification(r, a));
            if (due.Count == 0) return;
            foreach (var n in due) { alerted.Add(n.Reminder); n.Reminder.SnoozedUntil = null; }
            var h = ReminderAlert;
            if (h != null) h(this, new ReminderEventArgs(due));
        }

        AppointmentStorage ISchedulerStorageBase.Appointments { get { return Appointments; } }
        ResourceStorage ISchedulerStorageBase.Resources { get { return Resources; } }

        protected override void Dispose(bool disposing) { if (disposing) reminderTimer.Dispose(); base.Dispose(disposing); }
    }

    /// <summary>The newer name of the storage; the same component.</summary>
    public partial class SchedulerDataStorage : SchedulerStorage
    {
        public SchedulerDataStorage() { }
        public SchedulerDataStorage(IContainer container) : base(container) { }
    }
}

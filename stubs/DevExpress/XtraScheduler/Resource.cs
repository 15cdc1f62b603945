// Stand-in for DevExpress.XtraScheduler resources, labels and statuses (Resource, EmptyResourceId, ResourceEmpty,
// AppointmentLabel, IAppointmentStatus and their collections), written from the program's calls.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;

namespace DevExpress.XtraScheduler
{
    /// <summary>The id of "no resource".</summary>
    public sealed partial class EmptyResourceId
    {
        EmptyResourceId() { }
        public static readonly EmptyResourceId Id = new EmptyResourceId();
        public override string ToString() { return "(Any)"; }
    }

    public static partial class ResourceEmpty
    {
        public static object Id { get { return EmptyResourceId.Id; } }
        public static Resource Resource { get; } = new Resource(EmptyResourceId.Id, "(Any)");
    }

    public partial class Resource : IPersistentObject
    {
        internal object row;
        public Resource() : this(EmptyResourceId.Id, string.Empty) { }
        public Resource(object id, string caption) { Id = id; Caption = caption; Visible = true; }
        public object Id { get; set; }
        public string Caption { get; set; }
        public Color Color { get; set; }
        public Image Image { get; set; }
        public bool Visible { get; set; }
        public void SetColor(Color color) { Color = color; }
        public CustomFieldCollection CustomFields { get; } = new CustomFieldCollection();
        /// <summary>
        /// In this stub a resource never reports being disposed; in DevExpress, IsDisposed becomes
        /// true once the resource has been disposed.
        /// </summary>
        public bool IsDisposed { get { return false; } }
        /// <summary>
        /// The storage argument is ignored here, and the stub returns whatever row was stored on
        /// the resource. DevExpress looks up the data row through the storage that is passed in.
        /// </summary>
        public object GetRow(ISchedulerStorageBase storage) { return row; }
        public object GetSourceObject(ISchedulerStorageBase storage) { return row; }
        public override string ToString() { return Caption; }
    }

    public partial class ResourceBaseCollection : List<Resource>
    {
        public ResourceBaseCollection() { }
        public ResourceBaseCollection(IEnumerable<Resource> items) : base(items) { }
        public Resource GetResourceById(object id)
        {
            return this.FirstOrDefault(r => KeyEquals(r.Id, id)) ?? ResourceEmpty.Resource;
        }
        internal static bool KeyEquals(object a, object b)
        {
            if (Equals(a, b)) return true;
            if (a == null || b == null || a is EmptyResourceId || b is EmptyResourceId) return false;
            try { return Convert.ToString(a) == Convert.ToString(b); } catch { return false; }
        }
    }

    public partial class ResourceCollection : ResourceBaseCollection { }

    public partial class AppointmentLabel
    {
        public AppointmentLabel() : this(0, Color.Empty, string.Empty, string.Empty) { }
        public AppointmentLabel(string displayName) : this(0, Color.Empty, displayName, displayName) { }
        public AppointmentLabel(Color color, string displayName) : this(0, color, displayName, displayName) { }
        public AppointmentLabel(Color color, string displayName, string menuCaption) : this(0, color, displayName, menuCaption) { }
        public AppointmentLabel(object id, Color color, string displayName, string menuCaption)
        {
            Id = id; Color = color; DisplayName = displayName; MenuCaption = menuCaption;
        }
        public object Id { get; set; }
        public Color Color { get; set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public Image Image { get; set; }
        public override string ToString() { return DisplayName; }
    }

    /// <summary>An appointment status (the storage's Statuses hold these).</summary>
    public partial interface IAppointmentStatus
    {
        object Id { get; }
        AppointmentStatusType Type { get; }
        Color Color { get; set; }
        string DisplayName { get; set; }
        string MenuCaption { get; set; }
    }

    sealed class AppointmentStatusItem : IAppointmentStatus
    {
        public AppointmentStatusItem(object id, AppointmentStatusType type, Color color, string displayName, string menuCaption)
        {
            Id = id; Type = type; Color = color; DisplayName = displayName; MenuCaption = menuCaption;
        }
        public object Id { get; private set; }
        public AppointmentStatusType Type { get; private set; }
        public Color Color { get; set; }
        public string DisplayName { get; set; }
        public string MenuCaption { get; set; }
        public override string ToString() { return DisplayName; }
    }

    public abstract partial class ItemCollectionBase<T> : List<T> where T : class
    {
        protected abstract object KeyOf(T item);
        public T GetById(object id) { return this.FirstOrDefault(i => ResourceBaseCollection.KeyEquals(KeyOf(i), id)); }
        public T GetByIndex(int index) { return index >= 0 && index < Count ? this[index] : null; }
    }

    public partial class AppointmentLabelCollection : ItemCollectionBase<AppointmentLabel>
    {
        protected override object KeyOf(AppointmentLabel item) { return item.Id; }
        public AppointmentLabel Add(Color color, string displayName) { var l = new AppointmentLabel(Count, color, displayName, displayName); Add(l); return l; }
        public AppointmentLabel Add(object id, string displayName, string menuCaption, Color color) { var l = new AppointmentLabel(id, color, displayName, menuCaption); Add(l); return l; }
        internal static AppointmentLabelCollection CreateDefault()
        {
            var c = new AppointmentLabelCollection();
            // The stub's default label set holds only "None". DevExpress's default set also
            // includes labels such as Important, Business, Personal and Vacation, so label ids
            // other than 0 are missing here unless they are added.
            c.Add(new AppointmentLabel(0, Color.White, "None", "&None"));
            return c;
        }
    }

    public partial class AppointmentStatusCollection : ItemCollectionBase<IAppointmentStatus>
    {
        protected override object KeyOf(IAppointmentStatus item) { return item.Id; }
        public IAppointmentStatus Add(object id, string displayName, string menuCaption, Color color) { var s = new AppointmentStatusItem(id, AppointmentStatusType.Custom, color, displayName, menuCaption); Add(s); return s; }
        internal static AppointmentStatusCollection CreateDefault()
        {
            var c = new AppointmentStatusCollection();
            c.Add(new AppointmentStatusItem((int)AppointmentStatusType.Free, AppointmentStatusType.Free, Color.White, "Free", "&Free"));
            c.Add(new AppointmentStatusItem((int)AppointmentStatusType.Tentative, AppointmentStatusType.Tentative, Color.LightBlue, "Tentative", "&Tentative"));
            c.Add(new AppointmentStatusItem((int)AppointmentStatusType.Busy, AppointmentStatusType.Busy, Color.Blue, "Busy", "&Busy"));
            c.Add(new AppointmentStatusItem((int)AppointmentStatusType.OutOfOffice, AppointmentStatusType.OutOfOffice, Color.Purple, "Out Of Office", "&Out Of Office"));
            c.Add(new AppointmentStatusItem((int)AppointmentStatusType.WorkingElsewhere, AppointmentStatusType.WorkingElsewhere, Color.Gray, "Working Elsewhere", "&Working Elsewhere"));
            return c;
        }
    }
}

namespace DevExpress.XtraScheduler.Internal.Implementations
{
    /// <summary>The resources a storage builds from its data source.</summary>
    public partial class ResourceInstance : Resource
    {
        public ResourceInstance() { }
        public ResourceInstance(object id, string caption) : base(id, caption) { }
    }
}

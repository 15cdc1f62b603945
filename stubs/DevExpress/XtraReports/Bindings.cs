// Stand-in for DevExpress.XtraReports bindings, summaries, group fields and parameters (DevExpress Reporting).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;

namespace DevExpress.XtraReports.UI
{
    /// <summary>Binds a control property (Text, CheckState, Checked, Tag …) to a data member path, optionally formatted.</summary>
    public partial class XRBinding
    {
        public XRBinding() { }
        public XRBinding(string propertyName, object dataSource, string dataMember) { PropertyName = propertyName; DataSource = dataSource; DataMember = dataMember; }
        public XRBinding(string propertyName, object dataSource, string dataMember, string formatString) : this(propertyName, dataSource, dataMember) { FormatString = formatString; }
        public string PropertyName { get; set; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public string FormatString { get; set; }
        public XRControl Control { get; internal set; }
    }

    public partial class XRBindingCollection : IEnumerable<XRBinding>
    {
        readonly XRControl _owner;
        readonly List<XRBinding> _items = new List<XRBinding>();
        internal XRBindingCollection(XRControl owner) { _owner = owner; }
        public int Count { get { return _items.Count; } }
        public XRBinding this[int index] { get { return _items[index]; } }
        public XRBinding this[string propertyName] { get { return _items.FirstOrDefault(b => string.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase)); } }
        public void Add(XRBinding binding)
        {
            var old = this[binding.PropertyName];
            if (old != null) _items.Remove(old);
            binding.Control = _owner;
            _items.Add(binding);
        }
        public XRBinding Add(string propertyName, object dataSource, string dataMember) { var b = new XRBinding(propertyName, dataSource, dataMember); Add(b); return b; }
        public XRBinding Add(string propertyName, object dataSource, string dataMember, string formatString) { var b = new XRBinding(propertyName, dataSource, dataMember, formatString); Add(b); return b; }
        public void AddRange(XRBinding[] bindings) { foreach (var b in bindings) Add(b); }
        public void Remove(XRBinding binding) { _items.Remove(binding); }
        public void Clear() { _items.Clear(); }
        public IEnumerator<XRBinding> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }

    /// <summary>A summary of a label's bound value over the rows of its group, report or page.</summary>
    public partial class XRSummary
    {
        public XRSummary() { }
        public XRSummary(SummaryRunning running, SummaryFunc func, string formatString) { Running = running; Func = func; FormatString = formatString; }
        public SummaryRunning Running { get; set; }
        public SummaryFunc Func { get; set; } = SummaryFunc.Sum;
        public string FormatString { get; set; }
        public bool IgnoreNullValues { get; set; }
    }

    public partial class GroupField
    {
        public GroupField() { }
        public GroupField(string fieldName) { FieldName = fieldName; SortOrder = XRColumnSortOrder.Ascending; }
        public GroupField(string fieldName, XRColumnSortOrder sortOrder) { FieldName = fieldName; SortOrder = sortOrder; }
        public string FieldName { get; set; }
        public XRColumnSortOrder SortOrder { get; set; } = XRColumnSortOrder.Ascending;
    }

    public partial class GroupFieldCollection : List<GroupField>
    {
        public void AddRange(GroupField[] fields) { base.AddRange(fields); }
    }
}

namespace DevExpress.XtraReports.Parameters
{
    public partial class Parameter : Component
    {
        public string Name { get; set; }
        public object Value { get; set; }
        public Type Type { get; set; } = typeof(string);
        public string Description { get; set; }
        public bool Visible { get; set; } = true;
        public bool MultiValue { get; set; }
        public string ValueInfo { get; set; }
    }

    public partial class ParameterCollection : IEnumerable<Parameter>
    {
        readonly List<Parameter> _items = new List<Parameter>();
        public int Count { get { return _items.Count; } }
        public Parameter this[int index] { get { return _items[index]; } }
        public Parameter this[string name] { get { return _items.FirstOrDefault(p => p.Name == name); } }
        public void Add(Parameter p) { _items.Add(p); }
        public void AddRange(Parameter[] ps) { _items.AddRange(ps); }
        public void Remove(Parameter p) { _items.Remove(p); }
        public void Clear() { _items.Clear(); }
        public IEnumerator<Parameter> GetEnumerator() { return _items.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return _items.GetEnumerator(); }
    }
}

// Stand-in for DevExpress.XtraEditors.DateEdit, TimeEdit, SpinEdit (BaseSpinEdit) and their repository items:
// DateTimePicker and NumericUpDown hosts whose EditValue is a DateTime (or nothing) or a decimal.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    public enum VistaCalendarViewStyle { Default, MonthView, YearView, YearsGroupView, CenturyView, All }
    public enum CalendarView { Default, Classic, Vista, TouchUI, ClassicNew }

    public partial class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        public RepositoryItemDateEdit() { DisplayFormat.FormatType = FormatType.DateTime; DisplayFormat.FormatString = "d"; EditFormat.FormatType = FormatType.DateTime; EditFormat.FormatString = "d"; }
        public override string EditorTypeName { get { return "DateEdit"; } }
        public RepositoryItemTimeEdit CalendarTimeProperties { get; } = new RepositoryItemTimeEdit();
        public RepositoryItemTimeEdit VistaTimeProperties { get { return CalendarTimeProperties; } }
        public object NullDate { get; set; } = DateTime.MinValue;
        /// <summary>
        /// This stub stores MinValue and MaxValue, but DateEdit never reads them or passes them to
        /// the picker. In DevExpress they limit the dates the user can enter.
        /// </summary>
        public DateTime MinValue { get; set; }
        public DateTime MaxValue { get; set; }
        public DefaultBoolean VistaDisplayMode { get; set; }
        public DefaultBoolean VistaEditTime { get; set; }
        public DefaultBoolean CalendarTimeEditing { get; set; }
        public VistaCalendarViewStyle VistaCalendarViewStyle { get; set; }
        public CalendarView CalendarView { get; set; }
        public bool ShowClear { get; set; } = true;
        public bool ShowToday { get; set; } = true;
        public bool ShowWeekNumbers { get; set; }
        public DayOfWeek FirstDayOfWeek { get; set; }
        public override BaseEdit CreateEditor() { var e = new DateEdit(); e.Properties.Assign(this); return e; }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            if (editValue is DateTime && (Equals(editValue, NullDate) || (DateTime)editValue == DateTime.MinValue)) editValue = null;
            return base.GetDisplayText(format, editValue);
        }
    }

    public partial class RepositoryItemBaseSpinEdit : RepositoryItemButtonEdit
    {
        public DevExpress.XtraEditors.Controls.SpinStyles SpinStyle { get; set; }
    }

    public partial class RepositoryItemTimeEdit : RepositoryItemBaseSpinEdit
    {
        public RepositoryItemTimeEdit() { DisplayFormat.FormatType = FormatType.DateTime; DisplayFormat.FormatString = "t"; }
        public override string EditorTypeName { get { return "TimeEdit"; } }
        public DateTime NullDate { get; set; } = DateTime.MinValue;
        public string EditMask { get { return Mask.EditMask; } set { Mask.EditMask = value; } }
        public TimeEditStyle TimeEditStyle { get; set; }
        public override BaseEdit CreateEditor() { var e = new TimeEdit(); e.Properties.Assign(this); return e; }
    }

    public enum TimeEditStyle { SpinButtons, TouchUI }

    public partial class RepositoryItemSpinEdit : RepositoryItemBaseSpinEdit
    {
        public override string EditorTypeName { get { return "SpinEdit"; } }
        decimal _min, _max, _inc = 1;
        bool _float = true;
        public decimal MinValue { get { return _min; } set { _min = value; OnPropertiesChanged(); } }
        public decimal MaxValue { get { return _max; } set { _max = value; OnPropertiesChanged(); } }
        public decimal Increment { get { return _inc; } set { _inc = value; OnPropertiesChanged(); } }
        public bool IsFloatValue { get { return _float; } set { _float = value; OnPropertiesChanged(); } }
        public override BaseEdit CreateEditor() { var e = new SpinEdit(); e.Properties.Assign(this); return e; }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            var s = item as RepositoryItemSpinEdit;
            if (s == null) return;
            _min = s._min; _max = s._max; _inc = s._inc; _float = s._float;
        }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public enum SpinStyles { Vertical, Horizontal }
}

namespace DevExpress.XtraEditors
{
    public partial class DateEdit : PopupBaseEdit
    {
        public DateEdit()
        {
            var p = Picker;
            p.Format = DateTimePickerFormat.Short;
            p.ValueChanged += (s, e) => { if (!IsPushing) OnInnerChangedByUser(p.Value.Date.Add(TimeOfDay(EditValue))); };
            p.DropDown += (s, e) => Properties.RaisePopup(this, EventArgs.Empty);
            p.CloseUp += (s, e) => { Properties.RaiseCloseUp(this, new CloseUpEventArgs(EditValue, true)); Properties.RaiseClosed(this, EventArgs.Empty); };
            p.KeyDown += (s, e) => { if (e.KeyCode == Keys.Delete && Properties.AllowNullInput) EditValue = null; };
            PushDisplay();
        }

        static TimeSpan TimeOfDay(object v) { return v is DateTime ? ((DateTime)v).TimeOfDay : TimeSpan.Zero; }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemDateEdit(); }
        protected override Control CreateInnerControl() { return new DateTimePicker(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemDateEdit Properties { get { return (RepositoryItemDateEdit)base.Properties; } }
        DateTimePicker Picker { get { return (DateTimePicker)InnerControl; } }

        public DateTime DateTime
        {
            get { return EditValue is DateTime ? (DateTime)EditValue : DateTime.MinValue; }
            set { EditValue = value; }
        }

        public override object EditValue
        {
            get { return base.EditValue; }
            set
            {
                if (value is string) { DateTime d; value = DateTime.TryParse((string)value, out d) ? (object)d : null; }
                if (value is DateTime && (Equals(value, Properties.NullDate) || (DateTime)value == DateTime.MinValue)) value = null;
                base.EditValue = value;
            }
        }

        protected override void ShowValue(object value)
        {
            var p = Picker;
            if (p == null) return;
            string fmt = Properties.DisplayFormat.FormatString;
            if (value is DateTime)
            {
                var d = (DateTime)value;
                if (d < p.MinDate) d = p.MinDate;
                if (d > p.MaxDate) d = p.MaxDate;
                p.Format = DateTimePickerFormat.Custom;
                // Here only an empty format, "d" or "g" maps to a culture pattern. Any other
                // single-letter standard format gives null and falls back to the picker's Short
                // format on the next line. DevExpress applies any .NET standard date format
                // string.
                p.CustomFormat = string.IsNullOrEmpty(fmt) || fmt == "d" ? System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern : fmt == "g" ? System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern + " " + System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern : fmt.Length == 1 ? null : fmt;
                if (p.CustomFormat == null) p.Format = DateTimePickerFormat.Short;
                p.Value = d;
            }
            else
            {
                p.Format = DateTimePickerFormat.Custom;
                p.CustomFormat = string.IsNullOrEmpty(Properties.NullText) ? " " : "'" + Properties.NullText.Replace("'", "") + "'";
            }
        }

        public override string Text { get { return Properties == null ? "" : Properties.GetDisplayText(EditValue); } set { if (Properties != null) EditValue = value; } }

        protected override void UpdateReadOnly() { var p = Picker; if (p != null) p.Enabled = !Properties.ReadOnly; }
    }

    public partial class BaseSpinEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemBaseSpinEdit(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemBaseSpinEdit Properties { get { return (RepositoryItemBaseSpinEdit)base.Properties; } }
        public event Controls.SpinEventHandler Spin;
        protected void RaiseSpin(Controls.SpinEventArgs e) { Spin?.Invoke(this, e); }
    }

    public partial class TimeEdit : BaseSpinEdit
    {
        public TimeEdit()
        {
            var p = Picker;
            p.Format = DateTimePickerFormat.Time;
            p.ShowUpDown = true;
            p.ValueChanged += (s, e) => { if (!IsPushing) OnInnerChangedByUser(p.Value); };
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTimeEdit(); }
        protected override Control CreateInnerControl() { return new DateTimePicker(); }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemTimeEdit Properties { get { return (RepositoryItemTimeEdit)base.Properties; } }
        DateTimePicker Picker { get { return (DateTimePicker)InnerControl; } }
        public DateTime Time { get { return EditValue is DateTime ? (DateTime)EditValue : DateTime.MinValue; } set { EditValue = value; } }
        protected override void ShowValue(object value)
        {
            var p = Picker;
            if (p == null) return;
            var fmt = Properties.Mask.EditMask;
            if (!string.IsNullOrEmpty(fmt) && fmt.Length > 1) { p.Format = DateTimePickerFormat.Custom; p.CustomFormat = fmt; }
            if (value is DateTime && (DateTime)value >= p.MinDate && (DateTime)value <= p.MaxDate) p.Value = (DateTime)value;
            else if (value is TimeSpan) p.Value = DateTime.Today.Add((TimeSpan)value);
        }
        public override string Text { get { return Properties == null ? "" : Properties.GetDisplayText(EditValue); } set { if (Properties != null) { DateTime d; EditValue = DateTime.TryParse(value, out d) ? (object)d : null; } } }
        protected override void UpdateReadOnly() { var p = Picker; if (p != null) p.Enabled = !Properties.ReadOnly; }
    }

    public partial class SpinEdit : BaseSpinEdit
    {
        public SpinEdit()
        {
            var n = Numeric;
            n.Minimum = decimal.MinValue; n.Maximum = decimal.MaxValue;
            n.ValueChanged += (s, e) => { if (!IsPushing) OnInnerChangedByUser(n.Value); };
            n.TextChanged += (s, e) =>
            {
                decimal d;
                if (!IsPushing && decimal.TryParse(n.Text, out d) && d != n.Value) OnInnerChangedByUser(d);
            };
            base.EditValue = 0m;
            PushDisplay();
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemSpinEdit(); }
        protected override Control CreateInnerControl() { return new NumericUpDown { DecimalPlaces = 2, TextAlign = HorizontalAlignment.Right }; }
        [System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)]
        public new RepositoryItemSpinEdit Properties { get { return (RepositoryItemSpinEdit)base.Properties; } }
        NumericUpDown Numeric { get { return (NumericUpDown)InnerControl; } }

        public decimal Value { get { return EditValue == null ? 0m : Convert.ToDecimal(EditValue); } set { EditValue = value; } }

        public override object EditValue
        {
            get { return base.EditValue; }
            set
            {
                if (value != null && !(value is DBNull) && !(value is decimal))
                {
                    decimal d;
                    value = decimal.TryParse(Convert.ToString(value), out d) ? (object)d : null;
                }
                base.EditValue = value;
            }
        }

        protected internal override void OnPropertiesChanged()
        {
            var n = Numeric;
            if (n != null && Properties != null)
            {
                bool bounded = Properties.MinValue != 0 || Properties.MaxValue != 0;
                n.Minimum = bounded ? Properties.MinValue : decimal.MinValue;
                n.Maximum = bounded ? Properties.MaxValue : decimal.MaxValue;
                n.Increment = Properties.Increment;
                // This stub shows a float value with exactly two decimal places. In DevExpress,
                // the number of shown digits comes from the display format or the edit mask.
                n.DecimalPlaces = Properties.IsFloatValue ? 2 : 0;
                n.ReadOnly = Properties.ReadOnly;
                n.Enabled = !Properties.ReadOnly || true;
            }
            base.OnPropertiesChanged();
        }

        protected override void ShowValue(object value)
        {
            var n = Numeric;
            if (n == null) return;
            decimal d = value == null ? 0m : Convert.ToDecimal(value);
            if (d < n.Minimum) d = n.Minimum;
            if (d > n.Maximum) d = n.Maximum;
            n.Value = d;
        }

        public override string Text { get { return Properties == null ? "" : Properties.GetDisplayText(EditValue); } set { if (Properties != null) EditValue = value; } }
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public partial class SpinEventArgs : System.ComponentModel.HandledEventArgs
    {
        public SpinEventArgs(bool isSpinUp) { IsSpinUp = isSpinUp; }
        public bool IsSpinUp { get; set; }
    }
    public delegate void SpinEventHandler(object sender, SpinEventArgs e);
}

// Stand-in for DevExpress.XtraEditors.DXErrorProvider: DXErrorProvider keeps and shows (through a Windows Forms
// ErrorProvider) the error text of controls; DXValidationProvider checks its rules against the controls' values.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraEditors.DXErrorProvider
{
    public enum ErrorType { None, Default, Information, Warning, Critical, User1, User2, User3, User4, User5, User6, User7, User8, User9 }
    public enum ValidationMode { Manual, Auto, Inherit }
    public enum ConditionOperator { None, Equals, NotEquals, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, BeginsWith, EndsWith, Contains, NotContains, Like, NotLike, IsBlank, IsNotBlank, AnyOf, NotAnyOf }
    public enum CompareControlOperator { None, Equals, NotEquals, Less, Greater, GreaterOrEqual, LessOrEqual }

    public partial class DXErrorProvider : Component, ISupportInitialize
    {
        /// <summary>
        /// Every ErrorType is shown through this single Windows Forms ErrorProvider, so all errors
        /// get the same icon in this stub. DevExpress DXErrorProvider shows a different icon for
        /// types such as Information, Warning and Critical.
        /// </summary>
        readonly ErrorProvider _shown = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };
        readonly Dictionary<Control, Tuple<string, ErrorType>> _errors = new Dictionary<Control, Tuple<string, ErrorType>>();

        public DXErrorProvider() { }
        public DXErrorProvider(IContainer container) { container?.Add(this); }
        public DXErrorProvider(ContainerControl parentControl) { ContainerControl = parentControl; }

        public ContainerControl ContainerControl { get { return _shown.ContainerControl; } set { _shown.ContainerControl = value; } }
        public object DataSource { get { return _shown.DataSource; } set { _shown.DataSource = value; } }
        public string DataMember { get { return _shown.DataMember; } set { _shown.DataMember = value; } }
        public ErrorBlinkStyle BlinkStyle { get { return _shown.BlinkStyle; } set { _shown.BlinkStyle = value; } }

        public void SetError(Control control, string errorText) { SetError(control, errorText, ErrorType.Default); }
        public void SetError(Control control, string errorText, ErrorType errorType)
        {
            if (control == null) return;
            if (string.IsNullOrEmpty(errorText)) _errors.Remove(control);
            else _errors[control] = Tuple.Create(errorText, errorType);
            _shown.SetError(control, errorText ?? "");
        }
        public string GetError(Control control) { Tuple<string, ErrorType> e; return control != null && _errors.TryGetValue(control, out e) ? e.Item1 : ""; }
        public ErrorType GetErrorType(Control control) { Tuple<string, ErrorType> e; return control != null && _errors.TryGetValue(control, out e) ? e.Item2 : ErrorType.None; }
        public void SetErrorType(Control control, ErrorType errorType) { if (_errors.ContainsKey(control)) _errors[control] = Tuple.Create(_errors[control].Item1, errorType); }
        public void ClearErrors() { foreach (var c in _errors.Keys.ToList()) _shown.SetError(c, ""); _errors.Clear(); }
        public bool HasErrors { get { return _errors.Values.Any(e => e.Item2 == ErrorType.Default || e.Item2 == ErrorType.Critical); } }
        public bool HasErrorsOfType(ErrorType errorType) { return _errors.Values.Any(e => e.Item2 == errorType); }
        public IList<Control> GetControlsWithError() { return _errors.Keys.ToList(); }
        public IList<Control> GetControlsWithError(ErrorType errorType) { return _errors.Where(e => e.Value.Item2 == errorType).Select(e => e.Key).ToList(); }
        /// <summary>
        /// This is empty in this stub, so errors are never reloaded from DataSource. In DevExpress,
        /// this call re-reads the errors from the bound data source.
        /// </summary>
        public void UpdateBinding() { }
        public void BeginInit() { }
        public void EndInit() { }
        protected override void Dispose(bool disposing) { if (disposing) _shown.Dispose(); base.Dispose(disposing); }
    }

    public abstract partial class ValidationRuleBase
    {
        public string ErrorText { get; set; }
        public ErrorType ErrorType { get; set; } = ErrorType.Default;
        public bool CaseSensitive { get; set; }
        public abstract bool Validate(Control control, object value);

        internal static object ValueOf(Control control)
        {
            var e = control as BaseEdit;
            if (e != null) return e.EditValue;
            return control?.Text;
        }

        internal static bool IsBlank(object v)
        {
            return v == null || v is DBNull || (v is string && ((string)v).Trim() == "");
        }

        internal static int Compare(object a, object b, bool caseSensitive)
        {
            if (IsBlank(a) && IsBlank(b)) return 0;
            if (IsBlank(a)) return -1;
            if (IsBlank(b)) return 1;
            decimal da, db;
            if (!(a is DateTime) && !(b is DateTime) && decimal.TryParse(Convert.ToString(a), out da) && decimal.TryParse(Convert.ToString(b), out db)) return da.CompareTo(db);
            if (a is DateTime || b is DateTime) return Convert.ToDateTime(a).CompareTo(Convert.ToDateTime(b));
            return string.Compare(Convert.ToString(a), Convert.ToString(b), !caseSensitive);
        }
    }

    public partial class ValidationRule : ValidationRuleBase
    {
        public override bool Validate(Control control, object value) { return true; }
    }

    public partial class ConditionValidationRule : ValidationRule
    {
        public ConditionValidationRule() { }
        public ConditionValidationRule(ConditionOperator conditionOperator, object value1) { ConditionOperator = conditionOperator; Value1 = value1; }
        public ConditionOperator ConditionOperator { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public object[] Values { get; set; }

        public override bool Validate(Control control, object value)
        {
            string s = Convert.ToString(value) ?? "", v1 = Convert.ToString(Value1) ?? "";
            var cmp = CaseSensitive ? StringComparison.CurrentCulture : StringComparison.CurrentCultureIgnoreCase;
            switch (ConditionOperator)
            {
                case ConditionOperator.IsBlank: return IsBlank(value);
                case ConditionOperator.IsNotBlank: return !IsBlank(value);
                case ConditionOperator.Equals: return Compare(value, Value1, CaseSensitive) == 0;
                case ConditionOperator.NotEquals: return Compare(value, Value1, CaseSensitive) != 0;
                case ConditionOperator.Less: return !IsBlank(value) && Compare(value, Value1, CaseSensitive) < 0;
                case ConditionOperator.LessOrEqual: return !IsBlank(value) && Compare(value, Value1, CaseSensitive) <= 0;
                case ConditionOperator.Greater: return !IsBlank(value) && Compare(value, Value1, CaseSensitive) > 0;
                case ConditionOperator.GreaterOrEqual: return !IsBlank(value) && Compare(value, Value1, CaseSensitive) >= 0;
                case ConditionOperator.Between: return !IsBlank(value) && Compare(value, Value1, CaseSensitive) >= 0 && Compare(value, Value2, CaseSensitive) <= 0;
                case ConditionOperator.NotBetween: return IsBlank(value) || Compare(value, Value1, CaseSensitive) < 0 || Compare(value, Value2, CaseSensitive) > 0;
                case ConditionOperator.BeginsWith: return s.StartsWith(v1, cmp);
                case ConditionOperator.EndsWith: return s.EndsWith(v1, cmp);
                case ConditionOperator.Contains: return s.IndexOf(v1, cmp) >= 0;
                case ConditionOperator.NotContains: return s.IndexOf(v1, cmp) < 0;
                case ConditionOperator.AnyOf: return Values != null && Values.Any(x => Compare(value, x, CaseSensitive) == 0);
                case ConditionOperator.NotAnyOf: return Values == null || !Values.Any(x => Compare(value, x, CaseSensitive) == 0);
                // Like and NotLike have no case of their own, so they reach this default and
                // always pass in this stub. DevExpress checks the value against a pattern for
                // these operators.
                default: return true;
            }
        }
    }

    public partial class CompareAgainstControlValidationRule : ValidationRule
    {
        public Control Control { get; set; }
        public CompareControlOperator CompareControlOperator { get; set; }

        public override bool Validate(Control control, object value)
        {
            if (Control == null) return true;
            int c = Compare(value, ValueOf(Control), CaseSensitive);
            switch (CompareControlOperator)
            {
                case CompareControlOperator.Equals: return c == 0;
                case CompareControlOperator.NotEquals: return c != 0;
                case CompareControlOperator.Less: return c < 0;
                case CompareControlOperator.LessOrEqual: return c <= 0;
                case CompareControlOperator.Greater: return c > 0;
                case CompareControlOperator.GreaterOrEqual: return c >= 0;
                default: return true;
            }
        }
    }

    public partial class ValidationFailedEventArgs : EventArgs
    {
        public ValidationFailedEventArgs(Control invalidControl, string errorText, ErrorType errorType) { InvalidControl = invalidControl; ErrorText = errorText; ErrorType = errorType; }
        public Control InvalidControl { get; }
        public string ErrorText { get; set; }
        public ErrorType ErrorType { get; set; }
    }
    public delegate void ValidationFailedEventHandler(object sender, ValidationFailedEventArgs e);

    public partial class ValidationSucceededEventArgs : EventArgs
    {
        public ValidationSucceededEventArgs(Control validControl) { ValidControl = validControl; }
        public Control ValidControl { get; }
    }
    public delegate void ValidationSucceededEventHandler(object sender, ValidationSucceededEventArgs e);

    public partial class DXValidationProvider : Component, ISupportInitialize
    {
        readonly Dictionary<Control, ValidationRuleBase> _rules = new Dictionary<Control, ValidationRuleBase>();
        readonly HashSet<Control> _invalid = new HashSet<Control>();
        readonly DXErrorProvider _errors = new DXErrorProvider();

        public DXValidationProvider() { }
        public DXValidationProvider(IContainer container) { container?.Add(this); }

        ValidationMode _mode;
        public ValidationMode ValidationMode { get { return _mode; } set { _mode = value; foreach (var c in _rules.Keys) Hook(c); } }
        public bool ValidateHiddenControls { get; set; } = true;
        public event ValidationFailedEventHandler ValidationFailed;
        public event ValidationSucceededEventHandler ValidationSucceeded;

        public void SetValidationRule(Control control, ValidationRuleBase rule)
        {
            if (control == null) return;
            if (rule == null) { _rules.Remove(control); _invalid.Remove(control); _errors.SetError(control, null); control.Validating -= OnControlValidating; return; }
            _rules[control] = rule;
            Hook(control);
        }

        public ValidationRuleBase GetValidationRule(Control control) { ValidationRuleBase r; return _rules.TryGetValue(control, out r) ? r : null; }

        void Hook(Control control)
        {
            control.Validating -= OnControlValidating;
            if (_mode == ValidationMode.Auto) control.Validating += OnControlValidating;
        }

        void OnControlValidating(object sender, CancelEventArgs e) { Validate((Control)sender); }

        /// <summary>Checks every control with a rule; true when all pass.</summary>
        public bool Validate()
        {
            bool ok = true;
            foreach (var c in _rules.Keys.ToList()) if (!Validate(c)) ok = false;
            return ok;
        }

        public bool Validate(Control control)
        {
            ValidationRuleBase rule;
            if (control == null || !_rules.TryGetValue(control, out rule)) return true;
            if (!ValidateHiddenControls && !control.Visible) return true;
            bool valid = rule.Validate(control, ValidationRuleBase.ValueOf(control));
            if (valid)
            {
                _invalid.Remove(control);
                _errors.SetError(control, null);
                ValidationSucceeded?.Invoke(this, new ValidationSucceededEventArgs(control));
            }
            else
            {
                _invalid.Add(control);
                var args = new ValidationFailedEventArgs(control, rule.ErrorText, rule.ErrorType);
                ValidationFailed?.Invoke(this, args);
                _errors.SetError(control, string.IsNullOrEmpty(args.ErrorText) ? "Invalid value" : args.ErrorText, args.ErrorType);
            }
            return valid;
        }

        public IList<Control> GetInvalidControls() { return _invalid.ToList(); }
        public string GetError(Control control) { return _errors.GetError(control); }
        public void RemoveControlError(Control control) { _invalid.Remove(control); _errors.SetError(control, null); }
        public void Reset() { foreach (var c in _invalid.ToList()) _errors.SetError(c, null); _invalid.Clear(); }
        public void BeginInit() { }
        public void EndInit() { }
    }
}

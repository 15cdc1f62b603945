/*
 * Validation helpers that check one DevExpress editor and either show an error through the given
 * DXErrorProvider or clear it with an empty message. Each rule overwrites the control's error, so
 * when several rules run on one control the last one decides what is shown.
 */
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.DXErrorProvider;
using Microsoft.VisualBasic.CompilerServices;

namespace vellaLix.UI
{
    internal static class FormHelperModule
    {
        public static void Validate_NotContainsRule(ref BaseEdit control, ref DXErrorProvider dxErrorProvider1)
        {
            // This is a plain substring test, so "MP_{0}" passes while "MP_" gets a critical
            // error.
            if (!control.Text.Contains("{0}"))
            {
                dxErrorProvider1.SetError(control, "Invalid input - Numeric placeholder missing. Please insert a \"{0}\" where you want the ID counter to appear. (e.g. MP_{0})", ErrorType.Critical);
            }
            else
            {
                dxErrorProvider1.SetError(control, "");
            }
        }

        public static void Validate_EmptyStringRule(ref BaseEdit control, ref DXErrorProvider dxErrorProvider1)
        {
            // Null, empty and whitespace-only values all fail, because the text is trimmed before
            // its length is checked.
            if (control.EditValue == null || control.EditValue.ToString().Trim().Length == 0)
            {
                dxErrorProvider1.SetError(control, "This field can't be empty", ErrorType.Critical);
            }
            else
            {
                dxErrorProvider1.SetError(control, "");
            }
        }

        public static void Validate_LessThanMinRule(ref BaseEdit control, decimal min, ref DXErrorProvider dxErrorProvider1)
        {
            // Only a decimal EditValue is checked; any other type leaves the control's current
            // error as it was.
            if (control.EditValue is decimal)
            {
                if (Conversions.ToDecimal(control.EditValue) < min)
                {
                    dxErrorProvider1.SetError(control, "Please enter a greater value than " + min.ToString(), ErrorType.Warning);
                }
                else
                {
                    dxErrorProvider1.SetError(control, "");
                }
            }
        }

        /// <summary>
        /// Both bounds are inclusive, so a value equal to min or max clears the error.
        /// </summary>
        public static void Validate_BetweenMinAndMaxRule(ref BaseEdit control, decimal min, decimal max, ref DXErrorProvider dxErrorProvider1)
        {
            if (control.EditValue is decimal)
            {
                decimal val = Conversions.ToDecimal(control.EditValue);
                if (val < min)
                {
                    // The message shows the bound times 100, so a min of 0.05 is shown as 5.00. A
                    // value below min is a warning, while a value above max is only informational.
                    dxErrorProvider1.SetError(control, "Please enter a greater value than " + (min * 100).ToString(), ErrorType.Warning);
                }
                else if (val > max)
                {
                    dxErrorProvider1.SetError(control, "Please enter a value less than " + (max * 100).ToString(), ErrorType.Information);
                }
                else
                {
                    dxErrorProvider1.SetError(control, "");
                }
            }
        }
    }
}

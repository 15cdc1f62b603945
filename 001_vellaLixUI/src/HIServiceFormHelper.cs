/*
 * Backs client forms with database checks on health identifiers and with field validation.
 * AlertHIDuplicates and AlertMatchingHICriteria build SQL text and run it through a
 * DataTableBuilder report query. When other clients come back, they can show those rows in a
 * HealthIdentifierAlertForm, and they return true. The Validate_ methods read an editor's Text,
 * treat empty text as valid only when allowNull is true, and otherwise run a format or checksum
 * test. One overload group reports through a DXErrorProvider and the other through a ref bool; all
 * members are static and keep no state.
 */
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.DXErrorProvider;
using Microsoft.VisualBasic;

namespace vellaLix.UI
{
    public class HIServiceFormHelper
    {
        /// <summary>
        /// Returns true when at least one other client currently holds ihi, whether or not the
        /// alert is shown, so displayAlert false gives a silent check.
        /// </summary>
        public static bool AlertHIDuplicates(string ihi, vellaLix.Data.Client client, bool displayAlert)
        {
            bool alertRequired = false;
            // The client's own GUID is excluded so it never matches itself, and only rows with
            // IsCurrent = 1 count. ihi enters through {0} after its quotes are doubled.
            string sqlSelect = string.Format("SELECT c.ClientGUID, c.LastName, c.FirstName, c.DateOfBirth, c.Gender, c.MedicareNo, c.MedicareReferenceNumber, c.DVANumber, chi.HealthIdentifier " +
                                                " FROM Client c " +
                                                    " INNER JOIN ClientHealthIdentifier chi ON chi.Client = c.ClientGUID " +
                                                " WHERE c.ClientGUID <> '" + client.ClientGUID.ToString() + "' " +
                                                    " AND chi.HealthIdentifier = '{0}' " +
                                                    " AND chi.IsCurrent = 1 " +
                                                " ORDER BY c.LastName", EscapeSqlValue(ihi));
            var af = new vellaLix.MPPresenter.DataTableBuilder();
            System.Data.DataTable dt = (System.Data.DataTable)af.GetDataTableReport(sqlSelect);
            // A null table and an empty table both leave the result false.
            if ((dt is object) && dt.Rows.Count > 0)
            {
                if (displayAlert)
                {
                    var healthIdentifierAlertForm = new HealthIdentifierAlertForm();
                    healthIdentifierAlertForm.Display(string.Concat("Duplicate Health Identifier found for '", client.FullName, "'"), string.Concat("The following clients have already been assigned with the Health Identifier (IHI) '", ihi.ToString(), "'. Please review the details for these clients to ensure each Health Identifier is assigned to only one client.\r\n\r\nContact the HI Service operator to report a duplicate."), dt);
                }
                alertRequired = true;
            }

            return alertRequired;
        }

        /// <summary>
        /// Looks for other clients with the same first name, last name and gender, narrowed by any
        /// further identifying data this client has, and returns true on any match.
        /// </summary>
        public static bool AlertMatchingHICriteria(vellaLix.Data.Client client, bool displayAlert)
        {
            bool alertRequired = false;
            // The left join keeps matching clients that have no current health identifier; their
            // HealthIdentifier comes back null.
            string sqlSelect = "SELECT c.ClientGUID, c.LastName, c.FirstName, c.DateOfBirth, c.Gender, c.MedicareNo, c.MedicareReferenceNumber, c.DVANumber, chi.HealthIdentifier " +
                            " FROM Client c " +
                                " LEFT OUTER JOIN ClientHealthIdentifier chi ON chi.Client = c.ClientGUID AND chi.IsCurrent = 1 " +
                            " WHERE c.ClientGUID <> '" + client.ClientGUID.ToString() + "' " +
                                " AND  c.FirstName = '" + EscapeSqlValue(client.FirstName) + "'" +
                                " AND  c.LastName = '" + EscapeSqlValue(client.LastName) + "'" +
                                " AND  c.Gender = '" + EscapeSqlValue(client.Gender) + "'";

            // DateTime.MinValue means no birth date, so the date filter is added only otherwise.
            // The value is written to the second, so a stored time of day must match too.
            if (!System.DateTime.Compare(System.Convert.ToDateTime(client.DateOfBirth), DateTime.MinValue).Equals(0))
                sqlSelect = sqlSelect + " AND  c.DateOfBirth = '" + client.DateOfBirth.ToString("yyyy-MM-dd HH:mm:ss") + "'";

            // Medicare data takes precedence. HealthFundMemberID is used only when MedicareNo is
            // empty, and the reference number only when it is above zero; with neither identifier,
            // only names, gender and birth date filter.
            if (!string.IsNullOrEmpty(client.MedicareNo))
            {
                sqlSelect = sqlSelect + " AND  c.MedicareNo = '" + EscapeSqlValue(client.MedicareNo) + "'";
                if (client.MedicareReferenceNumber > 0)
                    sqlSelect = sqlSelect + " AND  c.MedicareReferenceNumber = '" + client.MedicareReferenceNumber + "'";
            }
            else if (!string.IsNullOrEmpty(client.HealthFundMemberID))
                sqlSelect = sqlSelect + " AND  c.HealthFundMemberID = '" + EscapeSqlValue(client.HealthFundMemberID) + "'";

            sqlSelect = sqlSelect + " ORDER BY c.LastName";

            var af = new vellaLix.MPPresenter.DataTableBuilder();
            System.Data.DataTable dt = (System.Data.DataTable)af.GetDataTableReport(sqlSelect);
            if ((dt is object) && dt.Rows.Count > 0)
            {
                if (displayAlert)
                {
                    var healthIdentifierAlertForm = new HealthIdentifierAlertForm();
                    healthIdentifierAlertForm.Display(string.Concat("Matching demographic criteria found for '", client.FullName, "'"), "The client(s) listed below match the demographic criteria for this client. The Health Identifier will be discarded. ", dt);
                }
                alertRequired = true;
            }

            return alertRequired;
        }

        /// <summary>
        /// Doubles each single quote, so O'Brien becomes O''Brien; Convert.ToString turns null into
        /// an empty string.
        /// </summary>
        private static string EscapeSqlValue(object value)
        {
            return Convert.ToString(value).Replace("'", "''");
        }

        /// <summary>
        /// Each call either clears the control's error with string.Empty or replaces it, so the
        /// indicator matches the latest text.
        /// </summary>
        public static void Validate_HealthIdentifier(ref DevExpress.XtraEditors.BaseEdit control, ref DXErrorProvider errorProvider, bool allowNull = true)
        {
            if (ValidateHealthIdentierControl(ref control, allowNull))
                errorProvider.SetError(control, string.Empty);
            else
                errorProvider.SetError(control, "The Health Identifier is not valid. Please use a valid 16 digit number. Do not include spaces or hyphens.");
        }

        public static void Validate_MedicareNumber(ref DevExpress.XtraEditors.BaseEdit control, ref DXErrorProvider errorProvider, bool allowNull = true)
        {
            if (ValidateMedicareNumberControl(ref control, allowNull))
                errorProvider.SetError(control, string.Empty);
            else
                errorProvider.SetError(control, "The Medicare number is not valid. Please use a valid 10 digit number.");
        }

        public static void Validate_MedicareReferenceNumber(ref DevExpress.XtraEditors.BaseEdit control, ref DXErrorProvider errorProvider, bool allowNull = true)
        {
            if (ValidateMedicareReferenceNumberControl(ref control, allowNull))
                errorProvider.SetError(control, string.Empty);
            else
                errorProvider.SetError(control, "The Medicare reference number is not valid. Please use an integer value.");
        }

        public static void Validate_DvaCardNumber(ref DevExpress.XtraEditors.BaseEdit control, ref DXErrorProvider errorProvider, bool allowNull = true)
        {
            if (ValidateDvaNumberControl(ref control, allowNull))
                errorProvider.SetError(control, string.Empty);
            else
                errorProvider.SetError(control, "The DVA number is not valid. Please use a valid number with first digit 'N', 'V', 'Q', 'S', 'W', or 'T'.");
        }

        /// <summary>
        /// Same checks as the error-provider overloads, but only the result is set and the UI is
        /// left alone.
        /// </summary>
        public static void Validate_HealthIdentifier(ref DevExpress.XtraEditors.BaseEdit control, ref bool result, bool allowNull = true)
        {
            result = ValidateHealthIdentierControl(ref control, allowNull);
        }

        public static void Validate_MedicareNumber(ref DevExpress.XtraEditors.BaseEdit control, ref bool result, bool allowNull = true)
        {
            result = ValidateMedicareNumberControl(ref control, allowNull);
        }

        public static void Validate_DvaCardNumber(ref DevExpress.XtraEditors.BaseEdit control, ref bool result, bool allowNull = true)
        {
            result = ValidateDvaNumberControl(ref control, allowNull);
        }

        /// <summary>
        /// Empty text returns true only with allowNull and otherwise falls through to false;
        /// non-empty text goes to the checksum. The other three ...Control methods follow the same
        /// pattern.
        /// </summary>
        private static bool ValidateMedicareNumberControl(ref DevExpress.XtraEditors.BaseEdit control, bool allowNull)
        {
            string medicareNumber = control.Text;

            if (string.IsNullOrEmpty(medicareNumber))
            {
                if (allowNull)
                    return true;
            }
            else
                return ValidateMedicareChecksum(medicareNumber);

            return false;
        }

        private static bool ValidateMedicareReferenceNumberControl(ref DevExpress.XtraEditors.BaseEdit control, bool allowNull)
        {
            string controlValue = control.Text;

            if (string.IsNullOrEmpty(controlValue))
            {
                if (allowNull)
                    return true;
            }
            else
            {
                int value;
                // Any text int.TryParse accepts passes, negative values included.
                return int.TryParse(controlValue, out value);
            }
            return false;
        }

        private static bool ValidateHealthIdentierControl(ref DevExpress.XtraEditors.BaseEdit control, bool allowNull)
        {

            string healthIdentifier = control.Text;
            if (string.IsNullOrEmpty(healthIdentifier))
            {
                if (allowNull)
                    return true;
            }
            else
                return ValidateHealthIdentierChecksum(healthIdentifier);

            return false;
        }

        private static bool ValidateDvaNumberControl(ref DevExpress.XtraEditors.BaseEdit control, bool allowNull)
        {

            string cardNumber = control.Text;
            if (string.IsNullOrEmpty(cardNumber))
            {
                if (allowNull)
                    return true;
            }
            else
                return ValidateDVACardNumber(cardNumber);

            return false;
        }

        /// <summary>
        /// Passes when the first character is N, V, Q, S, W or T, matched case-sensitively, and the
        /// length ignoring trailing whitespace is at most 9; other characters are not checked. For
        /// example, "N123" passes, while "X123" and "N123456789" fail.
        /// </summary>
        private static bool ValidateDVACardNumber(string cardNumber)
        {
            bool validLastCharacter = false;
            string firstLetter = Strings.Left(cardNumber, 1);
            if (string.Compare(firstLetter, "N") == 0 | (string.Compare(firstLetter, "V") == 0 | (string.Compare(firstLetter, "Q") == 0 | (string.Compare(firstLetter, "S") == 0 | (string.Compare(firstLetter, "W") == 0 | string.Compare(firstLetter, "T") == 0)))))
            {
                validLastCharacter = true;
            }

            if (cardNumber.TrimEnd().Length > 9)
                validLastCharacter = false;

            return validLastCharacter;
        }

        /// <summary>
        /// True only when, after spaces and hyphens are removed, there are 10 digits, the first is
        /// 2 to 6, the ninth equals the weighted sum of the first eight modulo 10, and the tenth is
        /// not 0. Any failure inside the try, non-digits included, becomes false in the catch.
        /// </summary>
        private static bool ValidateMedicareChecksum(string medicareNumber)
        {
            int individual;
            int sum = 0;
            int[] multipliers = new[] { 1, 3, 7, 9, 1, 3, 7, 9 };

            // This throw is outside the try and so reaches the caller;
            // ValidateMedicareNumberControl passes only non-empty text.
            if (string.IsNullOrEmpty(medicareNumber))
                throw new ArgumentException("Invalid Medicare number - must be 10 digits");
            // Separators are stripped before the length test, so "2123 45670 1" counts as 10
            // digits.
            medicareNumber = medicareNumber.Replace(" ", "").Replace("-", "");

            try
            {
                int checksum;
                int firstDigitGreaterTwo;
                bool result = default;

                if (medicareNumber.Length != 10)
                    throw new ArgumentException(string.Format("Invalid Medicare number - must be 10 digits : {0}", medicareNumber));

                firstDigitGreaterTwo = Convert.ToInt32(medicareNumber.Substring(0, 1));
                if (firstDigitGreaterTwo < 2 | firstDigitGreaterTwo > 6)
                    throw new ArgumentException(string.Format("Invalid Medicare number - first digit must be in the range 2 to 6 : {0}", medicareNumber));

                // The check digit is the ninth character, at index 8; the tenth is not part of the
                // sum.
                checksum = Convert.ToInt32(medicareNumber.Substring(8, 1));

                for (int i = 0; i <= 7; i++)
                {
                    individual = Convert.ToInt32(medicareNumber.Substring(i, 1));
                    sum += individual * multipliers[i];
                }

                // For 2123456701: 2*1+1*3+2*7+3*9+4*1+5*3+6*7+7*9 = 170, and 170 % 10 = 0 equals
                // the ninth digit 0, so result is true. The last digit is 1, so true is returned.
                if (checksum == sum % 10)
                    result = true;

                // This runs after the checksum, so a number with a correct check digit still fails
                // when its last digit is 0.
                if (Convert.ToInt32(medicareNumber.Substring(9, 1)) == 0)
                    throw new ArgumentException(string.Format("Invalid Medicare number - the last digit must not be 0 : {0}", medicareNumber));

                return result;
            }
            catch (Exception ex)
            {
                return false;
            }
        }

        /// <summary>
        /// The outcome rests only on the library's Luhn check-digit routine; no length or character
        /// test is added here.
        /// </summary>
        private static bool ValidateHealthIdentierChecksum(string healthIdentifier)
        {
            return Nehta.VendorLibrary.Common.Validation.ValidateLuhnCheckDigit(healthIdentifier);
        }

        /// <summary>
        /// Only shows a modal warning with an OK button; it returns nothing and checks nothing.
        /// </summary>
        public static void DisplayHPIIVaidationErrorMessage()
        {
            DevExpress.XtraEditors.XtraMessageBox.Show("A Health Provider Identifier for Individuals (HPI-I) is required to perform this action. Please set your HPI-I (in Options -> User Administration) or select a practitioner with an HPI-I.", "HI Service Error", MessageBoxButtons.OK, MessageBoxIcon.Warning);
        }
    }

}

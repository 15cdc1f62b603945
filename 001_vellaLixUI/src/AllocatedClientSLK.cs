/*
 * Builds a client code string from last name, given name, birth date and gender, and records
 * whether those inputs were complete. Callers set the name, BirthDate and Gender properties, then
 * call GenerateClientSLK, which returns the code and sets IsValid and Remarks as side effects. A
 * missing input does not stop generation: it prefixes the result with ERROR- and appends a note to
 * Remarks.
 */
using System;
using System.Text.RegularExpressions;

namespace vellaLix.UI
{
    public class AllocatedClientSLK
    {
        #region FIELDS

        private string _FirstName;
        private bool _invalid;
        private bool _isProcessed;
        private DateTime _birthDate;
        private string _clientGUID;
        private string _encodedSLK;
        private string _gender;
        private string _lastName;
        private string _newClientSLK;
        private string _remarks;

        #endregion FIELDS

        #region METHODS

        public AllocatedClientSLK()
        {
        }

        public string GenerateClientSLK()
        {
            // Drops every character that is not an ASCII letter, so spaces, hyphens and
            // apostrophes never count toward the lengths tested below.
            Regex re = new Regex("[^a-zA-Z]");
            string strSLK = string.Empty;
            string strFirstFive = string.Empty;
            string strFirstThree = string.Empty;
            string strDOB = string.Empty;
            string strGender = string.Empty;
            DateTime parsedDate;

            // Cleared first because each check below appends to Remarks; otherwise notes from an
            // earlier call would pile up.
            Remarks = string.Empty;

            if (string.IsNullOrEmpty(LastName))
            {
                strFirstFive = string.Empty;
                strSLK = "ERROR-";
                Remarks = "* missing Lastname  ";
            }
            else
                strFirstFive = re.Replace(LastName, "").ToUpper();

            // Takes the 2nd, 3rd and 5th letters and pads short names with 2; e.g. Smithers gives
            // MIH, Lee gives EE2, Li gives I22.
            switch (strFirstFive.Length)
            {
                // Also catches a LastName that has no letters at all, which yields 999 but adds no
                // error note.
                case int n when (n >= byte.MinValue) && (n <= 1):
                    {
                        strFirstFive = "999";
                        break;
                    }

                case int n when n == 2:
                    {
                        strFirstFive = string.Format("{0}{1}{2}", strFirstFive.Substring(1, 1), "2", "2");
                        break;
                    }

                case int n when ((n >= 3) && (n <= 4)):
                    {
                        strFirstFive = string.Format("{0}{1}{2}", strFirstFive.Substring(1, 1), strFirstFive.Substring(2, 1), "2");
                        break;
                    }

                default:
                    {
                        strFirstFive = string.Format("{0}{1}{2}", strFirstFive.Substring(1, 1), strFirstFive.Substring(2, 1), strFirstFive.Substring(4, 1));
                        break;
                    }
            }

            if (string.IsNullOrEmpty(FirstName))
            {
                strFirstThree = string.Empty;
                strSLK = "ERROR-";
                Remarks = Remarks + "* missing Given Name  ";
            }
            else
                strFirstThree = re.Replace(FirstName, "").ToUpper();

            // Takes the 2nd and 3rd letters and pads with 2; e.g. John gives OH, Jo gives O2, and
            // zero or one letter gives 99.
            switch (strFirstThree.Length)
            {
                case int n when (n >= byte.MinValue) && (n <= 1):
                    {
                        strFirstThree = "99";
                        break;
                    }

                case int n when n == 2:
                    {
                        strFirstThree = string.Format("{0}{1}", strFirstThree.Substring(1, 1), "2");
                        break;
                    }

                default:
                    {
                        strFirstThree = string.Format("{0}{1}", strFirstThree.Substring(1, 1), strFirstThree.Substring(2, 1));
                        break;
                    }
            }

            if (!DateTime.TryParse(BirthDate.ToString(), out parsedDate))
            {
                strSLK = "ERROR-";
                Remarks = Remarks + "* invalid Birthdate  ";
            }
            else
            {
                // An unset DateTime has year 1, so this test is what catches a BirthDate that was
                // never assigned.
                if (parsedDate.Year <= 1) // default date value
                {
                    strSLK = "ERROR-";
                    Remarks = Remarks + "* invalid Birthdate  ";
                }
            }
            // Formatted even when flagged, so an unset date still adds 01010001; 5 March 1980
            // gives 05031980.
            strDOB = BirthDate.ToString("ddMMyyyy");

            // Gender is copied as given, with no check on length or value; only null or empty
            // becomes 9.
            if (string.IsNullOrEmpty(Gender))
            {
                strGender = "9";
                strSLK = "ERROR-";
                Remarks = Remarks + "* invalid Gender value  ";
            }
            else
                strGender = Gender;

            IsValid = true;
            // strSLK is non-empty only when some check above set ERROR-, so this one test decides
            // validity.
            if (!string.IsNullOrEmpty(strSLK))
            {
                IsValid = false;
            }
            else
                Remarks = "Success!";

            // E.g. Smithers, John, 5 March 1980 and gender 1 give MIHOH050319801; with no gender,
            // ERROR-MIHOH050319809.
            return strSLK +
                          string.Format("{0}{1}{2}{3}",
                                        strFirstFive,
                                        strFirstThree,
                                        strDOB,
                                        strGender);
        }

        #endregion METHODS

        #region PROPERTIES

        public DateTime BirthDate
        {
            get => _birthDate;

            set => _birthDate = value;
        }

        public string ClientGUID
        {
            get => _clientGUID;

            set => _clientGUID = value;
        }

        public string EncodedSLK
        {
            get => _encodedSLK;

            set => _encodedSLK = value;
        }

        public string FirstName
        {
            get => _FirstName;

            set => _FirstName = value;
        }

        public string Gender
        {
            get => _gender;

            set => _gender = value;
        }

        public bool IsProcessed
        {
            get => _isProcessed;

            set => _isProcessed = value;
        }

        /// <summary>
        /// Stored in _invalid; true means the last GenerateClientSLK call found no missing or
        /// invalid input.
        /// </summary>
        public bool IsValid
        {
            get => _invalid;

            set => _invalid = value;
        }

        public string LastName
        {
            get => _lastName;

            set => _lastName = value;
        }

        /// <summary>
        /// String.Format turns null parts into empty text, so unset names leave just the space.
        /// </summary>
        public string Name
        {
            get => string.Format("{0} {1}", FirstName, LastName);
        }

        public string NewClientSLK
        {
            get => _newClientSLK;

            set => _newClientSLK = value;
        }

        public string Remarks
        {
            get => _remarks;

            set => _remarks = value;
        }

        #endregion PROPERTIES
    }
}

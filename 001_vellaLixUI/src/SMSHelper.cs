/*
 * Works out the SMS settings for the UI from the shared MyApplication.MPS settings: the provider,
 * the reply option, the country code and the login credentials. The constructor reads the provider
 * name once and fixes Provider and ReplyOption from it. SMSUsername and SMSPassword re-read the
 * provider name on every access, so they follow later changes to that setting while Provider does
 * not. SMSDetailsEntered uses both credential getters to report whether login details are present.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;
using ApplicationEnums = vellaLix.MPPresenter.ApplicationEnums;

namespace vellaLix.UI
{
    public class SMSHelper : ISMSHelper
    {
        private string _countryID;

        private ApplicationEnums.SMSProvider _sMSProvider;

        private int _replyOption;

        public SMSHelper()
        {
            // A null provider name becomes empty and matches no case, so Provider and ReplyOption
            // keep their defaults: enum value 0 and 0.
            switch (MyApplication.MPS.SMSProvider ?? "")
            {
                case "SMSGlobal":
                    Provider = ApplicationEnums.SMSProvider.SMSGlobal;
                    ReplyOption = MyApplication.MPS.SMSGlobalReplies;
                    break;
                case "SMSCentral":
                    {
                        Provider = ApplicationEnums.SMSProvider.SMSCentral;
                        bool disableAllReplies = MyApplication.MPS.DisableAllReplies;
                        if (disableAllReplies)
                        {
                            // For SMSCentral, -1 marks replies as disabled and 0 otherwise. For
                            // SMSGlobal, the value is copied straight from SMSGlobalReplies.
                            ReplyOption = -1;
                        }
                        else
                        {
                            ReplyOption = 0;
                        }

                        break;
                    }
            }
        }

        public string CountryID
        {
            get
            {
                string left;
                // A null or empty stored value falls back to the configured CountryCode converted
                // to a string. Setting CountryID to "" therefore brings back the configured code.
                if (Information.IsNothing(_countryID) | Operators.CompareString(_countryID, string.Empty, false) == 0)
                {
                    left = Conversions.ToString(MyApplication.MPS.CountryCode);
                }
                else
                {
                    left = _countryID;
                }

                return left;
            }
            set
            {
                _countryID = value;
            }
        }

        public bool SMSDetailsEntered()
        {
            bool result;
            // The password is checked before the username, and either one empty gives false.
            // Operators.CompareString treats null as equal to empty, so a null credential also
            // counts as missing.
            if (Operators.CompareString(SMSPassword, string.Empty, false) == 0)
            {
                result = false;
            }
            else if (Operators.CompareString(SMSUsername, string.Empty, false) == 0)
            {
                result = false;
            }
            else
            {
                result = true;
            }

            return result;
        }

        public string SMSUsername
        {
            get
            {
                string result;
                switch (MyApplication.MPS.SMSProvider ?? "")
                {
                    case "SMSGlobal":
                        result = MyApplication.MPS.SMSAUUsername;
                        break;
                    case "SMSCentral":
                        // Returns the stored username when it is non-empty and string.Empty
                        // otherwise, so a null SMSCentral username comes back as empty. Any other
                        // provider name gives "".
                        result = Operators.CompareString(MyApplication.MPS.SMSCentralUsername, string.Empty, false) != 0 ? MyApplication.MPS.SMSCentralUsername : string.Empty;
                        break;
                    default:
                        result = "";
                        break;
                }

                return result;
            }
        }

        public string SMSPassword
        {
            get
            {
                string result;
                switch (MyApplication.MPS.SMSProvider ?? "")
                {
                    case "SMSGlobal":
                        // The SMSGlobal password is returned as stored, without the empty
                        // normalisation used for SMSCentral.
                        result = MyApplication.MPS.SMSAUPassword;
                        break;
                    case "SMSCentral":
                        result = Operators.CompareString(MyApplication.MPS.SMSCentralPassword, string.Empty, false) != 0 ? MyApplication.MPS.SMSCentralPassword : string.Empty;
                        break;
                    default:
                        result = "";
                        break;
                }

                return result;
            }
        }

        /// <summary>
        /// Set once by the constructor from the provider name at construction time and not re-read
        /// afterwards.
        /// </summary>
        public ApplicationEnums.SMSProvider Provider
        {
            get
            {
                return _sMSProvider;
            }

            set
            {
                _sMSProvider = value;
            }
        }

        public int ReplyOption
        {
            get
            {
                return _replyOption;
            }

            set
            {
                _replyOption = value;
            }
        }
    }
}

// Stand-in for the SMS provider's credit-key service, a billing service that can't be had here. Like every
// billing stand-in it answers unpaid: no key carries credits, none is valid and none names a clinic.
namespace SMSCredit
{
    public static class CreditService
    {
        public static int CreditsOf(string key) { return 0; }
        public static bool IsValid(string key) { return false; }
        public static string ClinicOf(string key) { return string.Empty; }
    }
}

// Stand-in for MP_GetLic.exe, the licence checker that CalteBex.CheckLicense2 starts.
// The maker's licence service can't be had here, so this checker always refuses:
// it exits with 1011 ("not licensed") whatever it is given.
static class Program
{
    static int Main(string[] args)
    {
        System.Console.Error.WriteLine("MP_GetLic: no licence for this computer.");
        return 1011;
    }
}

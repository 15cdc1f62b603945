// Stand-in for caltebexmanager.exe, the licence manager (activation, release, updates,
// remote support). The maker's licence, update and support services can't be had here:
// activation and release are refused (exit 2: neither 1 "activated" nor 3 "already licensed",
// so MyApplication.ShowActivateForm reads Cancel); "update" finds no update and "support"
// finds no support session (exit 0).
static class Program
{
    static int Main(string[] args)
    {
        string command = args.Length > 0 ? args[0].ToLowerInvariant() : "activate";
        switch (command)
        {
            case "update":
                System.Console.WriteLine("caltebexmanager: no update is available.");
                return 0;
            case "support":
                System.Console.WriteLine("caltebexmanager: remote support is not available ({0}).", string.Join(" ", args, 1, args.Length - 1));
                return 0;
            case "release":
                System.Console.Error.WriteLine("caltebexmanager: there is no licence to release.");
                return 2;
            default:
                System.Console.Error.WriteLine("caltebexmanager: activation refused, the licence service is not available.");
                return 2;
        }
    }
}

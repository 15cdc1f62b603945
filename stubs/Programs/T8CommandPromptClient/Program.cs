// Stand-in for Tyro's T8CommandPromptClient.exe. CalteBex.Config.TyroEftposAvailable only
// checks that it exists under {InstallDir}\bin; run, it takes its arguments and exits.
static class Program
{
    static int Main(string[] args)
    {
        System.Console.WriteLine("T8CommandPromptClient: " + string.Join(" ", args));
        return 0;
    }
}

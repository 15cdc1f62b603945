// Stand-in for Microsoft Outlook (OUTLOOK.EXE), found through
// HKLM\Software\Microsoft\Windows\CurrentVersion\App Paths\OUTLOOK.EXE. It takes the
// arguments it is started with (a message or item to open) and exits.
static class Program
{
    static int Main(string[] args)
    {
        System.Console.WriteLine("Outlook: " + string.Join(" ", args));
        return 0;
    }
}

// Stand-in for vellaLixUpdater.exe, the update checker that MainForm starts with
// "-upGradeCheckOK -quickcheck -justcheck -noerr". The maker's update service can't be had
// here, so it reports that no update is available: exit 0 (2 would mean "update available").
static class Program
{
    static int Main(string[] args)
    {
        System.Console.WriteLine("vellaLixUpdater: no update is available.");
        return 0;
    }
}

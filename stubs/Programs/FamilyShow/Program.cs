// Stand-in for FamilyShow.exe, the genogram program that ClientForm starts with
// /F file /CF first /CL last /CB birth /CG gender /G guid. It takes the arguments, says what
// it was asked to open, and exits.
static class Program
{
    static int Main(string[] args)
    {
        System.Console.WriteLine("FamilyShow: genogram for " + string.Join(" ", args));
        return 0;
    }
}

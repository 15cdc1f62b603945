// Stand-in for Tyro's Configuration.exe (terminal pairing), started by Options_Tyro from
// {InstallDir}. There is no terminal to pair with here: it says so and exits.
static class Program
{
    static int Main(string[] args)
    {
        System.Console.WriteLine("Tyro Configuration: no terminal to configure.");
        return 0;
    }
}

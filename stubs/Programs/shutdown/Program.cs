// Stand-in for Windows' shutdown.exe, which WindowsController asks to log off, restart, power off or
// hibernate the computer (/l /r /s /p /h, /f to force). It writes the request it was given to
// shutdown.log beside itself and ends; it never powers off, restarts or logs off this machine.
using System;
using System.IO;

static class Program
{
    static int Main(string[] args)
    {
        string line = DateTime.Now.ToString("s") + " " + string.Join(" ", args);
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shutdown.log"), line + Environment.NewLine);
        Console.WriteLine("shutdown: request recorded: " + string.Join(" ", args));
        return 0;
    }
}

''' <summary>
''' The system-requirements checker (BPSystemReq.exe, started from Options > System): it reports
''' the machine's operating system, memory and .NET / Mono run-time.
''' </summary>
Module SystemReq

    ''' <summary>
    ''' Prints the operating system with its bitness, the machine name and processor count, and
    ''' physical memory in whole megabytes, each divided by 1024*1024 with integer division. It
    ''' looks up the Mono runtime type, and its non-public static GetDisplayName only when that type
    ''' exists, to add a Mono version; it always returns 0.
    ''' </summary>
    Function Main() As Integer
        Dim info As New Microsoft.VisualBasic.Devices.ComputerInfo
        Console.WriteLine("Operating system: " & Environment.OSVersion.VersionString & If(Environment.Is64BitOperatingSystem, " (64-bit)", " (32-bit)"))
        Console.WriteLine("Computer:         " & Environment.MachineName & ", " & Environment.ProcessorCount & " processor(s)")
        Console.WriteLine(String.Format("Memory:           {0:N0} MB, {1:N0} MB free", info.TotalPhysicalMemory \ (1024 * 1024), info.AvailablePhysicalMemory \ (1024 * 1024)))
        Dim mono = Type.GetType("Mono.Runtime")
        Dim monoVersion = If(mono Is Nothing, Nothing, mono.GetMethod("GetDisplayName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static))
        Console.WriteLine("Run-time:         .NET " & Environment.Version.ToString & If(monoVersion Is Nothing, "", ", Mono " & CStr(monoVersion.Invoke(Nothing, Nothing))))
        Return 0
    End Function

End Module

Imports System.IO

Namespace vellaLix.UI
''' <summary>
''' Asks the system to log off, restart, power off or suspend the computer, as the user chose when
''' closing the program. The request goes to shutdown.exe: the one beside the program where there is one,
''' otherwise the system's own (on Windows only).
''' </summary>
Public Class WindowsController

    Public Shared Sub ExitWindows(how As RestartOptions, force As Boolean)
        Dim args As String
        Select Case how
            Case RestartOptions.LogOff
                args = "/l"
            Case RestartOptions.Reboot
                args = "/r /t 0"
            Case RestartOptions.ShutDown
                args = "/s /t 0"
            Case RestartOptions.PowerOff
                args = "/p"
            Case RestartOptions.Hibernate, RestartOptions.Suspend
                args = "/h"
            Case Else
                Exit Sub
        End Select
        If force Then args &= " /f"

        Dim program As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "shutdown.exe")
        If Not File.Exists(program) Then
            ' Only Windows has a system shutdown.exe to ask; elsewhere nothing is requested.
            If Environment.OSVersion.Platform <> PlatformID.Win32NT Then Exit Sub
            program = Path.Combine(Environment.SystemDirectory, "shutdown.exe")
        End If
        Dim info As New ProcessStartInfo(program, args) With {.UseShellExecute = False, .CreateNoWindow = True}
        Using p As Process = Process.Start(info)
            p.WaitForExit()
        End Using
    End Sub

End Class
End Namespace

' Answers licensing questions by running the MP_GetLic.exe helper beside the program and judging
' its exit code, and by reading the License, Subscription and ComputerKey values under
' Config.RegistryBase_App. GetUserLicense fills the shared UserLicense field, which HasFullLicense
' and GetLicense refresh before reading.
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

Public Class CalteBex

    Private Shared UserLicense As String
    Private Shared Sub GetUserLicense()
        UserLicense = My.Computer.Registry.GetValue(Config.RegistryBase_App, "License", "")
    End Sub

    Public Shared Function CheckLicense2() As Boolean
        Try
            Dim proc As Process = Process.Start(Application.StartupPath & "\MP_GetLic.exe")
            ' Every branch leaves the loop, so its body runs only once.
            While True
                proc.WaitForExit()
                Dim toto = proc.ExitCode
                ' On Unix an exit status keeps only its low 8 bits: 1011 arrives as 243.
                If proc.ExitCode = 1011 OrElse proc.ExitCode = (1011 And &HFF) Then
                    Exit Try
                ElseIf proc.ExitCode = 1020 Then
                    XtraMessageBox.Show("Only win 7 or abouve", "Manage Programing", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Try
                Else
                    ' Any exit code other than 1011 or 1020 counts as licensed.
                    Return True
                End If
            End While
        Catch ex As Exception
            XtraMessageBox.Show(String.Format("Error be satbltt licensed>> {0}", ex.Message()), "Manage Programing", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached after exit code 1011, after 1020, or after an exception.
        Return False

    End Function

    Public Shared Function HasFullLicense() As Boolean
        UserLicense = ""
        GetUserLicense()
        ' ToUpper makes the prefix check ignore case, so an empty license gives False.
        Return UserLicense.ToUpper().StartsWith("V1MP")
    End Function

    Public Shared Function GetLicense() As String
        GetUserLicense()
        Return UserLicense
    End Function

    Public Shared Function IsSubscription() As Boolean
        ' CBool parses the stored text, so "True" gives True, and a missing value falls back to
        ' "False".
        Return CBool(My.Computer.Registry.GetValue(Config.RegistryBase_App, "Subscription", "False"))
    End Function


    Public Shared Function ComputerKey() As String
        Return CStr(My.Computer.Registry.GetValue(Config.RegistryBase_App, "ComputerKey", ""))
    End Function

End Class

Imports System.IO

' The programs the code starts from its own folder (issue 11). Under the test host,
' Application.StartupPath is the host's folder, not this bin folder, so each test puts the
' program the build copied here beside the host for the length of the call.
Public Class ProgramsTests

    Friend Shared Function PlaceBesideProgram(name As String) As String
        Dim target = Path.Combine(System.Windows.Forms.Application.StartupPath, name)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), target, True)
        Return target
    End Function

    <Fact>
    Public Sub LicenceCheckRefusesWithTheCheckerBesideTheProgram()
        Dim placed = PlaceBesideProgram("MP_GetLic.exe")
        Try
            Assert.False(CalteBex.CalteBex.CheckLicense2())
        Finally
            File.Delete(placed)
        End Try
    End Sub

End Class

Namespace vellaLix.UI
''' <summary>
''' The practitioners chosen for a custom report's {userids} value: their user IDs joined by commas,
''' kept once for the program.
''' </summary>
Public Class PractitionersSelected

    Private Shared _instance As PractitionersSelected

    Public Shared Property Practitioners As String = String.Empty

    Private Sub New()
    End Sub

    Public Shared Function GetSingleton() As PractitionersSelected
        If _instance Is Nothing Then _instance = New PractitionersSelected
        Return _instance
    End Function

End Class
End Namespace

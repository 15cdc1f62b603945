' Trims client names to the configured maximum length, which is read once when the class is first
' used.
Imports DevExpress.XtraEditors.DXErrorProvider


Namespace vellaLix.UI
Friend Class HIServiceHelper
    Private Shared _maxNameLength As Integer = MPHIServiceDefaultSettings.Instance().MaxLengthClientName

    Public Shared Function FormatName(name As String) As String
        Return name.Substring(0, Math.Min(name.Length, _maxNameLength))
    End Function
End Class
End Namespace

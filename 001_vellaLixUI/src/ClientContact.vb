' Opens client contact forms centered on screen: a modeless phone-call form, and modal document
' and email forms whose dialog result is returned to the caller. Each method uses the form's
' parameterless constructor when the client GUID is empty, and otherwise passes the client on.
Imports vellaLix.MPPresenter.PhoneCall
Namespace vellaLix.UI
Public Class ClientContact

    Sub ProcessPhoneCall(ByVal ClientGUID As Guid, Optional ByVal ClientName As String = "")

        Dim p As New vellaLix.MPPresenter.PhoneCall
        p.ClientGUID = ClientGUID
        p.ClientName = ClientName
        Dim f As Form
        ' Nothing converts to Guid.Empty here, so an empty GUID opens a blank form and the name
        ' set above is dropped.
        If p.ClientGUID = Nothing Then
            f = New ClientPhoneCall()
        Else
            f = New ClientPhoneCall(p)
        End If

        f.StartPosition = FormStartPosition.CenterScreen
        ' Show returns at once and the form is left open.
        f.Show()

    End Sub

    Function AddDocument(ByVal ClientGUID As Guid) As DialogResult

        Dim f As Form

        If ClientGUID = Nothing Then
            f = New ClientDocumentAdd
        Else
            f = New ClientDocumentAdd(ClientGUID)
        End If

        f.StartPosition = FormStartPosition.CenterScreen

        AddDocument = f.ShowDialog()
        ' A form shown with ShowDialog is only hidden when it closes, so it is disposed here after
        ' its result is captured.
        f.Dispose()
    End Function

    Function AddEmail(ByVal ClientGUID As Guid) As DialogResult

        Dim f As Form

        If ClientGUID = Nothing Then
            f = New ClientEmailAdd
        Else
            f = New ClientEmailAdd(ClientGUID)
        End If

        f.StartPosition = FormStartPosition.CenterScreen
        AddEmail = f.ShowDialog()
        f.Dispose()

    End Function

End Class
End Namespace

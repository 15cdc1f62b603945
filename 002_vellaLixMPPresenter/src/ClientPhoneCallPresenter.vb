Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Records a phone call (or other message) with a client as a Contacts row of the phone call
''' contact type: the notes, and the call's length when it was timed.
''' </summary>
Public Class ClientPhoneCallPresenter

    Public Const PhoneCallContactTypeID As Integer = 1

    Private _view As IClientPhoneCall

    Public Sub New(ByVal view As IClientPhoneCall)
        _view = view
        ' Current clients and prospects that the user may see.
        _view.ClientList = PermissionsManager.ClientList(False, True, False, False, False)
    End Sub

    ''' <summary>
    ''' Saves the view's call: a new Contacts row the first time, the same row after that.
    ''' </summary>
    Public Sub SaveCall()
        Dim phoneCall As PhoneCall = _view.PhoneCall
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim contact As Contacts = Nothing
            If phoneCall.PhoneCallGUID <> Guid.Empty Then contact = uow.GetObjectByKey(Of Contacts)(phoneCall.PhoneCallGUID)
            If contact Is Nothing Then
                contact = New Contacts(uow)
                contact.ContactTypes = ClientDocumentSave.GetContactType(uow, PhoneCallContactTypeID, "Phone Call")
                contact.ContactDate = Today
                contact.ContactTime = Now
                If Not IsNothing(PermissionsManager.CurrentUser) Then contact.UserID = PermissionsManager.CurrentUser.UserID
            End If
            contact.Client = uow.GetObjectByKey(Of Client)(phoneCall.ClientGUID)
            If phoneCall.TimeElapsed > 0 Then
                Dim length As TimeSpan = TimeSpan.FromSeconds(phoneCall.TimeElapsed)
                contact.MessageDetail = String.Format("{0}{1}(Call length {2:hh\:mm\:ss})", phoneCall.CallNotes, vbNewLine, length)
            Else
                contact.MessageDetail = phoneCall.CallNotes
            End If
            uow.CommitChanges()
            phoneCall.PhoneCallGUID = contact.ContactGUID
        End Using
    End Sub

End Class

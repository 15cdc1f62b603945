' Shows one client's phone numbers in a grid and lets the user open an SMS dialog for that client.
' The constructor stores the caller's session and client GUID, then binds the grid to a view built
' from them. The grid's edit hook reads each row's mobile flag to pick an enabled or disabled
' button editor for the number cell.
Imports DevExpress.Xpo
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class ClientPhoneNumbersView

    Private _session As New UnitOfWork
    Private _clientGUID As String

    Public Sub New(ByVal session As UnitOfWork, ByVal clientGUID As String, ByVal clientName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        ' The field's own UnitOfWork is replaced here, and GetClientPhones reads _session, so this
        ' must run before the grid is bound.
        _session = session

        labelClient.Text = clientName
        _clientGUID = clientGUID
        gcPhones.DataSource = GetClientPhones(clientGUID)

    End Sub


    Public Function GetClientPhones(ByVal clientGUID As String) As XPView

        Dim view As New XPView(_session, GetType(Phone))
        view.Properties.AddRange(New ViewProperty() { _
                  New ViewProperty("PhoneGUID", SortDirection.None, "PhoneGUID", False, True), _
                  New ViewProperty("IsMobilePhoneType", SortDirection.None, "PhoneType.IsMobilePhoneType", False, True), _
                  New ViewProperty("PhoneNo", SortDirection.None, "PhoneNo", False, True) _
         })
        ' Filters through each Phone's Client reference, so only this client's phones load.
        view.Criteria = New BinaryOperator("Client.ClientGUID", clientGUID, BinaryOperatorType.Equal)
        Return view

    End Function

    Private Sub repoSMSSendBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoSMSSendBE.ButtonClick

        ' New Guid throws if the stored string is not in GUID format.
        Using frmSMSSingle As New SMSSingle(New Guid(_clientGUID), Guid.Empty, 0, labelClient.Text)

            frmSMSSingle.ShowDialog()

        End Using

    End Sub

    Private Sub gvPhones_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles gvPhones.CustomRowCellEdit

        If e.Column.Equals(colPhoneNo) Then
            ' Mobile-type rows get the working SMS button and all others get the disabled one.
            If gvPhones.GetRowCellValue(e.RowHandle, colMobilePhoneType).Equals(True) Then
                e.RepositoryItem = repoSMSSendBE
            Else
                e.RepositoryItem = repoSMSSendBE_Disabled
            End If
        End If

    End Sub

End Class
End Namespace

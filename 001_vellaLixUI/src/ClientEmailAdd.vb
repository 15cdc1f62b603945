' Files an e-mail for a client: the client is picked from a drop-down and the file is chosen with
' a dialog. Picking an .eml file parses it so its sender and subject show on the form. On save, a
' parsed message goes through ClientEmailSave and any other file goes through ClientDocumentSave
' as a plain document. _clientGUID, kept by the drop-down's change handler, and _message, set when
' a file is picked, carry these choices to btnSave_Click.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Files an e-mail (.eml or .msg file) as a document of a client.
''' </summary>
Public Class ClientEmailAdd

    ''' <summary>
    ''' Guid.Empty means no client is selected, and btnSave_Click refuses to save in that case.
    ''' </summary>
    Private _clientGUID As Guid
    Private _message As LumiSoft.Net.Mime.Mime

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        With ddClientList.Properties
            .ValueMember = "ClientGUID"
            .DisplayMember = If(My.MyApplication.MPS.ClientNameLastFirst, "ClientLastFirstName", "ClientFirstLastName")
            .DataSource = Data.PermissionsManager.ClientList(False, True, False, False, False)
            .NullText = "<Select a Client>"
        End With
    End Sub

    Public Sub New(ClientGUID As Guid)
        Me.New()
        ' Setting EditValue fires EditValueChanged, which sets _clientGUID and the form title.
        ddClientList.EditValue = ClientGUID
    End Sub

    Private Sub ddClientList_EditValueChanged(sender As Object, e As EventArgs) Handles ddClientList.EditValueChanged
        If ddClientList.EditValue Is Nothing OrElse IsDBNull(ddClientList.EditValue) Then
            _clientGUID = Guid.Empty
            Me.Text = "Email - No Client Selected"
        Else
            _clientGUID = CType(ddClientList.EditValue, Guid)
            Me.Text = "Email - " & ddClientList.Text
        End If
    End Sub

    Private Sub beFile_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beFile.ButtonClick
        Using dlg As New OpenFileDialog
            dlg.Title = "Select the e-mail to file"
            dlg.Filter = "E-mail messages (*.eml;*.msg)|*.eml;*.msg|All files (*.*)|*.*"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            beFile.Text = dlg.FileName
        End Using
        ' Cleared on every pick so that an earlier message is never saved with a new file.
        _message = Nothing
        lblFrom.Text = ""
        lblSubject.Text = ""
        ' An .eml message is read so that its sender and subject describe the document.
        If beFile.Text.EndsWith(".eml", StringComparison.OrdinalIgnoreCase) Then
            Try
                _message = LumiSoft.Net.Mime.Mime.Parse(beFile.Text)
                lblFrom.Text = "From: " & _message.MainEntity.From.ToAddressListString
                lblSubject.Text = "Subject: " & _message.MainEntity.Subject
            Catch ex As Exception
                XtraMessageBox.Show("The e-mail could not be read." & vbNewLine & ex.Message, "Add Email", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If _clientGUID = Guid.Empty Then
            XtraMessageBox.Show("Please select a client", "Add Email", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Setting DialogResult to None stops this click from closing the form, so the user can
            ' correct the input.
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If Not IO.File.Exists(beFile.Text) Then
            XtraMessageBox.Show("Please select the e-mail file", "Add Email", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        If _message IsNot Nothing Then
            Call New ClientEmailSave().SaveEmail(_clientGUID, _message)
        Else
            Call New ClientDocumentSave().SaveDocumentProcess(_clientGUID, beFile.Text, IO.Path.GetFileName(beFile.Text), ApplicationEnums.ContactType.Document)
        End If
        ' An open client form reloads its contacts so the new entry shows there at once.
        If Not IsNothing(My.Application.OpenForms("ClientForm")) Then
            CType(My.Application.OpenForms("ClientForm"), ClientForm).cControl.RefreshContacts()
        End If
    End Sub

End Class
End Namespace

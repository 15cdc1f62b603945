' A dialog that gathers email options: which recipients get the message, the attachment type, the
' message body and any extra files to attach. The constructor uses an XPO unit of work to look up
' the client, the referenced client or the current referral, then sets checkbox captions, tooltips
' and enabled states for the invoice, third-party invoice and referral cases. Extra files go into
' an in-memory DataTable bound to the attachments grid, and the last folder used is kept in a
' registry value. After the dialog closes with DialogResult.OK, the caller reads Recipients,
' AttachmentType, MessageBody, AllowSendToClient and AttachmentList.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class EmailDetails
    ''' <summary>
    ''' Only btnOK_Click or the property setters assign _recipients, _attachmentType and
    ''' _messageBody, so after Cancel they stay Nothing or 0. Only the non-invoice referral path
    ''' assigns _referrerEmail, and only when the referrer has an address.
    ''' </summary>
    Private _subjectLine As String,
            _clientEmail As String,
            _referencedEmail As String,
            _referrerEmail As String,
            _attachmentList As DataTable,
            _recipients() As String,
            _attachmentType As Integer,
            _messageBody As String

    Public Property AttachmentList() As DataTable
        Get
            Return _attachmentList
        End Get
        Set(ByVal value As DataTable)
            _attachmentList = value
        End Set
    End Property

    ''' <summary>
    ''' True when the attachments grid view reports at least one row. It reads the view, not
    ''' _attachmentList.
    ''' </summary>
    Public ReadOnly Property WithMultipleAttachments As Boolean
        Get
            Return gvAttachments.RowCount > 0
        End Get
    End Property

    Public Sub New(ByVal subject As String,
                   ByVal clientGUID As Guid,
                   ByVal clientEmailAddress As String,
                   ByVal getAttachmentType As Boolean,
                   ByVal isExclusiveToPDF As Boolean,
                   ByVal isInvoice As Boolean,
                   ByVal isThirdPartyInvoice As Boolean,
                   ByVal thirdPartyInvoiceHasMultipleClients As Boolean,
                   ByVal referencedClientGUID As Guid,
                   ByVal referencedClientEmailAddress As String)

        InitializeComponent()

        Icon = My.Resources.bpa

        ' This unit of work is only used for lookups. Nothing is saved or committed through it.
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        _subjectLine = subject
        _clientEmail = clientEmailAddress
        _referencedEmail = referencedClientEmailAddress

        ' With an empty GUID, none of the recipient setup runs and the checkboxes keep their
        ' designer text and state.
        If clientGUID <> Guid.Empty Then
            ' The name is read from c on both branches below, so a client with this GUID is
            ' expected to exist.
            Dim c As Client = uow.FindObject(Of Client)(Client.Fields.ClientGUID = clientGUID)

            If _clientEmail <> "" Then
                ' Invoices tick the client checkbox in advance, but only when the client has an
                ' address.
                If isInvoice Then
                    chkSendToClient.Checked = True
                End If
                chkSendToClient.Text = "Send to " & c.ClientFirstLastName & " (" & _clientEmail & ")"

            Else
                chkSendToClient.Text = "Send to " & c.ClientFirstLastName & " (Disabled - No email address)"
                chkSendToClient.Enabled = False
            End If

            ' Invoices hide the referrer item. Third-party invoices keep the referenced-client
            ' item, while plain invoices hide it. Non-invoice emails hide the referenced item and
            ' offer the current referrer instead.
            If isInvoice Then
                lciSendToReferrer.HideToCustomization()
                If isThirdPartyInvoice Then
                    ' With several clients there is no single referenced address, so the checkbox
                    ' is made read-only and its caption explains why.
                    If thirdPartyInvoiceHasMultipleClients Then
                        chkSendToReferenced.Text = "Send to disabled - Multiple Clients"
                        chkSendToReferenced.ReadOnly = True
                    Else
                        Dim cR As Client = uow.FindObject(Of Client)(Client.Fields.ClientGUID = referencedClientGUID)
                        If _referencedEmail <> "" Then
                            chkSendToReferenced.Text = "Send to " & cR.ClientFirstLastName & " (" & _referencedEmail & ")"
                        Else
                            chkSendToReferenced.Text = "Send to " & cR.ClientFirstLastName & " (Disabled - No email address)"
                            chkSendToReferenced.Enabled = False
                        End If
                    End If
                    chkSendToClient.ToolTip = "A third party email address can be saved in Data Maintenance > Third Party Billers and select the required third party"

                    chkSendToReferenced.ToolTip = "Only the primary email address for a client is displayed here. To change which email address is used, open the Client record > Contact Details > Email and select the Primary check box on the correct email address. Deselect the incorrect one. Click Save."
                Else
                    chkSendToClient.ToolTip = "Only the primary email address for a client is displayed here. To change which email address is used, open the Client record > Contact Details > Email and select the Primary check box on the correct email address. Deselect the incorrect one. Click Save."
                    lciSendToReferenced.HideToCustomization()
                End If
            Else
                lciSendToReferenced.HideToCustomization()

                ' The query returns the client's current referral. If there is none, the referrer
                ' checkbox keeps its designer text and state, and _referrerEmail stays Nothing.
                Dim r As Referral = uow.FindObject(Of Referral)(CriteriaOperator.Parse("Client.ClientGUID = ? AND IsCurrentReferral = ?",
                                                                                       clientGUID, True))
                If Not r Is Nothing Then
                    ' The referrer object and its email address must both be present before the
                    ' address is stored and offered.
                    If IsNothing(r.Referrers) = False AndAlso String.IsNullOrEmpty(r.Referrers.ReferrerEmail) = False Then

                        _referrerEmail = r.Referrers.ReferrerEmail
                        chkSendToReferrer.Text = "Send to " & r.ReferrersReferrerFullName & " (" & _referrerEmail & ")"
                    Else
                        chkSendToReferrer.Text = "Send to " & r.ReferrersReferrerFullName & " (Disabled - No email address)"
                        chkSendToReferrer.Enabled = False
                    End If
                End If

                chkSendToClient.ToolTip = "Email is sent to all email addresses for a client."
                chkSendToReferrer.ToolTip = "A Referrers email address can be saved in Data Maintenance > Referrers and select the required Referrer"
            End If
        End If


        ' The attachments grid group stays hidden until the link is clicked (see
        ' hleAttachFiles_Click).
        hleAttachFiles.Visible = True
        lcgAttachments.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        'create the grid table
        _attachmentList = New DataTable("Attachments")

        'create file columns
        Dim fileNameColumn As New DataColumn("FileName")
        ' Both columns are strings. FileSize holds display text from ReadableFileSize, such as
        ' "1.5KB", not a byte count.
        fileNameColumn.DataType = Type.GetType("System.String")

        Dim fileSizeColumn As New DataColumn("FileSize")
        fileSizeColumn.DataType = Type.GetType("System.String")

        ' populate columns
        _attachmentList.Columns.Add(fileNameColumn)
        _attachmentList.Columns.Add(fileSizeColumn)

        'clear/initialize table
        _attachmentList.Clear()

        'bind and display table
        gcAttachments.DataSource = _attachmentList

        ' Without an attachment-type choice, the attachment and message-body groups are hidden and
        ' the form shrinks to 440 pixels high.
        If Not getAttachmentType Then
            LayoutControlGroupAttachment.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlGroupMessageBody.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.Height = 440
        End If

        ' The radio group is forced to 0 and hidden, so AttachmentType comes back as 0.
        If isExclusiveToPDF Then
            rgrpAttachment.EditValue = 0
            LayoutControlGroupAttachment.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' OrElse skips the confirmation box when no extra recipients were typed. Otherwise it
        ' lists the addresses of the ticked checkboxes plus the typed ones. Choosing Cancel leaves
        ' the dialog open with nothing stored.
        If txtOtherRecipients.Text = "" OrElse XtraMessageBox.Show("This email will be sent to all of the following email addresses:" & Environment.NewLine &
                                                                   Environment.NewLine &
                                                                   CStr(If(chkSendToClient.Checked, _clientEmail & Environment.NewLine, "")) &
                                                                   CStr(If(chkSendToReferenced.Checked, _referencedEmail & Environment.NewLine, "")) &
                                                                   CStr(If(chkSendToReferrer.Checked, _referrerEmail & Environment.NewLine, "")) &
                                                                   txtOtherRecipients.Text, "Email Addresses", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) <> Windows.Forms.DialogResult.Cancel Then


            If CBool(chkSendToReferrer.EditValue) = True And _referrerEmail <> "" Then
                txtOtherRecipients.Text &= vbCrLf & _referrerEmail
            End If

            ' Lines splits the text at line breaks, giving one array entry per line, blank lines
            ' included.
            _recipients = txtOtherRecipients.Lines
            ' CInt converts the radio group's EditValue. With isExclusiveToPDF it was set to 0 in
            ' the constructor.
            _attachmentType = CInt(rgrpAttachment.EditValue)
            _messageBody = txtMessageBody.Text

            Me.DialogResult = DialogResult.OK
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' The constructor stores the subject but fills the text box only here, when the form loads.
    ''' </summary>
    Private Sub EmailSubjectLine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSubject.Text = _subjectLine
    End Sub


    Public Property Recipients() As String()
        Get
            Return _recipients
        End Get
        Set(ByVal Value As String())
            _recipients = Value
        End Set
    End Property

    Public Property AttachmentType() As Integer
        Get
            Return _attachmentType
        End Get
        Set(ByVal Value As Integer)
            _attachmentType = Value
        End Set
    End Property

    Public Property MessageBody() As String
        Get
            Return _messageBody
        End Get
        Set(ByVal Value As String)
            _messageBody = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads the checkbox live, so it reflects the state at the moment it is queried.
    ''' </summary>
    Public ReadOnly Property AllowSendToClient() As Boolean
        Get
            Return chkSendToClient.Checked
        End Get
    End Property

    Private Sub hleAttachFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hleAttachFiles.Click
        lcgAttachments.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub

    ''' <summary>
    ''' Falls back to the user's Documents folder when the registry value is missing or empty.
    ''' </summary>
    Private ReadOnly Property LastUsedFolder() As String
        Get
            Dim value As String = CalteBex.Config.GetRegistryValue("LastUsedFolder")

            If String.IsNullOrEmpty(value) Then
                value = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If

            Return value
        End Get
    End Property

    ''' <summary>
    ''' The suffix index is floor(log base 1024 of the size). For example, 1536 bytes gives a log of
    ''' about 1.06, so index 1, and 1536 / 1024 = 1.5 gives "1.5KB". Sizes of 0 use index 0 and give
    ''' "0B". The number is formatted with the current culture's decimal separator.
    ''' </summary>
    Private Function ReadableFileSize(ByVal size As Long) As String
        Dim s As Long = size
        Dim suffixes() As String = {"B", "KB", "MB", "GB", "TB", "PB"}
        Dim index As Integer = If(s > 0, Convert.ToInt32(Math.Floor(Math.Log(s, 1024))), 0)
        Dim rounded As Double = Math.Round(s / Math.Pow(1024, index), 1)

        Return String.Format("{0}{1}", rounded, suffixes(index))

    End Function

    Private Sub repoFilenameBE_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repoFilenameBE.ButtonClick
        ' handle browse button
        BrowseForFileToAttach()
    End Sub

    ''' <summary>
    ''' The registry folder is written before the file's length is read. A path that does not exist
    ''' raises an exception at Length, after the folder has already been saved. The same file can be
    ''' added more than once.
    ''' </summary>
    Public Sub AttachFile(filename As String)
        CalteBex.Config.SetRegistryValue("LastUsedFolder", My.Computer.FileSystem.GetFileInfo(filename).DirectoryName)
        Dim objFileInfo As New IO.FileInfo(filename)

        'create row
        Dim row As DataRow
        row = _attachmentList.NewRow()

        'set row values
        row("FileName") = filename
        row("FileSize") = ReadableFileSize(objFileInfo.Length)
        'add record
        _attachmentList.Rows.Add(row)
        ' Makes the grid show the row just added to the bound table.
        gcAttachments.RefreshDataSource()
    End Sub

    Private Sub BrowseForFileToAttach()
        With OpenFileDialog1
            ' Allows editing in the filename browse editor of the new-item row.
            Me.repoFilenameBE.ReadOnly = False
            .InitialDirectory = LastUsedFolder
            .Multiselect = False
            .FileName = ""
            .Filter = "All files (*.*)|*.*"
            .Title = "Please select a file..."
            .SupportMultiDottedExtensions = False
            .ShowReadOnly = False
            .ShowHelp = False


            ' Only a confirmed dialog with a chosen file name adds an attachment.
            If .ShowDialog = Windows.Forms.DialogResult.OK And .FileName <> "" Then
                AttachFile(.FileName)
            End If
        End With


    End Sub

    ''' <summary>
    ''' Processes pending window messages before a cell editor opens. The event is never cancelled
    ''' here.
    ''' </summary>
    Private Sub gvAttachments_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gvAttachments.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The new-item row gets the browse editor for the file name and a disabled remove button.
    ''' Existing rows get read-only text and a working remove button, so rows are added only by
    ''' browsing or AttachFile, never by typing.
    ''' </summary>
    Private Sub gvAttachments_CustomRowCellEdit(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gvAttachments.CustomRowCellEdit
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If e.Column.Name = "colDelete" Then
            If view.IsNewItemRow(e.RowHandle) Then
                e.RepositoryItem = repoDisabledRemoveBE
            Else
                e.RepositoryItem = repoRemoveBE
            End If
        End If

        If e.Column.Name = "colFilename" Then
            If view.IsNewItemRow(e.RowHandle) = False Then
                e.RepositoryItem = repoReadOnlyTE
            Else
                e.RepositoryItem = repoFilenameBE
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deleting through the view removes the focused row from the bound _attachmentList as well.
    ''' </summary>
    Private Sub repoRemoveBE_Click(sender As Object, e As EventArgs) Handles repoRemoveBE.Click
        gvAttachments.DeleteRow(gvAttachments.FocusedRowHandle)
    End Sub

End Class
End Namespace

' Shows a dialog for writing a new note, editing an existing one, or replying to a popup message,
' with every change held in one XPO UnitOfWork. The date constructor creates a fresh Notes object,
' and the Guid constructor loads an existing note by key and can mark the dialog as a reply. On
' Load the users dropdown is bound, and then a reply note is swapped in, a new note gets its
' defaults, or an existing note is copied into the controls. OK checks the input, writes the
' controls back into the note by popup, private or public mode, and commits the unit of work.
' Cancel closes without committing.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports vellaLix.Data

Namespace vellaLix.UI

Public Class NewNoteView

#Region " Public Properties"
    ''' <summary>
    ''' Reads and writes the date editor directly, so the value always reflects what the user has
    ''' edited.
    ''' </summary>
    Public Property NoteDate() As  DateTime
        Get
            Return Me.NoteDateDateEdit.DateTime
        End Get
        Set(ByVal Value As DateTime)
            Me.NoteDateDateEdit.DateTime = Value
        End Set
    End Property
    ''' <summary>
    ''' Guid.Empty marks a new note, and NewNoteView_Load tests for it to decide whether to set
    ''' defaults or fill the controls.
    ''' </summary>
    Public Property NoteGUID() As Guid
        Get
            Return _NoteGUID
        End Get
        Set(ByVal Value As Guid)
            _NoteGUID = Value
        End Set
    End Property
#End Region

#Region " Private Data"
    ''' <summary>
    ''' The note being edited. It always belongs to _uowNote, so a single CommitChanges saves it.
    ''' </summary>
    Private _note As Notes
    Private _NoteGUID As Guid
    ''' <summary>
    ''' Only the Guid constructor sets this flag, so notes created by date are never treated as
    ''' replies.
    ''' </summary>
    Private _popupReply As Boolean
    Private _noteslist As XPCollection(Of Notes)
    Private _uowNote As UnitOfWork
#End Region

    Public Sub New(ByVal lNoteDate As DateTime)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.Resources.bpa
        _uowNote = New UnitOfWork(XpoDefault.DataLayer)

        _note = New Notes(_uowNote)
        Me.NoteDate = lNoteDate
        ' The empty Guid sends Load down the new-note branch.
        _NoteGUID = Guid.Empty

    End Sub

    Public Sub New(ByVal lNoteGuid As Guid, ByVal IsReply As Boolean)

        ' This call is required by the designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _uowNote = New UnitOfWork(XpoDefault.DataLayer)

        ' The loaded note lives in this form's own unit of work, so edits stay isolated until OK
        ' commits them.
        _note = _uowNote.GetObjectByKey(Of Notes)(lNoteGuid)
        Me.NoteDate = _note.NoteDate
        _NoteGUID = lNoteGuid
        _popupReply = IsReply

    End Sub

    Public Sub OK_Button_Click(ByVal sender As Object, e As System.EventArgs) Handles btnOK.Click
        'Validate the form entries
        If String.IsNullOrEmpty(Me.NoteTextMemoEdit.Text) Then
            XtraMessageBox.Show("No text entered in the Note" & vbCrLf & "Please enter a message or press 'Cancel'", "Empty Message", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Me.chkSendAsPopup.Checked Then
            ' UpdateControlVisibility sets EditValue to -1 when popup mode is off, and any value
            ' of zero or below means no user was chosen.
            If IsDBNull(Me.ddUsers.EditValue) OrElse CInt(Me.ddUsers.EditValue) <= 0 Then
                XtraMessageBox.Show("When sending a popup message, you must specify a User to send it to", "User not Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub

            End If
        End If

        _note.NoteText = Me.NoteTextMemoEdit.Text
        ' For popups this date is overwritten below with the current time.
        _note.NoteDate = Me.NoteDateDateEdit.DateTime


        If Me.chkSendAsPopup.Checked Then
            With _note
                .IsPublic = False
                .SendToUserID = CInt(Me.ddUsers.EditValue)
                .UserID = .SendToUserID
                .SendAsPopup = True
                ' Popup notes are stamped with the send time, because the date editor is disabled
                ' in popup mode.
                .NoteDate = Microsoft.VisualBasic.Now

            End With
        Else
            If Me.IsPublicCheckEdit.Checked = False Then
                With _note
                    .UserID = My.MyApplication.CurrentUser.UserID
                    ' A private note is addressed to its own author.
                    .SendToUserID = .UserID
                    .IsPublic = False
                    .SendAsPopup = False
                End With
            Else
                With _note
                    .UserID = My.MyApplication.CurrentUser.UserID
                    .SendToUserID = -1
                    .IsPublic = True
                    .SendAsPopup = False
                End With

            End If
        End If

        Me.DialogResult = DialogResult.OK

        If Not IsNothing(_uowNote) Then
            ' Commits whichever note _note currently holds: a new note, an edited note, or the
            ' reply object created in Load.
            _uowNote.CommitChanges()

        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' The unit of work is never committed here, so any changes to _note are not saved.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub NewNoteView_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'initialise the combobox with all active User names
        Dim _abtCol As XPCollection(Of Users) = My.MyApplication.ActiveUserList

        With Me.ddUsers.Properties
            .DataSource = _abtCol
            ' Forces the columns to be built from the data source, so Columns(0) exists on the
            ' next lines.
            .ForceInitialize()
            .BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
            .SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoComplete
            .Columns(0).Visible = False
            ' EditValue is then the integer UserID, which OK_Button_Click converts with CInt.
            .ValueMember = "UserID"
            .DisplayMember = "UserFirstLastName"
            .ShowHeader = False

        End With

        ''' if it is a reply, populate the received section, and use an empty note for reply text
        If _popupReply Then
            ' Shows the received text, then replaces _note, so the original message is left
            ' unchanged.
            Me.txtReceived.Text = _note.NoteText
            _note = New Notes(_uowNote)
            With _note
                .UserID = _note.SendToUserID
                .NoteText = String.Empty
                .NoteCreated = DateTime.Now
                .IsPublic = False
                .NoteDate = DateTime.Now
                .SendToUserID = _note.UserID
                .UserAcknowledgedTime = Nothing
                .SendAsPopup = True
                .UserAcknowledged = False

            End With
        Else   'not a popup reply:
            Me.layoutGrpReceived.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            If Me.NoteGUID = Guid.Empty Then
                With _note
                    .UserID = My.MyApplication.CurrentUser.UserID
                    .NoteText = String.Empty
                    .NoteCreated = DateTime.Now
                    .IsPublic = True
                    .NoteDate = Me.NoteDate
                    .SendToUserID = 0
                    .UserAcknowledgedTime = Nothing
                    .SendAsPopup = False
                    .UserAcknowledged = False
                End With
            Else
                With _note
                    ' Setting Checked raises CheckedChanged and runs UpdateControlVisibility
                    ' before the user ID is assigned below.
                    Me.chkSendAsPopup.Checked = .SendAsPopup
                    Me.NoteDateDateEdit.EditValue = .NoteDate
                    Me.NoteTextMemoEdit.Text = .NoteText
                    Me.ddUsers.EditValue = .SendToUserID
                    Me.IsPublicCheckEdit.Checked = .IsPublic

                End With
            End If

        End If

        Me.UpdateControlVisibility()

    End Sub

    Private Sub chkSendAsPopup_CheckedChanged(sender As Object, e As EventArgs) Handles chkSendAsPopup.CheckedChanged
        Me.UpdateControlVisibility()
    End Sub
    ''' <summary>
    ''' Popup mode forces the note private and locks the date. Leaving popup mode clears the
    ''' recipient to -1, the value that OK's check rejects.
    ''' </summary>
    Private Sub UpdateControlVisibility()
        If Me.chkSendAsPopup.Checked Then
            Me.ddUsers.Enabled = True
            Me.IsPublicCheckEdit.Checked = False
            Me.IsPublicCheckEdit.Enabled = False
            Me.NoteDateDateEdit.Enabled = False
        Else

            Me.ddUsers.EditValue = -1
            Me.ddUsers.Enabled = False
            Me.IsPublicCheckEdit.Enabled = True
            Me.NoteDateDateEdit.Enabled = True

        End If

    End Sub

End Class
End Namespace

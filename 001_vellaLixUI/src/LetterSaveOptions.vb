' Dialog that asks how to save a letter: the file name, the document format and whether to store
' it against a client record. The constructor seeds the name and format, and the load handler
' disables the client-record option when no client is given. OK checks the name before closing and
' Cancel blanks it. Callers read the choices through the properties once the dialog closes.
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class LetterSaveOptions
    ''' <summary>
    ''' Guid.Empty here means no client was chosen, which the load handler checks.
    ''' </summary>
    Private lClientGUID As Guid

    Public Sub New(ByVal ClientGUID As Guid, ByVal DocType As MPPresenter.ApplicationEnums.DocumentType, ByVal DocumentName As String)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa

        lClientGUID = ClientGUID
        Me.SaveAsFileName = DocumentName

        Me.DocumentType = DocType

        ' The setting is compared in lower case, so "DOCX" selects WordOpenXML; an unrecognised
        ' value falls back to PDF.
        If DocType = MPPresenter.ApplicationEnums.DocumentType.NotSet Then
            Select Case My.MyApplication.MPS.PreferredDocType.ToLower
                Case "doc"
                    Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.Word
                Case "pdf"
                    Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.PDF
                Case "docx"
                    Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.WordOpenXML
                Case Else
                    Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.PDF
            End Select
        End If

    End Sub

    Public ReadOnly Property SaveToClientRecord() As MPPresenter.ApplicationEnums.ClientDocumentSaveOptions
        Get
            ' The radio group's edit value is converted to an integer and returned as the save
            ' option enum.
            Return CInt(Me.rgrpSaveOptions.EditValue)
        End Get
    End Property

    Private _saveAsFileName As String
    Public Property SaveAsFileName() As String
        Get
            Return _saveAsFileName
        End Get
        Set(ByVal Value As String)
            _saveAsFileName = Value
            ' Keeps the text box in step so the name given to the constructor shows in the dialog.
            Me.txtFileName.EditValue = _saveAsFileName
        End Set
    End Property

    Public Property DocumentType() As MPPresenter.ApplicationEnums.DocumentType
        Get
            ' No selected radio item is reported as NotSet instead of being converted to an
            ' integer.
            If IsNothing(Me.rgrpDocType.EditValue) Then
                Return MPPresenter.ApplicationEnums.DocumentType.NotSet
            Else
                Return CInt(Me.rgrpDocType.EditValue)
            End If

        End Get
        Set(ByVal Value As MPPresenter.ApplicationEnums.DocumentType)
            Me.rgrpDocType.EditValue = CInt(Value)
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The text box contents as typed replace the constructor's name.
        Me.SaveAsFileName = Me.txtFileName.Text

        If String.Compare(Me.SaveAsFileName, String.Empty) = 0 Then
            XtraMessageBox.Show("Please enter a file name before clicking OK", "No File Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim lInvalidChars() As Char = System.IO.Path.GetInvalidFileNameChars
        ' Only the first invalid character found, in the order GetInvalidFileNameChars returns
        ' them, is reported, and the dialog stays open.
        For Each nCharacter As Char In lInvalidChars
            If Me.SaveAsFileName.Contains(nCharacter) Then
                XtraMessageBox.Show("Filename cannot contain the character '" & nCharacter & "'", _
                                    "Invalid Characters found", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Callers can treat an empty SaveAsFileName as a cancelled save.
        Me.SaveAsFileName = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub LetterSaveOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'disable saving to Client record if no Client was selected
        If Not IsNothing(lClientGUID) Then
            ' With no client, the first save option is relabelled and disabled so it cannot be
            ' chosen.
            If lClientGUID.Equals(Guid.Empty) Then
                Me.rgrpSaveOptions.Properties.Items(0).Description = "Save to Client record disabled - no Client selected"
                Me.rgrpSaveOptions.Properties.Items(0).Enabled = False
                Me.rgrpSaveOptions.EditValue = False
            End If
        End If

    End Sub

    Private Sub rgrpSaveOptions_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgrpSaveOptions.EditValueChanged
        Select Case CType(Me.rgrpSaveOptions.EditValue, MPPresenter.ApplicationEnums.ClientDocumentSaveOptions)
            Case MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.AttachmentsAndLetters
                'can't save as DOC to DMS
                Me.rgrpDocType.Enabled = False
            ' None and LettersOnly leave the document type group's enabled state unchanged; only
            ' other values re-enable it.
            Case MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.None, MPPresenter.ApplicationEnums.ClientDocumentSaveOptions.LettersOnly
            Case Else
                Me.rgrpDocType.Enabled = True
        End Select

    End Sub
End Class
End Namespace

' Runs a save dialog for a letter that collects a file name, a client and an output document type,
' which the caller reads from its properties after the dialog closes with OK. The constructor
' fills the client dropdown, builds the default name and picks the starting type, either from the
' caller or from the preferred-type setting. The Load handler then copies those values into the
' editors. The radio group is the only store behind DocumentType. On OK, SetValues derives the
' extension and rich-edit format from the selected type before the file name is checked.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports vellaLix.MPPresenter.ApplicationEnums

Namespace vellaLix.UI
Public Class LetterSave

    Public Property ClientGUID As Guid

    Sub New(ByVal ClientGUID As Guid, ByVal DefaultFileName As String, ByVal IsTemplate As Boolean, Optional ByVal DocType As DocumentType = DocumentType.None)

        ' This call is required by the designer.
        InitializeComponent()

        ' The ClientList setter binds the dropdown's data source, so this must come after
        ' InitializeComponent has created the dropdown.
        ClientList = Data.PermissionsManager.ClientList(False, False, False, False, False)

        Me.Icon = My.Resources.bpa
        ' Add any initialization after the InitializeComponent() call.
        Me.ClientGUID = ClientGUID

        If IsTemplate Then
            ' Template saves get a timestamp suffix. For example, "Letter" becomes "Letter_" plus
            ' an eight-digit date, an underscore and a six-digit 24-hour time, so repeated saves
            ' from one template get distinct names.
            SaveAsFileName = DefaultFileName & "_" & Format(Now, "yyyyMMdd_HHmmss")
        Else
            SaveAsFileName = DefaultFileName
        End If

        rgrpDocTypeLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        ' With None, the user's preferred type is used and the radio group stays editable. Any
        ' other value fixes the type and disables the group. In that branch no extension is set
        ' until SetValues runs on OK.
        Select Case DocType
            Case DocumentType.None ' Get from settings
                ' The setting is lowercased first, so "PDF" and "pdf" both match.
                Select Case My.MyApplication.MPS.PreferredDocType.ToLower
                    Case "doc"
                        Me.DocumentType = DocumentType.MicrosoftWordDoc
                        Me.DocumentTypeExtension = ".doc"
                    Case "pdf"
                        Me.DocumentType = DocumentType.PDF
                        Me.DocumentTypeExtension = ".pdf"
                    Case "docx"
                        Me.DocumentType = DocumentType.MicrosoftWordDocx
                        Me.DocumentTypeExtension = ".docx"
                    Case "rtf"
                        Me.DocumentType = DocumentType.RTF
                        Me.DocumentTypeExtension = ".rtf"
                    Case "txt"
                        Me.DocumentType = DocumentType.PlainText
                        Me.DocumentTypeExtension = ".txt"
                    Case Else
                        ' Shouldn't happen...
                        Me.DocumentType = DocumentType.MicrosoftWordDoc
                        Me.DocumentTypeExtension = ".docx"
                End Select

            Case Else
                Me.DocumentType = DocType
                rgrpDocType.Enabled = False
        End Select

        ' The client can only be chosen when the caller passed no client.
        ddClientList.Enabled = ClientGUID.Equals(Guid.Empty)

    End Sub

    Public Property SaveAsFileName As String
    Public Property DocumentTypeExtension As String

    Public Property DXDocFormat As DocumentFormat

    ''' <summary>
    ''' MSWordDoc, MSWordDoxc, RTF, TXT, PDF
    ''' </summary>
    Public Property DocumentType As DocumentType
        Get
            ' With no selection this returns None. Otherwise the edit value is read as an integer
            ' enum value.
            If IsNothing(rgrpDocType.EditValue) Then
                Return MPPresenter.ApplicationEnums.DocumentType.None
            Else
                Return CType(CInt(rgrpDocType.EditValue), MPPresenter.ApplicationEnums.DocumentType)
            End If

        End Get
        Set(value As DocumentType)
            rgrpDocType.EditValue = CInt(value)
        End Set
    End Property

    Public Property ClientList As ICollection(Of Data.UserVisibleClientList)
        Set(value As ICollection(Of Data.UserVisibleClientList))
            _clientList = value
            ddClientList.Properties.DataSource = _clientList
        End Set
        Get
            Return _clientList
        End Get
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' This runs before validation, so the type, extension and format are updated even when the
        ' name is then rejected and the dialog stays open.
        SetValues()

        Me.SaveAsFileName = Me.txtFileName.Text
        ' Only a truly empty name is rejected here. A name of spaces passes both this check and
        ' the character check below.
        If String.Compare(Me.SaveAsFileName, String.Empty, False) = 0 Then
            XtraMessageBox.Show("Please enter a file name before clicking OK", "No File Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Check for special characters
        For Each invalidSymbol As Char In System.IO.Path.GetInvalidFileNameChars()
            ' The loop reports the first invalid character found and leaves the dialog open. Path
            ' separators are in this set, so the name cannot include a folder.
            If Me.SaveAsFileName.Contains(invalidSymbol) Then
                XtraMessageBox.Show(String.Format("Filename cannot contain the character '{0}'", invalidSymbol), "Invalid Characters found", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
        Next

        ' Setting DialogResult is what makes ShowDialog return OK to the caller.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' The name is cleared on Cancel, so a caller reading SaveAsFileName gets an empty string.
        Me.SaveAsFileName = ""
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SetValues()
        ' Set the file extension, doc type and document format
        Select Case CInt(rgrpDocType.EditValue)
            Case MPPresenter.ApplicationEnums.DocumentType.MicrosoftWordDoc
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.MicrosoftWordDoc
                Me.DocumentTypeExtension = ".doc"
                Me.DXDocFormat = DocumentFormat.Doc
            Case MPPresenter.ApplicationEnums.DocumentType.PDF
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.PDF
                Me.DocumentTypeExtension = ".pdf"
                ' PDF has no rich-edit format here, so DXDocFormat alone does not identify a PDF
                ' save and callers must check DocumentType.
                Me.DXDocFormat = DocumentFormat.Undefined

            Case MPPresenter.ApplicationEnums.DocumentType.MicrosoftWordDocx
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.MicrosoftWordDocx
                Me.DocumentTypeExtension = ".docx"
                Me.DXDocFormat = DocumentFormat.OpenXml

            Case MPPresenter.ApplicationEnums.DocumentType.RTF
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.RTF
                Me.DocumentTypeExtension = ".rtf"
                Me.DXDocFormat = DocumentFormat.Rtf

            Case MPPresenter.ApplicationEnums.DocumentType.PlainText
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.PlainText
                Me.DocumentTypeExtension = ".txt"
                Me.DXDocFormat = DocumentFormat.PlainText

            ' Any value not matched above, including an empty selection, falls back to docx.
            Case Else
                ' Default to docx
                Me.DocumentType = MPPresenter.ApplicationEnums.DocumentType.MicrosoftWordDocx
                Me.DocumentTypeExtension = ".docx"
                Me.DXDocFormat = DocumentFormat.OpenXml
        End Select
    End Sub

    Private Sub LetterSave_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This writes the current type back into the radio group, and it holds whichever type the
        ' constructor chose.
        Me.rgrpDocType.EditValue = CInt(Me.DocumentType)
        txtFileName.EditValue = Me.SaveAsFileName
        ddClientList.EditValue = Me.ClientGUID

        ' Focus goes to the client dropdown when no client was given. Otherwise the default file
        ' name is selected so typing replaces it.
        If ClientGUID.Equals(Guid.Empty) Then
            Me.ddClientList.SelectAll()
        Else
            Me.txtFileName.SelectAll()
        End If
    End Sub

    Private Sub ddClientList_EditValueChanged(sender As Object, e As EventArgs) Handles ddClientList.EditValueChanged
        ' The selected client's edit value is converted to a Guid, keeping ClientGUID in step with
        ' the dropdown.
        Me.ClientGUID = ddClientList.EditValue
    End Sub

    Private _clientList As ICollection(Of Data.UserVisibleClientList)
End Class
End Namespace

' A modal dialog that collects a snippet's description, text, rich text and category and returns
' them to the caller through its properties. The constructor loads the incoming RTF and binds the
' category dropdown to the supplied collection. OK validates, copies the control values into the
' properties and closes with DialogResult.OK. Cancel closes without setting them.
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class AddSnippet

    Sub New(ByVal snipTxt As String, ByVal snipCats As XPCollection(Of SnippetCategory))

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        txtSnippetText.RtfText = snipTxt
        ' With the GUID as ValueMember, the dropdown's EditValue is the category's GUID, which
        ' btnOK_Click casts to Guid.
        Me.ddSnippetCategory.Properties.ValueMember = "SnippetCategoryGUID"
        Me.ddSnippetCategory.Properties.DataSource = snipCats
        ' With exactly one category, its GUID is stored before OK is clicked; otherwise
        ' SnippetCategoryGuid stays Guid.Empty until OK.
        If snipCats.Count = 1 Then
            Me.SnippetCategoryGuid = snipCats(0).SnippetCategoryGUID
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DxValidationProvider1.Validate()
        Dim invalidControls As Collections.Generic.IList(Of Control) = DxValidationProvider1.GetInvalidControls
        ' If any rule fails, the dialog stays open and no property changes.
        If invalidControls.Count > 0 Then Exit Sub

        Me.SnippetDescription = Me.txtSnippetDescription.Text
        ' Both plain and RTF forms are kept, so callers can use either.
        Me.SnippetText = Me.txtSnippetText.Text
        Me.SnippetRichText = Me.txtSnippetText.RtfText
        Me.SnippetCategoryGuid = CType(Me.ddSnippetCategory.EditValue, Guid)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private _SnippetDescription As String
    Public Property SnippetDescription() As String
        Get
            Return _SnippetDescription
        End Get
        Set(ByVal value As String)
            _SnippetDescription = value
        End Set
    End Property

    Private _SnippetText As String
    Public Property SnippetText() As String
        Get
            Return _SnippetText
        End Get
        Set(ByVal value As String)
            _SnippetText = value
        End Set
    End Property

    Private _SnippetRichText As String
    Public Property SnippetRichText() As String
        Get
            Return _SnippetRichText
        End Get
        Set(ByVal value As String)
            _SnippetRichText = value
        End Set
    End Property

    Private _SnippetCategoryGuid As Guid
    Public Property SnippetCategoryGuid() As Guid
        Get
            Return _SnippetCategoryGuid
        End Get
        Set(ByVal value As Guid)
            _SnippetCategoryGuid = value
        End Set
    End Property
End Class
End Namespace

Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
''' <summary>
''' The template editor's print preview: shows the document and prints it; after printing, when a
''' client is selected, the user is asked to save the letter to the client.
''' </summary>
Public Class CustomPrintPreviewForm

    Private ReadOnly _link As PrintableComponentLink
    Private ReadOnly _savePrompt As TemplateEditorDX.SaveAfterPrint
    Private ReadOnly _checkedClientSelection As TemplateEditorDX.CheckedClientSelection

    Public Sub New(ByVal printable As IPrintable, ByVal savePrompt As TemplateEditorDX.SaveAfterPrint, ByVal checkedClientSelection As TemplateEditorDX.CheckedClientSelection)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        _savePrompt = savePrompt
        _checkedClientSelection = checkedClientSelection
        _link = New PrintableComponentLink(New PrintingSystem())
        _link.Component = CType(printable, System.ComponentModel.IComponent)
        DocumentViewer1.DocumentSource = _link
        _link.CreateDocument()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If _link.PrintDlg() <> DialogResult.OK Then Exit Sub
        Me.Close()
        If _checkedClientSelection IsNot Nothing AndAlso _checkedClientSelection.Invoke() AndAlso _savePrompt IsNot Nothing Then
            _savePrompt.Invoke()
        End If
    End Sub

End Class
End Namespace

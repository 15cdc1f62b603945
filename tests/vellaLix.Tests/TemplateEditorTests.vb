' Opens the template editor through the main window's ribbon item and checks the form that
' appears: its ribbon has a File page and it holds one rich edit control.
Imports System.Windows.Forms
Imports vellaLix.UI

' The template editor (TemplateEditorDX) of 001.
Public Class TemplateEditorTests

    ' The template editor from the main window's ribbon (Template Editor), as the program opens it.
    <Fact>
    Public Sub TemplateEditorOpensFromTheMainWindowWithItsRibbonAndEditor()
        InvoiceViewTests.LogInAtPractice("vellaLixTestTemplateEditor")
        Dim main = ProgramStart.ShowMainForm()
        Try
            ' Empty means the click showed no message.
            Assert.Empty(Dialogs.Answer(Sub() main.baritmTemplateEditor.PerformClick()))
            ' Single also asserts that only one editor is open; Using disposes it.
            Using editor = Application.OpenForms.OfType(Of TemplateEditorDX)().Single()
                Dim ribbon = DirectCast(editor.Controls.Find("RibbonControl", True).Single(), DevExpress.XtraBars.Ribbon.RibbonControl)
                Assert.Contains(ribbon.Pages.Cast(Of DevExpress.XtraBars.Ribbon.RibbonPage)(), Function(p) TypeOf p Is DevExpress.XtraRichEdit.UI.FileRibbonPage)
                Assert.Single(editor.Controls.Find("RichEditControl", True))
            End Using
        Finally
            ' This runs even when an assertion fails, so the main window is not left open for
            ' later tests.
            InvoiceViewTests.CloseMainForm()
        End Try
    End Sub

End Class

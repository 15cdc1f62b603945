' A base dialog form that routes its OK, Cancel, Apply and Print buttons and its Load event to
' overridable hooks that do nothing here. Derived forms supply the actual behaviour by overriding
' those hooks, and the handlers below wire each button to its hook.
Namespace vellaLix.UI
Public Class BaseSmallD

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa

    End Sub


    ''' <summary>
    ''' The base versions are empty, so any button whose hook a subclass does not override does
    ''' nothing when clicked.
    ''' </summary>
    Protected Overridable Sub ApplyChanges()

    End Sub
    Protected Overridable Sub CancelEdit()

    End Sub
    Protected Overridable Sub CopyRow()
    End Sub
    Protected Overridable Sub DeleteRow()

    End Sub
    Protected Overridable Sub ExportGrid()

    End Sub
    Protected Overridable Sub LoadGrid()

    End Sub
    Protected Overridable Sub PasteRow()

    End Sub
    Protected Overridable Sub PrintGrid()

    End Sub
    Protected Overridable Sub OKClose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        OKClose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        CancelEdit()
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click
        ApplyChanges()
    End Sub

    ''' <summary>
    ''' LoadGrid runs on the form's Load event, before the form is first shown, so an override can
    ''' fill its controls here.
    ''' </summary>
    Private Sub EditBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadGrid()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        PrintGrid()
    End Sub
End Class
End Namespace

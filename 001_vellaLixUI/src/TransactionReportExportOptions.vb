' A modal dialog that lets the user choose what data to export. OK copies the radio group's value
' into Export and closes with DialogResult.OK, and Cancel closes with DialogResult.Cancel. Callers
' should read Export only after an OK result.
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class TransactionReportExportOptions
    Inherits XtraForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Me.StartPosition = FormStartPosition.CenterScreen

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa

    End Sub

    Private _export As ApplicationEnums.DataToExport
    Property Export As ApplicationEnums.DataToExport
        Get
            Return _export
        End Get
        Set(value As ApplicationEnums.DataToExport)
            _export = value
        End Set
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' EditValue is cast to Integer and then converted to the enum, so the radio items' values
        ' must match DataToExport members.
        Export = CType(rgrpExport.EditValue, Integer)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class

End Namespace

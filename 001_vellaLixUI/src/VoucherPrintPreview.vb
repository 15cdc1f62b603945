Namespace vellaLix.UI
''' <summary>
''' Shows the blank Medicare voucher form (BulkBill or VAA, from the user files' Medicare folder) and
''' asks how the filled voucher is wanted: Print answers Yes, Show on Screen answers No, Cancel fills
''' nothing.
''' </summary>
Public Class VoucherPrintPreview

    Public Sub New(voucherType As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = voucherType & " Voucher"
        Dim voucherFile As String = My.MyApplication.MPS.UserFiles & "\Medicare\" & voucherType & ".pdf"
        If My.Computer.FileSystem.FileExists(voucherFile) Then
            PdfViewer1.LoadDocument(voucherFile)
        Else
            ' Without the blank form there is nothing to fill, so only Cancel is offered.
            btnPrint.Enabled = False
            btnView.Enabled = False
        End If
    End Sub

End Class
End Namespace

' Shows a list of client import errors in a grid and lets the user fix missing suburb/postcode
' pairs from it. An error text shaped like "suburb|postcode" can be added to the postcode table
' from the focused row. After it is saved, every row with that same error text is removed from the
' grid. The grid can also be exported to an Excel file on the desktop, or print-previewed.
Imports DevExpress.XtraEditors
Imports vellaLix.Data
Namespace vellaLix.UI
Public Class ClientImportErrors
    Sub New(errs As List(Of GridErrors), Postcodes As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        colAddToPostcodeTable.Visible = Postcodes
        GridControl1.DataSource = errs

    End Sub

    Private Sub btneditAddSuburb_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btneditAddSuburb.ButtonClick
        Try
            ' Only error texts holding a pipe can be split into a suburb and a postcode, so any
            ' other text stops here before anything is written.
            If Not GridView1.GetFocusedRowCellDisplayText(colError).Contains("|") Then
                XtraMessageBox.Show("Error: " & GridView1.GetFocusedRowCellDisplayText(colError) & vbCrLf &
                                    "Suburb and Postcode must be present.", "Suburb/Postcode addition",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The pipe check above ensures at least two parts; any text after a second pipe is
            ' ignored.
            Dim s = GridView1.GetFocusedRowCellDisplayText(colError).Split("|"c)
            Dim sSuburb As String = s(0)
            Dim sPostcode As String = s(1)
            Dim uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

            Dim newPostcode As New Postcode(uow)
            newPostcode.Suburb = sSuburb
            newPostcode.Postcode_ = sPostcode
            ' With country code 61, the first digit of the postcode selects the state region, for
            ' example "3000" gives "VIC". Under any other country code, StateRegion is left unset.
            If My.MyApplication.MPS.CountryCode = 61 Then
                Select Case Strings.Left(sPostcode, 1)
                    Case Is = "0"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "NT")
                    Case Is = "1"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "NSW")
                    Case Is = "2"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "NSW")
                    Case Is = "3"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "VIC")
                    Case Is = "4"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "QLD")
                    Case Is = "5"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "SA")
                    Case Is = "6"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "WA")
                    Case Is = "7"
                        newPostcode.StateRegion = uow.FindObject(Of StateRegion)(StateRegion.Fields.StateRegion = "TAS")
                    ' This branch covers a first digit of 8 or 9, a non-digit, or an empty
                    ' postcode; the method exits before CommitChanges, so no row is saved.
                    Case Else
                        XtraMessageBox.Show("Error adding Suburb/Postcode combination" & vbCrLf &
                                            "All Postcodes must be Numeric and valid (i.e. 4 digits starting with 0 > 7", "Suburb/Postcode addition",
                                            MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                End Select
            End If
            uow.CommitChanges()
            ' The error text is read before the delete, because deleting moves the focus to
            ' another row.
            Dim sError As String = GridView1.GetFocusedRowCellDisplayText(colError)
            GridView1.DeleteRow(GridView1.FocusedRowHandle)
            ' Rows are walked from the last to the first, so deleting row i only shifts rows that
            ' have already been checked.
            For i As Integer = GridView1.RowCount - 1 To 0 Step -1
                If GridView1.GetRowCellDisplayText(i, colError).Equals(sError) Then
                    GridView1.DeleteRow(i)
                End If
            Next
        Catch ex As Exception
            ' Failures from the lookups or the commit land here, and the grid rows are left as
            ' they were.
            XtraMessageBox.Show("Error adding Suburb/Postcode combination" & vbCrLf &
                                ex.Message, "Suburb/Postcode addition",
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub btnExportToExcel_Click(sender As Object, e As EventArgs) Handles btnExportToExcel.Click
        ' A timestamp to the second in the name keeps a new export from overwriting an earlier
        ' one.
        Dim sFileName As String = $"ClientImportErrors_{Format(Now, "yyyyMMdd_HHmmss")}.xlsx"
        GridControl1.ExportToXlsx(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, sFileName))
        Dim q As DialogResult = XtraMessageBox.Show($"Your file is on the desktop.{vbCrLf}{sFileName}{vbCrLf}Open it now?", "File saved to desktop", MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If q = DialogResult.OK Then
            Process.Start(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.Desktop, sFileName))
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        GridControl1.ShowPrintPreview()
    End Sub
End Class
End Namespace

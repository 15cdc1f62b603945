' Reads a CSV file of clients into a grid, then creates a client, with home address, phones and
' e-mail, for each row that passes its checks. ReadFile turns the file into a string table whose
' columns are named by the header line. ImportClients reads fields by name through Value, so
' missing columns and short rows count as empty. All new clients are saved together by one commit
' at the end. The rows left out come back as GridErrors for ClientImportErrors to show.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
''' <summary>
''' Imports clients from a CSV file whose first line names the columns. Rows with a problem are
''' not imported; they are listed in ClientImportErrors, where a missing suburb/postcode pair can
''' be added so that the rows import on the next run.
''' </summary>
Public Class ClientImport

    ''' <summary>
    ''' The rows of the last file read; btnImport_Click imports these.
    ''' </summary>
    Private _rows As DataTable

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
        btnImport.Enabled = False
    End Sub

    Private Sub beFile_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles beFile.ButtonClick
        Using dlg As New OpenFileDialog
            dlg.Title = "Select the client file to import"
            dlg.Filter = "CSV files (*.csv)|*.csv|All files (*.*)|*.*"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            beFile.Text = dlg.FileName
        End Using
        Try
            _rows = ReadFile(beFile.Text)
            grdImport.DataSource = _rows
            gvImport.PopulateColumns()
            gvImport.BestFitColumns()
            ' A file with only a header line, or an empty file, leaves the button disabled.
            btnImport.Enabled = _rows.Rows.Count > 0
        Catch ex As Exception
            XtraMessageBox.Show("The file could not be read." & vbNewLine & ex.Message, "Client Import", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The file's rows, one column per name in its first line.
    ''' </summary>
    Public Shared Function ReadFile(fileName As String) As DataTable
        Dim table As New DataTable("ClientImport")
        Using parser As New FileIO.TextFieldParser(fileName)
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.SetDelimiters(",")
            parser.HasFieldsEnclosedInQuotes = True
            ' An empty file gives a table with no columns and no rows.
            If parser.EndOfData Then Return table
            For Each columnName As String In parser.ReadFields()
                table.Columns.Add(columnName.Trim, GetType(String))
            Next
            While Not parser.EndOfData
                Dim fields = parser.ReadFields()
                Dim row = table.NewRow
                ' Fields beyond the header's count are ignored. A short line leaves the remaining
                ' columns DBNull, which Value reads as empty.
                For i As Integer = 0 To Math.Min(fields.Length, table.Columns.Count) - 1
                    row(i) = fields(i).Trim
                Next
                table.Rows.Add(row)
            End While
        End Using
        Return table
    End Function

    Private Shared Function Value(row As DataRow, column As String) As String
        ' A column absent from the file reads as empty, so a file with no LastName column fails
        ' every row.
        If Not row.Table.Columns.Contains(column) OrElse IsDBNull(row(column)) Then Return String.Empty
        Return CStr(row(column))
    End Function

    ''' <summary>
    ''' Imports the rows; returns the problems of the rows left out. postcodes is True when a
    ''' suburb/postcode pair was not found; imported is the number of clients made.
    ''' </summary>
    Public Shared Function ImportClients(rows As DataTable, ByRef postcodes As Boolean, ByRef imported As Integer) As List(Of GridErrors)
        Dim errs As New List(Of GridErrors)
        postcodes = False
        imported = 0
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            For Each row As DataRow In rows.Rows
                Dim name As String = (Value(row, "FirstName") & " " & Value(row, "LastName")).Trim
                Dim rowErrs As New List(Of GridErrors)

                If Value(row, "LastName") = "" Then rowErrs.Add(New GridErrors With {.ClientName = name, .FieldName = "LastName", .FieldError = "Last name is required"})
                Dim dob As Date = Date.MinValue
                ' A blank date is allowed and stays Date.MinValue. Text that does not parse as a
                ' date in the current culture is reported as an error.
                If Value(row, "DateOfBirth") <> "" AndAlso Not Date.TryParse(Value(row, "DateOfBirth"), dob) Then
                    rowErrs.Add(New GridErrors With {.ClientName = name, .FieldName = "DateOfBirth", .FieldError = "Not a date: " & Value(row, "DateOfBirth")})
                End If
                Dim pc As Postcode = Nothing
                ' Suburb and postcode must match one Postcode record together. Giving only one of
                ' them searches with the other as empty.
                If Value(row, "Suburb") <> "" OrElse Value(row, "Postcode") <> "" Then
                    pc = uow.FindObject(Of Postcode)(CriteriaOperator.Parse("Suburb = ? And Postcode_ = ?", Value(row, "Suburb"), Value(row, "Postcode")))
                    If pc Is Nothing Then
                        ' ClientImportErrors reads "Suburb|Postcode" to add the pair.
                        rowErrs.Add(New GridErrors With {.ClientName = name, .FieldName = "Suburb/Postcode", .FieldError = Value(row, "Suburb") & "|" & Value(row, "Postcode")})
                        postcodes = True
                    End If
                End If
                ' Every problem in the row is reported, not just the first, and the row is
                ' skipped.
                If rowErrs.Count > 0 Then
                    errs.AddRange(rowErrs)
                    Continue For
                End If

                Dim c As New Client(uow)
                ' Counted as soon as the client object is created; nothing is saved until the
                ' commit after the loop.
                imported += 1
                c.FirstName = Value(row, "FirstName")
                c.LastName = Value(row, "LastName")
                c.DateOfBirth = dob
                c.Gender = Value(row, "Gender")
                c.MedicareNo = Value(row, "MedicareNo")
                c.ClientEntryTypeID = CEntryType.CurrentClient
                c.ClientPractitionerID = My.MyApplication.CurrentUser.UserID
                c.ClientLocationID = My.MyApplication.MPS.UserCurrentLocation
                c.ClientCreated = Now
                c.ClientCreatedBy = My.MyApplication.CurrentUser.UserID
                Dim title As Titles = uow.FindObject(Of Titles)(CriteriaOperator.Parse("Title = ?", Value(row, "Title")))
                If title IsNot Nothing Then c.ClientTitleGUID = title.TitleGUID

                ' An address is created when there is a first line or a matched postcode. Its type
                ' is the "Home" address type, left as Nothing if that type is not found.
                If Value(row, "AddressLine1") <> "" OrElse pc IsNot Nothing Then
                    Dim a As New Address(uow)
                    a.Client = c
                    a.AddressType = uow.FindObject(Of AddressType)(CriteriaOperator.Parse("AddressType_ = ?", "Home"))
                    a.AddressLine1 = Value(row, "AddressLine1")
                    a.AddressLine2 = Value(row, "AddressLine2")
                    a.Postcode = pc
                    a.PrimaryAddress = True
                End If
                Dim primary As Boolean = True
                ' Removing "Phone" from the column name gives the phone type to look up, so
                ' MobilePhone gives Mobile. The first non-empty phone in the order Mobile, Home,
                ' Work is primary, so a row with only home and work numbers makes the home number
                ' primary.
                For Each phoneColumn In {"MobilePhone", "HomePhone", "WorkPhone"}
                    If Value(row, phoneColumn) = "" Then Continue For
                    Dim p As New Phone(uow)
                    p.Client = c
                    p.PhoneType = uow.FindObject(Of PhoneType)(CriteriaOperator.Parse("PhoneType_ = ?", phoneColumn.Replace("Phone", "")))
                    p.PhoneNo = Value(row, phoneColumn)
                    p.PrimaryPhone = primary
                    primary = False
                Next
                If Value(row, "Email") <> "" Then
                    Dim em As New Email(uow)
                    em.Client = c
                    em.EmailAddress = Value(row, "Email")
                    em.PrimaryEmail = True
                End If
            Next
            ' A single commit covers all rows, so an exception before it leaves no client from
            ' this run saved.
            uow.CommitChanges()
        End Using
        Return errs
    End Function

    Private Sub btnImport_Click(sender As Object, e As EventArgs) Handles btnImport.Click
        Dim postcodes As Boolean
        Dim imported As Integer
        Dim errs As List(Of GridErrors)
        Try
            MainForm.ShowNewWaitDialog("Importing clients...")
            errs = ImportClients(_rows, postcodes, imported)
        Catch ex As Exception
            XtraMessageBox.Show("Error importing clients." & vbNewLine & ex.Message, "Client Import", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Finally still runs after Exit Sub here, so the wait dialog closes before the method
            ' returns.
            Exit Sub
        Finally
            MainForm.HideNewWaitDialog()
        End Try
        XtraMessageBox.Show(String.Format("{0} client(s) imported, {1} problem(s) found.", imported, errs.Count), "Client Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Disabled after an import so the same rows are not imported twice; choosing a file again
        ' re-enables it.
        btnImport.Enabled = False
        If errs.Count > 0 Then
            ' postcodes tells the errors form whether any suburb/postcode pair was missing.
            Using f As New ClientImportErrors(errs, postcodes)
                f.ShowDialog(Me)
            End Using
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
End Namespace

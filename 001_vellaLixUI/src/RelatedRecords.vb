' Shows the records that refer to one record of a maintenance table in a grid, with print preview
' and Excel export. Either constructor stores the record key (a Guid or an Int32), the table and
' the second-table flag, sets the caption, and only then creates the presenter, passing this form
' as its view. Assigning RelatedRecords binds the grid, then hides or renames columns in two
' passes: one general and one chosen by TableToProcess. ClientList feeds the ddClient lookup that
' turns client keys into names. Print preview builds a fresh printable link whose header repeats
' the form caption and whose footer shows page numbers and the print date.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.LookAndFeel

Namespace vellaLix.UI
Public Class RelatedRecords
    Implements MPPresenter.IRelatedRecords

    ''' <summary>
    ''' Read only in the ltblAppointmentBlock_xref_Category branch of the RelatedRecords setter,
    ''' where it picks one of two column layouts.
    ''' </summary>
    Public Property SecondTableToCheck As Boolean

#Region "Class Level Variables"
    Private presenter As MPPresenter.RelatedRecordsPresenter
    Private _relatedRecordsXPO As XPCollection
    Private _relatedRecords As DataTable
    ''' <summary>
    ''' Only one of _recordID and _intRecordID is set, depending on which constructor ran; the other
    ''' keeps its default value.
    ''' </summary>
    Private _recordID As Guid
    Private _intRecordID As Int32
    Private _tableToProcess As MPPresenter.ApplicationEnums.MaintenanceTables


#End Region

    ''' <summary>
    ''' The presenter is created last, so the key, table and flag are already stored when it
    ''' receives the form. For example, table ltblReferrer and RecordName "Main" give the caption
    ''' "Related Records - ltblReferrer - Main".
    ''' </summary>
    Public Sub New(TableName As MPPresenter.ApplicationEnums.MaintenanceTables, lRecordID As Guid, RecordName As String, Optional SecondTableToCheck As Boolean = False)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _recordID = lRecordID
        _tableToProcess = TableName
        Me.SecondTableToCheck = SecondTableToCheck
        Me.Text = "Related Records - " & TableName.ToString & " - " & RecordName
        Me.Icon = My.Resources.bpa
        presenter = New MPPresenter.RelatedRecordsPresenter(Me)
    End Sub

    ''' <summary>
    ''' Same steps as the Guid overload, but the key goes into IntRecordID, which is not part of the
    ''' IRelatedRecords interface, and RecordID keeps its default.
    ''' </summary>
    Public Sub New(TableName As MPPresenter.ApplicationEnums.MaintenanceTables, lRecordID As Int32, RecordName As String, Optional SecondTableToCheck As Boolean = False)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _intRecordID = lRecordID
        _tableToProcess = TableName
        Me.SecondTableToCheck = SecondTableToCheck
        Me.Text = "Related Records - " & TableName.ToString & " - " & RecordName
        Me.Icon = My.Resources.bpa
        presenter = New MPPresenter.RelatedRecordsPresenter(Me)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

#Region "Interface implementation"

    ''' <summary>
    ''' Only stored and returned here; nothing in this form binds this collection to the grid.
    ''' </summary>
    Public Property RelatedRecordsXPO As DevExpress.Xpo.XPCollection Implements MPPresenter.IRelatedRecords.RelatedRecordsXPO
        Get
            Return _relatedRecordsXPO
        End Get
        Set(value As DevExpress.Xpo.XPCollection)
            _relatedRecordsXPO = value
        End Set
    End Property

    Public Property RelatedRecords As DataTable Implements MPPresenter.IRelatedRecords.RelatedRecords
        Get
            Return _relatedRecords

        End Get
        Set(Value As DataTable)
            Dim blnFirstTime As Boolean = True
            ' DataMember is cleared before the new DataSource is set, so the grid binds to the
            ' DataTable itself and not to a member named by an earlier binding.
            grdRelatedRecords.DataMember = ""
            grdRelatedRecords.DataSource = Value
            _relatedRecords = Value

            ' First pass: every column whose name ends in "GUID" is hidden except ClientGUID,
            ' which gets the ddClient lookup so it shows the client's name, read-only, under the
            ' caption "Client".
            For Each col As GridColumn In gvRelatedRecords.Columns()

                'hide all the GUID's but the client GUID
                If col.FieldName.EndsWith("GUID") Then

                    If col.FieldName = "ClientGUID" Then
                        col.ColumnEdit = ddClient
                        ddClient.ValueMember = "ClientGUID"
                        ddClient.DisplayMember = "ClientFirstLastName"
                        col.OptionsColumn.AllowEdit = False
                        col.OptionsColumn.ReadOnly = True
                        col.Caption = "Client"
                    Else
                        col.Visible = False
                    End If

                End If

                ' A column named plain "Client" does not end in "GUID", so it needs its own check
                ' to get the same lookup and read-only setup.
                If col.FieldName = "Client" Then
                    col.ColumnEdit = ddClient
                    ddClient.ValueMember = "ClientGUID"
                    ddClient.DisplayMember = "ClientFirstLastName"
                    col.OptionsColumn.AllowEdit = False
                    col.OptionsColumn.ReadOnly = True
                    col.Caption = "Client"
                End If


            Next
            'Now we just add in the columns we would like on the report
            Select Case TableToProcess


                ' Second pass, per table. It only hides columns and never shows again one hidden
                ' in the first pass. For these tables only ClientGUID stays visible.
                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblAccountDetail,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblActivity,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblAdministration,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblAppointment,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblAppointmentType, '(client on this screen)
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblBoard,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblBoardMember,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblContactList,
                     MPPresenter.ApplicationEnums.MaintenanceTables.ltblImportDateSetup

                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "ClientGUID" Then col.Visible = False
                    Next

                ' Result: only the client name and AppointmentDate remain.
                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblAppointmentCategory

                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "ClientGUID" AndAlso col.FieldName <> "AppointmentDate" Then col.Visible = False
                    Next


                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblAppointmentBlock_xref_Category

                    ' False leaves the client and GLID visible, with GLID captioned "Payment ID".
                    ' True leaves only the client.
                    Select Case SecondTableToCheck

                        Case False
                            For Each col As GridColumn In gvRelatedRecords.Columns()
                                If col.FieldName <> "ClientGUID" AndAlso col.FieldName <> "GLID" Then col.Visible = False
                                If col.FieldName = "GLID" Then col.Caption = "Payment ID"
                            Next

                        Case True
                            For Each col As GridColumn In gvRelatedRecords.Columns()
                                If col.FieldName <> "ClientGUID" Then col.Visible = False
                            Next

                    End Select

                ' Same layout as the False branch above, but GLID is captioned "Invoice ID".
                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblInvoiceServices_xref_Items
                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "ClientGUID" AndAlso col.FieldName <> "GLID" Then col.Visible = False
                        If col.FieldName = "GLID" Then col.Caption = "Invoice ID"
                    Next

                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblListItems

                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "ItemDescription" AndAlso col.FieldName <> "ItemCode" Then col.Visible = False
                    Next

                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblReferrer
                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "ReferrerFullName" AndAlso col.FieldName <> "ReferrerOrganisation" Then col.Visible = False
                    Next

                ' Only a column named "Client" stays visible, so ClientGUID is hidden here even
                ' though the first pass kept it.
                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblTaxRate

                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "Client" Then col.Visible = False
                    Next

                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblSnippet
                    For Each col As GridColumn In gvRelatedRecords.Columns()
                        If col.FieldName <> "SnippetDescription" Then col.Visible = False
                    Next

                ' ltblVariation and any table not listed keep the first-pass layout: every
                ' non-GUID column plus the client column.
                Case MPPresenter.ApplicationEnums.MaintenanceTables.ltblVariation

                Case Else


            End Select

            ' Runs after visibility is settled, so column widths fit only the columns left
            ' showing.
            gvRelatedRecords.BestFitColumns()

        End Set
    End Property

    Public Property RecordID As Guid Implements MPPresenter.IRelatedRecords.RecordID
        Get
            Return _recordID

        End Get
        Set(Value As Guid)
            _recordID = Value
        End Set
    End Property

    Public Property IntRecordID As Integer
        Get
            Return _intRecordID
        End Get
        Set(value As Integer)
            _intRecordID = value
        End Set
    End Property


    Public Property TableToProcess As MPPresenter.ApplicationEnums.MaintenanceTables Implements MPPresenter.IRelatedRecords.TableToProcess
        Get
            Return _tableToProcess
        End Get
        Set(Value As MPPresenter.ApplicationEnums.MaintenanceTables)
            _tableToProcess = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Exports the grid view to an .xls file in a location the user picks, starting in My
    ''' Documents. Nothing is written if the dialog is cancelled or the file name is empty.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim dlgExcel As New SaveFileDialog

        With dlgExcel
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            .FileName = ""
            .Filter = "Excel files (*.xls)|*.xls"
            .Title = "Please choose a location for your export..."
            .SupportMultiDottedExtensions = False
            .ShowHelp = False
        End With

        If dlgExcel.ShowDialog() = DialogResult.OK And dlgExcel.FileName <> "" Then
            'This enables the grid to be printed in Excel 
            gvRelatedRecords.ExportToXls(dlgExcel.FileName)
        End If

        dlgExcel = Nothing

    End Sub

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles btnPrintPreview.Click
        ' If the grid reports that printing is unavailable, a message is shown and no link is
        ' built.
        If grdRelatedRecords.IsPrintingAvailable Then
            Dim printAccountsToPreview As PrintableComponentLink = GetLink()
            printAccountsToPreview.ShowRibbonPreview(MyBase.LookAndFeel)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Each call creates a new PrintingSystem and link bound to the grid. The header and footer
    ''' handlers are attached before CreateDocument because the areas are drawn while the document
    ''' is being created. The page is A4 portrait with margins of 25 on every side.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        ' Creating a new PrintingSystem.
        Dim printSystem As New PrintingSystem()

        ' Creating a link that will print the grid.
        Dim link As New PrintableComponentLink(printSystem)

        ' Specifying the component to be printed.
        link.Component = grdRelatedRecords

        ' Subscribing to the CreateReportHeaderArea and CreateMarginalFooterArea events.
        AddHandler link.CreateReportHeaderArea, AddressOf PrintableComponentLink1_CreateReportHeaderArea
        AddHandler link.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' Set the paper 
        link.PaperKind = PaperKind.A4
        link.Margins.Left = 25
        link.Margins.Right = 25
        link.Margins.Top = 25
        link.Margins.Bottom = 25
        link.Landscape = False


        ' Generating a document via a CreateDocument call.
        link.CreateDocument()


        Return link

    End Function

    ''' <summary>
    ''' Write-only. The list becomes the data source of ddClient, the lookup that the ClientGUID and
    ''' Client columns use to show ClientFirstLastName in place of the key value.
    ''' </summary>
    Public WriteOnly Property ClientList As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList) Implements MPPresenter.IRelatedRecords.ClientList
        Set(value As System.Collections.Generic.ICollection(Of Data.UserVisibleClientList))
            ddClient.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Draws the form caption, which includes the table and record name, centred in bold 12-point
    ''' Tahoma across the full printable width in a band 50 units high at the top of the report.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim reportHeader As String = Me.Text

        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, FontStyle.Bold)
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(reportHeader, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)

    End Sub

    ''' <summary>
    ''' The footer text "Page {0} of {1}" is filled with the current page and the page count, for
    ''' example "Page 2 of 5", and aligned to the right edge. The print date and time are aligned to
    ''' the left. Both bricks start from a zero-width rectangle and use AutoWidth, so each one sizes
    ''' to its own text.
    ''' </summary>
    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)

        Dim pageTotal As String = "Page {0} of {1}"

        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent

        Dim r As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageXofY As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, pageTotal, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pageXofY.Alignment = BrickAlignment.Far
        pageXofY.AutoWidth = True

        Dim datePrinted As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        datePrinted.Alignment = BrickAlignment.Near
        datePrinted.AutoWidth = True

    End Sub

End Class
End Namespace

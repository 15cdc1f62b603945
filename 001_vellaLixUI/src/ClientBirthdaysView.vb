' A form that lists client birthdays for a chosen date range in a DevExpress grid, acting as the
' IClientBirthdays view handed to a ClientBirthdaysPresenter. The constructor sets up the warning
' flyout and the grid, creates the presenter with this form, then defaults the range to today
' through seven days ahead. The Update button checks the range before asking the presenter for
' data, and any table assigned to the write-only list property becomes the grid's source.
' Printing, Excel export and contact export all work from the grid as it currently stands.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Namespace vellaLix.UI
Public Class ClientBirthdaysView
    Implements IClientBirthdays

    Public Property EndDate As Date Implements IClientBirthdays.EndDate
        Get
            Return CDate(dteEnd.EditValue)
        End Get
        Set(ByVal value As Date)
            dteEnd.EditValue = value
        End Set
    End Property

    Public Property StartDate As Date Implements IClientBirthdays.StartDate
        Get
            Return CDate(dteStart.EditValue)
        End Get
        Set(ByVal value As Date)
            dteStart.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Rebinding and then refreshing makes the grid redraw with the newly assigned table rather
    ''' than keep rows from the previous source.
    ''' </summary>
    Public WriteOnly Property CLientBirthdaysList As System.Data.DataTable Implements IClientBirthdays.CLientBirthdaysList
        Set(ByVal value As System.Data.DataTable)
            grdClientBirthdays.DataSource = value
            grdClientBirthdays.RefreshDataSource()
        End Set
    End Property

    Private presenter As ClientBirthdaysPresenter
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The flyout is built before the presenter exists, so _fp is already set for any
        ' ShowFlyout call from then on.
        InitialiseFlyout()

        MainForm.GridShowFindPanelAndDisableFilters(gvClientBirthdays)

        Me.Icon = My.Resources.bpa

        presenter = New ClientBirthdaysPresenter(Me)

        dteStart.EditValue = Date.Today
        ' With today as 1 March, the default range runs from 1 March to 8 March.
        dteEnd.EditValue = DateAdd(DateInterval.Day, 7, Date.Today)
    End Sub

    ''' <summary>
    ''' The page size and margins are set on every click before the document is rebuilt, so each
    ''' preview reflects the current grid rows.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        With PrintableComponentLink1
            .Margins.Left = 10
            .Margins.Right = 10
            .Margins.Bottom = 10
            .PaperKind = System.Drawing.Printing.PaperKind.A4
            .CreateDocument()
            .ShowRibbonPreview(Me.LookAndFeel)
        End With
    End Sub

    Private Sub PrintableComponentLink1_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLink1.CreateReportHeaderArea
        ' CStr on the editor values formats the dates by the current culture, so the header
        ' matches the user's regional settings.
        Dim ReportHeader As String = String.Format("Client Birthdays - {0} to {1}", CStr(dteStart.EditValue), CStr(dteEnd.EditValue))


        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)

        ' The header box spans the full printable width and is 50 units tall, with the text
        ' centred in it.
        Dim TextBrickRect As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(ReportHeader, Color.Black, TextBrickRect, BorderSide.None)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        dateChangedExtracted()
    End Sub

    Private Sub dateChangedExtracted()
        'validate dates
        If StartDate > EndDate Then
            XtraMessageBox.Show("Start Date must be prior to the End Date", "Incorrect date range", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' DateDiff by month counts calendar month boundaries crossed, not elapsed time: 15 Jan to
        ' 20 Jan of the next year gives 12 and is accepted, while 31 Jan to 1 Feb of the next year
        ' gives 13 and is rejected.
        If DateDiff(Microsoft.VisualBasic.DateInterval.Month, StartDate, EndDate) > 12 Then
            XtraMessageBox.Show("Maximum period is 1 year - please alter the Start or End Date", "Date period too large", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If presenter IsNot Nothing Then
            MainForm.ShowNewWaitDialog("Generating report...")
            ' Finally closes the wait dialog whether the fetch succeeds or throws, so the dialog
            ' is not left on screen after an error message.
            Try
                presenter.GetClientBirthdays()
            Catch ex As Exception
                XtraMessageBox.Show(String.Format("Error retrieving Clients Birthday data.{0}{1}", vbCrLf, ex.Message), "Birthday View Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                MainForm.HideNewWaitDialog()
            End Try
        End If
    End Sub

    Private Sub btnExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        Dim dialog As New SaveFileDialog
        dialog.Title = "Save to location..."
        dialog.AddExtension = True
        dialog.DefaultExt = "xls"
        dialog.FileName = "ClientBirthdays.xls"
        dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        dialog.Filter = "Excel files (*.xls)|*.xls"

        If dialog.ShowDialog = DialogResult.OK Then
            ' Export runs only when the user confirms the dialog with a non-empty file name.
            If Not String.IsNullOrEmpty(dialog.FileName) Then
                gvClientBirthdays.ExportToXls(dialog.FileName)
            End If
        End If
        dialog = Nothing
    End Sub

    Private Sub btnExportContactDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportContactDetails.Click
        ' With no rows in the grid, the contact export form is never opened.
        If gvClientBirthdays.RowCount = 0 Then
            Exit Sub
        End If
        ' The export form receives the grid view itself rather than the bound table.
        Dim dlg As New ContactDetailExportForm(gvClientBirthdays)
        dlg.ShowDialog()
    End Sub

    Private Sub chkFilter_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilter.CheckedChanged
        ' A single checkbox switches the auto-filter row, the header filter buttons and the filter
        ' panel on or off together.
        gvClientBirthdays.OptionsView.ShowAutoFilterRow = chkFilter.Checked
        If chkFilter.Checked = True Then
            gvClientBirthdays.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            gvClientBirthdays.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvClientBirthdays.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvClientBirthdays.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If
    End Sub

#Region "Properties"
    Public ReadOnly Property UserID As Integer Implements IClientBirthdays.UserID
        Get
            ' The user ID comes from the application's current user, not from anything on this
            ' form.
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

#End Region

#Region "Error warning"
    Private _fp As ReportFlyoutWarning
    Public Sub ShowFlyout() Implements IClientBirthdays.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    Public Sub InitialiseFlyout() Implements IClientBirthdays.InitialiseFlyout
        _fp = New ReportFlyoutWarning
        ' The flyout is anchored to the layout control, and it starts hidden until ShowFlyout pops
        ' it up.
        _fp.FlyoutPanel1.OwnerControl = LayoutControl1
        Me.Controls.Add(_fp)
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

#End Region

End Class
End Namespace

' Loads client report data into a grid and lets the user export it, preview it for print, export
' contact addresses and toggle filtering. The report button runs GetData, which builds a
' ClientReportsPresenter around this form and calls GetReportData. The presenter can reach the
' form through IClientReports (reportdata, FilterValue, UserID, gView, AddressList). Whatever
' DataSet is assigned to reportdata is bound to the grid. The constructor must call
' InitialiseFlyout before ShowFlyout is used.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class ClientReports
    Implements IClientReports, IReport

#Region " Report Flyout "

    ''' <summary>
    ''' Stays Nothing until InitialiseFlyout runs from the constructor, so ShowFlyout depends on
    ''' that call having happened first.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub

    ''' <summary>
    ''' The panel is owned by the layout control and added to this form's Controls, then hidden at
    ''' once so the warning stays out of view until ShowFlyout is called.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout

        'init the flowout
        _fp = New ReportFlyoutWarning()

        'add the flyoutpanel to the LayoutControl on the UserControl
        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1

        'add the flyoutpanel to the current windowControl
        Controls.Add(_fp)

        'hide the flyout
        _fp.FlyoutPanel1.HidePopup(True)
    End Sub

#End Region

#Region " Contructors "

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        '   Initialise the Report Flyout
        InitialiseFlyout()

        Me.Icon = My.Resources.bpa

    End Sub

#End Region

#Region " Show Flyout Report Control "

    Private Sub btnExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExcel.Click
        ' Exports whatever the grid's default view currently shows.
        MainForm.ExportReportToExcel(grdClients.DefaultView, "ClientExport", Nothing)
    End Sub

    Private Sub GetAddresses()

        ' With no rows there is nothing to export, so the address dialog is never opened.
        If gvClients.RowCount = 0 Then Exit Sub

        Dim contactFormExport As New ContactDetailExportForm(gvClients)
        contactFormExport.ShowDialog()

    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintPreview.Click
        grdClients.ShowPrintPreview()
    End Sub

    Private Sub ClientExportExtended_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Advanced filter flyout Gui tweek
        MainForm.GridShowFindPanelAndDisableFilters(gView)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


#End Region

#Region "IReport"

    ''' <summary>
    ''' The wait dialog is closed in Finally, so it goes away whether the presenter succeeds or
    ''' throws. A failure is shown in a message box instead of reaching the click handler.
    ''' </summary>
    Private Sub GetData()
        Try
            MainForm.ShowNewWaitDialog("Generating report...")

            Dim presenter = New ClientReportsPresenter(Me)
            presenter.GetReportData()

        Catch ex As Exception
            XtraMessageBox.Show(String.Concat("Error retrieving Client data." & vbNewLine & ex.Message),
                            "Client Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try
    End Sub

    WriteOnly Property reportdata As DataSet Implements IClientReports.reportdata
        Set(value As DataSet)
            ' DataMember is cleared first so the grid binds the DataTable itself rather than
            ' looking up a member name kept from an earlier binding.
            grdClients.DataMember = ""

            ' Only the first table is shown. A Nothing DataSet or one with zero tables empties the
            ' grid.
            If (value IsNot Nothing) AndAlso (value.Tables.Count > 0) Then
                grdClients.DataSource = value.Tables(0)
                gView.BestFitColumns()
            Else
                grdClients.DataSource = Nothing
            End If

        End Set
    End Property

    ReadOnly Property filtervalue As Integer Implements IClientReports.FilterValue
        Get
            ' The radio group's selected value is converted with CInt, so a Nothing EditValue
            ' yields 0.
            Return CInt(rgrpLastApptDate.EditValue)
        End Get
    End Property

    Private Sub btnGetData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetData.Click
        GetData()
    End Sub

    Private Sub btnExportAddresses_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExportAddresses.Click
        GetAddresses()
    End Sub

#End Region

#Region "IClientReports"

    Private _addressList As DataSet
    Property AddressList As DataSet Implements IClientReports.AddressList
        Get
            Return _addressList
        End Get
        Set(ByVal value As DataSet)
            _addressList = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same view the form displays, so the Load handler and any caller of gView change
    ''' the visible grid.
    ''' </summary>
    ReadOnly Property gView As GridView Implements IClientReports.gView
        Get
            Return gvClients
        End Get
    End Property

    Private Sub chkFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFilter.CheckedChanged

        ' When checked, the auto filter row, header filter buttons and default filter panel are
        ' shown. When unchecked, the filter panel is never shown and the buttons go back to their
        ' default mode.
        gvClients.OptionsView.ShowAutoFilterRow = chkFilter.Checked

        If chkFilter.Checked Then
            gvClients.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
            gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Default
        Else
            gvClients.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Default
            gvClients.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        End If

    End Sub

    ReadOnly Property UserID() As Integer Implements IClientReports.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property

#End Region

End Class
End Namespace

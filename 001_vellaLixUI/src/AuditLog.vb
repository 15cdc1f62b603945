' Lets the user pick a date range and load matching audit entries into a grid, which can then be
' printed, previewed or exported to Excel. On load the form creates an AuditLogPresenter over
' itself, fills the range with the last seven days and binds the user drop-down. Clicking Load
' checks the dates and then asks the presenter to fetch the list. The presenter reads FromDate and
' ToDate through the IAuditLog interface and hands the results back through the AuditLogList
' setter.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class AuditLog
    Implements IAuditLog

    ''' <summary>
    ''' Created in AuditLog_Load, so Load clicks depend on the form having loaded first.
    ''' </summary>
    Private presenter As AuditLogPresenter

    Private Sub btnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnLoad.Click
        If ValidateInputs() Then
            Try
                MainForm.ShowNewWaitDialog("Loading Audit Log...")
                presenter.GetAuditLogList()
            Finally
                MainForm.HideNewWaitDialog()
            End Try

        End If


    End Sub

    Public Property FromDate() As String Implements vellaLix.MPPresenter.IAuditLog.FromDate
        Get
            Return Format(dteFrom.DateTime, "yyyy-MM-dd")
        End Get
        Set(ByVal Value As String)
            dteFrom.DateTime = Value
        End Set
    End Property

    Public Property ToDate() As String Implements vellaLix.MPPresenter.IAuditLog.ToDate
        Get
            ' Adds a day so the whole To day falls inside the range; a To date of the 10th returns
            ' the 11th as the upper bound.
            Return Format(DateAdd(DateInterval.Day, 1, dteTo.DateTime), "yyyy-MM-dd")
        End Get
        Set(ByVal Value As String)
            dteTo.DateTime = Value
        End Set
    End Property

    Private Function ValidateInputs() As Boolean
        ' ToDate is already one day ahead here, so equal From and To dates pass the last check.
        If String.IsNullOrEmpty(ToDate) Then
            XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf String.IsNullOrEmpty(FromDate) Then
            XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        ElseIf CType(ToDate, Date) < CType(FromDate, Date) Then
            XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub AuditLog_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.Resources.bpa
        presenter = New AuditLogPresenter(Me)
        ' The default range runs from seven days before today through today.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today

        UserList = My.MyApplication.FullUserList
    End Sub

    Public WriteOnly Property AuditLogList() As DevExpress.Xpo.XPDataView Implements vellaLix.MPPresenter.IAuditLog.AuditLogList
        Set(ByVal value As DevExpress.Xpo.XPDataView)
            grdAuditLog.DataSource = value
            ' Clearing DataMember lets the grid bind straight to the view it was given.
            grdAuditLog.DataMember = ""
        End Set
    End Property

    Public WriteOnly Property UserList() As DevExpress.Xpo.XPView
        Set(ByVal value As DevExpress.Xpo.XPView)
            With ddUserList
                .DataSource = value
                ' Each entry is keyed by UserID and shows UserFirstLastName in the list.
                .ValueMember = "UserID"
                .DisplayMember = "UserFirstLastName"
            End With
        End Set
    End Property

    Public Sub New()
        MyBase.New()

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ' This sets the default criteria for the datasource. No records will be returned and grdAuditLog.datamember value must be set
        XpServerCollectionSource1.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
        Me.Text = "Audit Log"
    End Sub

    ''' <summary>
    ''' Both parameters go unused, so this builds the same form as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal ClientGUIDCurrent As System.Guid, ClientName As String)
        MyBase.New()

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ' This sets the default criteria for the datasource. No records will be returned and grdAuditLog.datamember value must be set
        XpServerCollectionSource1.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("1=0")
        Me.Text = "Audit Log"
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#Region " Print & Export Functions "

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click
        MainForm.ExportReportToExcel(grdAuditLog.DefaultView, "AuditLog", Nothing)
    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click
        ' The printing library may be unavailable, so the user gets a message instead of a
        ' failure.
        If grdAuditLog.IsPrintingAvailable Then
            GetLink.ShowRibbonPreview(Me.LookAndFeel)
        Else
            XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        If grdAuditLog.IsPrintingAvailable Then
            GetLink.PrintDlg()
        Else
            XtraMessageBox.Show(My.Resources.Resources.PrintingSubsystem, My.Resources.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Each call wraps the grid in a new printable link titled AuditLog, so preview and print don't
    ''' share state.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLinkBP
        Return New PrintableComponentLinkBP(grdAuditLog, "AuditLog")
    End Function


#End Region

End Class
End Namespace

' A form that compares two sets of auth groups in two master-detail grids: one bound to
' claiming-side report data, the other bound to an XPO collection of provider auth groups. The
' claiming grid starts hidden and is shown or hidden with a toggle button. Loading runs
' configuration and certificate checks first, then asks the presenter for data, treats a FORBIDDEN
' status as a license error, binds both lists through the interface properties and best-fits the
' columns. On Load, each grid's designer layout is kept in memory before the saved registry layout
' is applied, so the LayoutUpgrade handlers can fall back to it. Printing and Excel export both
' work from the claiming grid, while the fix-errors button and the status tooltips serve the
' provider grid.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports PelvaRio.Reports
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter
Imports CalteBex

Namespace vellaLix.UI

''' <summary>
''' Report form comparing Medicare auth groups with vellaLix's. The presenter fetches and fixes
''' the data; this form binds, prints and exports it.
''' </summary>
Public Class MedicareAuthGroups
    Implements MPPresenter.IMedicareAuthGroups, MPPresenter.IReport

    ''' <summary>
    ''' Designer-default layouts of the two grid views, captured in Load before any registry layout
    ''' is applied; the LayoutUpgrade handlers rewind these streams and reapply them.
    ''' </summary>
    Private _defaultClaimingLayout As MemoryStream
    Private _defaultPelvaRioLayout As MemoryStream

    Private presenter As MPPresenter.MedicareAuthGroupsPresenter

    ''' <summary>
    ''' Registry subkeys that hold each grid's saved layout between sessions.
    ''' </summary>
    Private Const regKeyClaimingAuthGroupsReport As String = "Software\symeLin\vellaLix\layouts\ClaimingAuthGroupsReportLayout"
    Private Const regKeyMPAuthGroupsReport As String = "Software\symeLin\vellaLix\layouts\MPAuthGroupsReportLayout"

    ''' <summary>
    ''' Flyout warning panel created by InitialiseFlyout; ShowFlyout dereferences it, so
    ''' InitialiseFlyout must have run first.
    ''' </summary>
    Private _fp As ReportFlyoutWarning

    Public Sub New()

        InitializeComponent()

        ' Runs before the presenter is constructed, so _fp already exists if the presenter calls
        ' ShowFlyout through IReport.
        InitialiseFlyout()

        MainForm.GridShowFindPanelAndDisableFilters(gvClaimingAuthGroupReport)

        ' The presenter is handed this form as its view; btnLoad_Click and btnFixErrors_Click call
        ' back into it.
        Me.presenter = New MedicareAuthGroupsPresenter(Me)

        'hide the claiming reports list
        lciClaimingAuthGroups.HideToCustomization()

        'set the repository to the report
        Me.grdMPAuthGroupReport.ExternalRepository = MainForm.mpPersistentRepository
        ' The editor is looked up by the key "ddUsersAll" in the shared repository, so
        ' ExternalRepository must be assigned on the line above first.
        Me.colProviderName.ColumnEdit = Me.grdMPAuthGroupReport.ExternalRepository.Items("ddUsersAll")

    End Sub

    ''' <summary>
    ''' Only the claiming grid's layout is written back here, to the key that Load restores from.
    ''' </summary>
    Private Sub AuthGroups_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        'save layout
        Me.gvClaimingAuthGroupReport.SaveLayoutToRegistry(regKeyClaimingAuthGroupsReport)

    End Sub
    Private Sub AuthGroups_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' The default is captured before RestoreLayoutFromRegistry; in the other order, the user's
        ' layout would be stored as the default.
        Me._defaultClaimingLayout = New MemoryStream()
        Me.gvClaimingAuthGroupReport.SaveLayoutToStream(_defaultClaimingLayout)

        ' Restore the user-customized layout, if available.
        Me.gvClaimingAuthGroupReport.RestoreLayoutFromRegistry(regKeyClaimingAuthGroupsReport)

        Me._defaultPelvaRioLayout = New MemoryStream()
        Me.gvMPAuthGroupReport.SaveLayoutToStream(_defaultPelvaRioLayout)

        ' Restore the user-customized layout, if available.
        Me.gvMPAuthGroupReport.RestoreLayoutFromRegistry(regKeyMPAuthGroupsReport)

    End Sub
    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnPrintPreview_Click(sender As System.Object, e As System.EventArgs) Handles btnPrintPreview.Click

        ' Availability is checked on the claiming grid because that grid is the component GetLink
        ' prints.
        If Me.grdClaimingAuthGroupReport.IsPrintingAvailable Then
            'Backup Print - DevExpress (all in one)
            GetLink.ShowRibbonPreview(Me.LookAndFeel)
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Builds a new printing system and link on every call, so preview and print both regenerate
    ''' the document from the grid's current rows, expansion and layout.
    ''' </summary>
    Private Function GetLink() As PrintableComponentLink

        Dim ps As PrintingSystem = New PrintingSystem()
        Dim pcl As PrintableComponentLink = New PrintableComponentLink(ps)
        pcl.Component = Me.grdClaimingAuthGroupReport

        AddHandler pcl.CreateMarginalHeaderArea, AddressOf PrintableComponentLink1_CreateMarginalHeaderArea
        AddHandler pcl.CreateMarginalFooterArea, AddressOf PrintableComponentLink1_CreateMarginalFooterArea

        ' A4 landscape with 25-unit side margins and 40-unit top and bottom margins;
        ' System.Drawing margins are in hundredths of an inch, so the sides are 0.25 inch.
        pcl.PaperKind = System.Drawing.Printing.PaperKind.A4
        Dim m As System.Drawing.Printing.Margins = pcl.Margins
        m.Left = 25
        m.Right = 25
        m.Top = 40
        m.Bottom = 40
        pcl.Landscape = True

        ' Generate a document.
        pcl.CreateDocument()

        Return pcl

    End Function
    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click

        If Me.grdClaimingAuthGroupReport.IsPrintingAvailable Then
            'Backup Print - DevExpress (all in one)
            GetLink.PrintDlg()
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.PrintingSubsystem, My.Resources.PrintErr, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    Private Sub PrintableComponentLink1_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        ' Add a title string to print header.
        e.Graph.StringFormat = New BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 12, System.Drawing.FontStyle.Bold)
        ' The title box spans the full printable width and is 30 units high, with the text centred
        ' in it by the string format set above.
        Dim r As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 30)
        e.Graph.DrawString("Auth Group/Provider Report ", Color.Black, r, BorderSide.None)
    End Sub

    Private Sub PrintableComponentLink1_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As CreateAreaEventArgs)
        e.Graph.Font = e.Graph.DefaultFont
        e.Graph.BackColor = Color.Transparent
        ' Zero width combined with AutoWidth lets each brick size itself to its text; the page
        ' count sits at the far (right) edge and the date-time at the near (left) edge of the same
        ' line.
        Dim rect As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        ' Create a text brick and specify the "Page {0} of {1}" format string, 
        ' which prints the page number and the total page count. 
        Dim pb1 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.NumberOfTotal, "Page {0} of {1}", Color.Black, rect, BorderSide.None)
        pb1.Alignment = BrickAlignment.Far
        pb1.AutoWidth = True
        ' Create a page information brick that represents a current 
        ' date-time value. Specify the date-time format.
        Dim pb2 As PageInfoBrick = e.Graph.DrawPageInfo(PageInfo.DateTime, "", Color.Black, rect, BorderSide.None)
        pb2.Alignment = BrickAlignment.Near
        pb2.AutoWidth = True
    End Sub

    Private Sub btnExcel_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click

        ' WYSIWYG export with TextExportMode.Value writes cell values rather than formatted
        ' display text, into a single xlsx file.
        Dim options As New DevExpress.XtraPrinting.XlsxExportOptionsEx

        With options
            .TextExportMode = TextExportMode.Value
            .ExportMode = DevExpress.XtraPrinting.XlsxExportMode.SingleFile
            .ExportType = DevExpress.Export.ExportType.WYSIWYG
        End With

        'we dont want the master rows collapsed
        Me.gvClaimingAuthGroupReport.OptionsPrint.ExpandAllDetails = True

        MainForm.ExportReportToExcel(Me.gvClaimingAuthGroupReport, "AuthGroups", options)

    End Sub

    ''' <summary>
    ''' Nothing clears the grid; otherwise only value.items is bound, and Begin/EndUpdate stop the
    ''' grid from repainting between the two states.
    ''' </summary>
    Public WriteOnly Property ClaimingAuthGroupList As AuthGroupReportData _
        Implements IMedicareAuthGroups.ClaimingAuthGroupList
        Set(value As AuthGroupReportData)

            With Me.grdClaimingAuthGroupReport

                .BeginUpdate()
                If IsNothing(value) Then
                    .DataSource = Nothing
                Else
                    .DataSource = value.items
                End If
                .EndUpdate()

            End With

        End Set
    End Property
    ''' <summary>
    ''' The getter returns the grid's DataSource, which holds whatever collection was last assigned
    ''' through the setter.
    ''' </summary>
    Public Property MPAuthGroupList As XPCollection(Of MedicareAuthGroup) Implements IMedicareAuthGroups.MPAuthGroupList
        Set(value As XPCollection(Of MedicareAuthGroup))
            With Me.grdMPAuthGroupReport
                .BeginUpdate()
                .DataSource = value
                .EndUpdate()
            End With
        End Set
        Get
            Return grdMPAuthGroupReport.DataSource
        End Get
    End Property

    Private Sub btnLoad_Click(sender As System.Object, e As System.EventArgs) Handles btnLoad.Click

        ' "ClaimingAPIVersion" falls back to "v1" when unset, and a value of "dev" in any letter
        ' case stops the load before any request is made.
        If CalteBex.Config.GetRegistryValue("ClaimingAPIVersion", "v1").ToLower = "dev" Then

            DevExpress.XtraEditors.XtraMessageBox.Show("Claiming API version not set." & vbNewLine & vbNewLine & _
                                                       "Please contact Support", "Bp Allied", MessageBoxButtons.OK)
            Exit Sub

        End If

        ' The certificate check applies only when the access method is "Certificates"; other
        ' methods skip straight to the request.
        If Utils.GetClaimingComAccessMethod = "Certificates" AndAlso Not PelvaRio.Main.MedicareCertificateFound Then

            DevExpress.XtraEditors.XtraMessageBox.Show("No Medicare Certificate found on this system.", _
                                                       "Medicare Auth Group Report", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        End If

        Try

            MainForm.ShowNewWaitDialog("Generating report...")

            'check that we haven't received some kind of error message
            If Me.presenter.GetData.status = "FORBIDDEN" Then
                ' The dialog is hidden before the message box so it does not cover it; Exit Sub
                ' inside Try still runs the Finally block, which hides it a second time.
                MainForm.HideNewWaitDialog()

                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{1}{0}{2}", vbNewLine, _
                                                              "Status: FORBIDDEN", _
                                                              "License Mismatch. Please check that the installed license has the correct AuthGroupID and Minor ID."), "Medicare Auth Group Report Error", _
                                                           MessageBoxButtons.OK, MessageBoxIcon.Error)

                Exit Sub

            End If

            'we also need a report object for the vellaLix part of the report
            ClaimingAuthGroupList = presenter.GetData()
            MPAuthGroupList = presenter.GetProviderData()

            'now we can resize columns
            Me.gvClaimingAuthGroupReport.BestFitColumns()
            Me.gvMPAuthGroupReport.BestFitColumns()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Error retrieving Auth Groups.{0}{1}", vbNewLine, ex.Message), _
                                                       "Medicare Auth Group Report Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            MainForm.HideNewWaitDialog()
        End Try

    End Sub

    Private Sub chkFilter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFilter.CheckedChanged

        'shows or hides the Autofilter row under the column headings
        Me.gvClaimingAuthGroupReport.OptionsView.ShowAutoFilterRow = Me.chkFilter.Checked
        Me.gvMPAuthGroupReport.OptionsView.ShowAutoFilterRow = Me.chkFilter.Checked

        ' When checked, header filter buttons and the filter panel are shown on both grids; when
        ' unchecked, the panel is never shown.
        If Me.chkFilter.Checked Then

            Me.gvClaimingAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            Me.gvClaimingAuthGroupReport.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Default

            Me.gvMPAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Button
            Me.gvMPAuthGroupReport.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Default

        Else

            Me.gvClaimingAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            Me.gvClaimingAuthGroupReport.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

            Me.gvMPAuthGroupReport.OptionsView.HeaderFilterButtonShowMode = FilterButtonShowMode.Default
            Me.gvMPAuthGroupReport.OptionsView.ShowFilterPanelMode = ShowFilterPanelMode.Never

        End If

    End Sub

#Region " Flyout Message "

    Public ReadOnly Property UserID() As Integer Implements IReport.UserID
        Get
            Return My.MyApplication.CurrentUser.UserID
        End Get
    End Property
    Public Sub ShowFlyout() Implements IReport.ShowFlyout
        _fp.FlyoutPanel1.ShowPopup()
    End Sub
    ''' <summary>
    ''' The flyout is owned by the layout control, added to this form's controls and then hidden at
    ''' once, so it only appears when ShowFlyout is called.
    ''' </summary>
    Public Sub InitialiseFlyout() Implements IReport.InitialiseFlyout

        _fp = New ReportFlyoutWarning

        _fp.FlyoutPanel1.OwnerControl = Me.LayoutControl1
        Me.Controls.Add(Me._fp)
        _fp.FlyoutPanel1.HidePopup(True)

    End Sub

#End Region

    ''' <summary>
    ''' LayoutUpgrade fires when a restored layout's version differs from the view's; the stream was
    ''' left at its end by SaveLayoutToStream, so Position must be reset to 0 before it is read.
    ''' </summary>
    Private Sub gvClaimingAuthGroupReport_LayoutUpgrade(ByVal sender As Object, _
            ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) _
            Handles gvClaimingAuthGroupReport.LayoutUpgrade

        Me._defaultClaimingLayout.Position = 0
        Me.gvClaimingAuthGroupReport.RestoreLayoutFromStream(_defaultClaimingLayout)

    End Sub
    Private Sub gvClaimingProviders_LayoutUpgrade(ByVal sender As Object, _
            ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) _
            Handles gvClaimingProviders.LayoutUpgrade

        ' This handler is wired to gvClaimingProviders but reapplies the default layout to
        ' gvMPAuthGroupReport.
        Me._defaultPelvaRioLayout.Position = 0
        Me.gvMPAuthGroupReport.RestoreLayoutFromStream(_defaultPelvaRioLayout)

    End Sub

    ''' <summary>
    ''' Each loaded data row of both views has its master row expanded; Begin/EndUpdate sit in
    ''' Try/Finally so each view is unlocked even if expanding throws.
    ''' </summary>
    Private Sub btnExpandAll_Click(sender As Object, e As System.EventArgs) Handles btnExpandAll.Click

        Dim i As Integer
        With gvMPAuthGroupReport

            .BeginUpdate()
            Try

                'expand the master rows
                For i = 0 To .DataRowCount - 1
                    .SetMasterRowExpanded(i, True)
                Next i

            Finally
                .EndUpdate()
            End Try

        End With

        With gvClaimingAuthGroupReport

            .BeginUpdate()
            Try

                'expand the master rows
                For i = 0 To .DataRowCount - 1
                    .SetMasterRowExpanded(i, True)
                Next i

            Finally
                .EndUpdate()
            End Try

        End With

    End Sub

    Private Sub btnCollapseAll_Click(sender As System.Object, e As System.EventArgs) Handles btnCollapseAll.Click

        'collapse the detail rows
        Me.gvMPAuthGroupReport.CollapseAllDetails()
        Me.gvClaimingAuthGroupReport.CollapseAllDetails()

    End Sub

    Private Sub btnFixErrors_Click(sender As System.Object, e As System.EventArgs) Handles btnFixErrors.Click

        ' FixErrors returns a result message; an empty or whitespace-only message means nothing is
        ' shown.
        Dim resultMsg As String = presenter.FixErrors

        If Not resultMsg.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(resultMsg, "Fix Errors Results", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, _
                                                       ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo

        ' Tooltips apply only to the provider grid; FocusedView may be a detail view, and TryCast
        ' gives Nothing when that view is not a GridView.
        If e.SelectedControl Is grdMPAuthGroupReport Then

            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grdMPAuthGroupReport.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim info As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)

            ' Only row cells in the column named colErrorStatus get a tooltip; any status other
            ' than the three below uses the cell's display text as its tooltip.
            If Not IsNothing(info.Column) AndAlso info.Column.Name.Equals("colErrorStatus") AndAlso info.InRowCell Then

                Dim cellValue As String = view.GetRowCellDisplayText(info.RowHandle, info.Column)
                Dim toolTip As String = cellValue
                Select Case cellValue

                    Case "Mismatch"
                        toolTip = "The 'Mismatch' status occurs when the Providers record is Active in vellaLix, but Inactive at Medicare (or vice-versa)" & vbCrLf & _
                        "Clicking 'Fix Issues' will resolve this problem."
                    Case "Duplicate"
                        toolTip = "The 'Duplicate' status occurs when the Provider is included twice in the Auth Group" & vbCrLf & _
                            "Please go to Options > User Administration and remove the duplicate record."
                    Case "Missing"
                        toolTip = "The 'Missing' status occurs when the Providers record is in vellaLix, but not recorded at Medicare" & vbCrLf & _
                             "Clicking 'Fix Issues' will resolve this problem."

                End Select

                ' Specify text to display in the ToolTip.
                Dim id As String = info.RowHandle.ToString + " - " + info.Column.ToString()

                ' Create a tooltip.
                e.Info = New DevExpress.Utils.ToolTipControlInfo(id, toolTip, _
                "Provider Details Issue", DevExpress.Utils.ToolTipIconType.Information)
                e.Info.ToolTipType = DevExpress.Utils.ToolTipType.SuperTip

            End If

        End If

    End Sub

    Private Sub btnShowMedicareAuthGroups_Click(sender As System.Object, e As System.EventArgs) Handles btnShowMedicareAuthGroups.Click

        ' The button caption holds the toggle state: a caption starting with "Show" puts the
        ' claiming list back to the left of the vellaLix list, one starting with "Hide" moves it
        ' into customization, and any other caption does nothing.
        If btnShowMedicareAuthGroups.Text.StartsWith("Show") Then
            'restore to layout
            lciClaimingAuthGroups.RestoreFromCustomization(lciVellalixAuthGroups, DevExpress.XtraLayout.Utils.InsertType.Left)
            btnShowMedicareAuthGroups.Text = "Hide Medicare list"
        ElseIf btnShowMedicareAuthGroups.Text.StartsWith("Hide") Then
            'hide the claiming reports list
            lciClaimingAuthGroups.HideToCustomization()
            btnShowMedicareAuthGroups.Text = "Show Medicare list"
        End If

    End Sub
End Class
End Namespace

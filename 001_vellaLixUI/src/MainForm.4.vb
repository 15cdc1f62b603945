Imports MPSync
Imports System.IO
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraNavBar.ViewInfo
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraReports.Designer
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSpellChecker

Namespace vellaLix.UI

    Partial Public Class MainForm
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements IMain, ISyncView, MPGCal.IGCal, TelriRa.ITyro

        ''' <summary>
        ''' Any failure, such as a missing .dic, .aff or alphabet file, is only shown in a message
        ''' box. Startup then carries on without those dictionaries.
        ''' </summary>
        Private Sub LoadDictionaries()
            Try
                Dim DictionaryLocation As String
                If My.MyApplication.MPS.DictionaryLocation = String.Empty Then
                    ' The template folder is defaulted only on this branch, that is, when no
                    ' dictionary location has been saved yet.
                    If My.MyApplication.MPS.TemplateLocation = String.Empty Then
                        My.MyApplication.MPS.TemplateLocation = My.MyApplication.MPS.UserFiles
                    End If
                    ' The chosen folder is written back to the settings, so later runs take the
                    ' Else branch.
                    DictionaryLocation = Path.Combine(My.MyApplication.MPS.UserFiles, "Dict")
                    'DevExpress 14.1 changes alphabet file format and requires Dict/en_AU.aff found here: C:\Program Files (x86)\DevExpress 14.1\Components\Sources\DXperience\SpellChecker\Dictionaries\en\en_US.aff
                    '2014_MAY 28
                    'Actually where is the Dict/EnglishAlphabet.txt file? The aff file used to be the same as the AlphabetPath. have changed the file name for AlphabetPath.

                    My.MyApplication.MPS.DictionaryLocation = DictionaryLocation
                Else
                    DictionaryLocation = My.MyApplication.MPS.DictionaryLocation

                End If

                ' The .aff file supplies the affix rules for en_AU.dic. Both dictionaries share
                ' the same alphabet file.
                SharedDict.Dictionaries.Add(New SpellCheckerOpenOfficeDictionary With {.DictionaryPath = Path.Combine(DictionaryLocation, "en_AU.dic"), .Culture = New System.Globalization.CultureInfo("en-AU"), .AlphabetPath = Path.Combine(DictionaryLocation, "EnglishAlphabet.txt"), .GrammarPath = Path.Combine(DictionaryLocation, "en_AU.aff")})
                SharedDict.Dictionaries.Add(New SpellCheckerCustomDictionary With {.DictionaryPath = Path.Combine(DictionaryLocation, "dic_custom.dic"), .Culture = New System.Globalization.CultureInfo("en-AU"), .AlphabetPath = Path.Combine(DictionaryLocation, "EnglishAlphabet.txt")})
                ' Expects SharedDict to be empty before the two Adds, so index 0 is the en_AU
                ' dictionary and index 1 the custom one.
                SharedDict.Dictionaries(0).Load()
                SharedDict.Dictionaries(1).Load()
            Catch ex As Exception
                XtraMessageBox.Show(ex.Message, "Error loading Spell Checker Dictionaries", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try

        End Sub


        Private Sub MainForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
            ' The appointment book opens before the navigator is set to today.
            If My.MyApplication.MPS.ShowAppointmentBookOnStartup Then
                GetAppointmentBook()
            End If
            DateNavigator1.DateTime = Today
            ' While the startup wizard is pending, it replaces the client view on startup.
            If Not My.MyApplication.MPS.RunStartupWizard Then
                If My.MyApplication.MPS.ShowClientDetailsOnStartup Then
                    GetClientView(Guid.Empty, False)
                End If
            Else
                'Loading will need to bypass MpdbConnectionInfo and Main Menu ribbon tabs will need to be disabled
                ShowGettingStarted()
            End If
        End Sub

        Private Sub NavBarControlMain_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If My.Application._debugStartup Then MsgBox("MU1")
                Dim navBar As NavBarControl = CType(sender, NavBarControl)
                ' This cast assumes the nav bar uses the navigation pane view. In any other view
                ' CType throws. The same point is hit-tested twice: once typed for the overflow
                ' button index, once for the general hit test.
                Dim groupHit As NavBarNavigationPaneHitInfo = CType(navBar.CalcHitInfo(New System.Drawing.Point(e.X, e.Y)), NavBarNavigationPaneHitInfo)
                Dim hitInfo As NavBarHitInfo = navBar.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))

                If My.Application._debugStartup Then MsgBox("MU2")
                Dim em As DevExpress.Utils.DXMouseEventArgs = e
                ' A click on the "Letters" caption opens the letter view first. Navigation for the
                ' same group still runs below.
                If hitInfo.HitTest = NavBarHitTest.GroupCaption Then
                    Select Case CType(groupHit, NavBarHitInfo).Group.Caption
                        Case "Letters"
                            GetLetterView(True)
                    End Select
                End If


                ' Group is Nothing when the click is not on a group, and navigation is then
                ' skipped.
                If CType(groupHit, NavBarHitInfo).Group IsNot Nothing Then
                    If My.Application._debugStartup Then MsgBox("MU3")
                    ' Spaces are stripped from the caption before navigating, so "Custom Reports"
                    ' is passed as "CustomReports".
                    UpdateNavigation(Replace(CType(groupHit, NavBarHitInfo).Group.Caption, " ", ""), False)
                End If
                If My.Application._debugStartup Then MsgBox("MU4")
                If CType(groupHit, NavBarHitInfo).HitTest = NavBarHitTest.NavigationPaneOverflowPanelButton Then

                    If My.Application._debugStartup Then MsgBox("MUO1")
                    Dim oip As NavigationPaneOverflowPanelObjectInfo = Nothing
                    ' ViewInfo is not public, so it is read by reflection. If the property is
                    ' renamed or removed, GetProperty returns Nothing and this line throws
                    ' NullReferenceException.
                    Dim viewInfo = navBar.GetType().GetProperty("ViewInfo", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).GetValue(navBar, Nothing)
                    ' The overflow button under the mouse is chosen by its index. Its HintText is
                    ' passed as the navigation key as it stands, without the space removal that
                    ' group captions get.
                    oip = CType(CType(viewInfo, NavigationPaneViewInfo).OverflowInfo.Buttons(groupHit.OverflowPanelButtonIndex), NavigationPaneOverflowPanelObjectInfo)
                    UpdateNavigation(oip.HintText, False)
                    If My.Application._debugStartup Then MsgBox("MUO2")
                End If
            End If
        End Sub


        Private Sub navbaritmNDISExport_LinkClicked(sender As Object, e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles navbaritmNDISExport.LinkClicked
            GetNDISReport()
        End Sub

        Private Sub notifyiconUpdate_BalloonTipClicked(sender As Object, e As EventArgs) Handles notifyiconUpdate.BalloonTipClicked
            CheckForUpdate()
        End Sub
        Private Sub notifyiconUpdate_BalloonTipClosed(sender As Object, e As EventArgs) Handles notifyiconUpdate.BalloonTipClosed
            notifyiconUpdate.Visible = False
            ' Assigning Nothing to this WithEvents field also detaches both balloon handlers.
            ' Later code must check it for Nothing.
            notifyiconUpdate = Nothing
        End Sub


        'OPTIONS
        Private Sub SetSkin(skinName As String)
            ' Form skins are enabled first so title bars follow the skin as well as the controls.
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(skinName)
            DevExpress.LookAndFeel.UserLookAndFeel.Default.UseDefaultLookAndFeel = True

            DevExpress.LookAndFeel.UserLookAndFeel.Default.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        End Sub
        Private Sub SetSMSBalance(SMSBalance As String)
            Me.SMSBalance.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The MessageMedia provider keeps its own credit threshold. Every other provider uses
            ' SMSBalanceThreshold.
            Dim threshold As Integer = If(My.MyApplication.MPS.SMSProvider = "MessageMedia", My.MyApplication.MPS.MessageMediaCreditWarningCredits, My.MyApplication.MPS.SMSBalanceThreshold)
            ' Any non-numeric reply, such as a provider error text, is shown in red and skips the
            ' threshold comparison.
            If Not (IsNumeric(SMSBalance)) Then
                Me.SMSBalance.EditValue = "Error : " & SMSBalance
                Me.SMSBalance.Edit.Appearance.BackColor = Color.Red
                Exit Sub
            End If
            ' CType from String to Integer rounds to the nearest even number on .5. A balance of
            ' "4.6" becomes 5, so with a threshold of 5 it shows green. A numeric string outside
            ' Integer range throws here.
            Dim value As Integer = CType(SMSBalance, Integer)
            If value < threshold Then
                Me.SMSBalance.Edit.Appearance.BackColor = Color.MediumVioletRed
            ElseIf value >= threshold Then
                Me.SMSBalance.Edit.Appearance.BackColor = Color.LightSeaGreen
            End If
            ' MessageMedia balances are credits and shown as a plain number. Others are money,
            ' formatted with the current culture's currency, e.g. "12.5" shows as "$12.50" under
            ' en-AU.
            Me.SMSBalance.EditValue = If(My.MyApplication.MPS.SMSProvider = "MessageMedia", String.Format("Bp SMS Credits : {0}", CType(SMSBalance, Decimal)), String.Format("SMS Balance : {0:C}", CType(SMSBalance, Decimal)))
        End Sub

        Private Sub StopSync()
            If Not IsNothing(_mPSync) Then
                _mPSync.Shutdown()
            End If


        End Sub

        ''' <summary>
        ''' This one handler covers Created, Deleted and Renamed. For Renamed, FullPath is the new
        ''' name, so renaming a .docx to another extension does not reload.
        ''' </summary>
        Private Sub tfw_Created(sender As System.Object, e As System.IO.FileSystemEventArgs) Handles templateFolderWatcher.Created, templateFolderWatcher.Deleted, templateFolderWatcher.Renamed
            ' Paths containing "~", such as Word's temporary owner files, are ignored so editing a
            ' template does not trigger a reload.
            If Not e.FullPath.Contains("~") Then
                If e.FullPath.ToLower.EndsWith("doc") OrElse e.FullPath.ToLower.EndsWith("docx") OrElse e.FullPath.ToLower.EndsWith("rtf") Then
                    Dim reloadDelegate As New ReloadTemplates(AddressOf LoadLetterTemplates)
                    ' Watcher events arrive off the UI thread. Invoke runs the reload on the UI
                    ' thread and blocks until it finishes.
                    Me.Invoke(reloadDelegate)
                End If
            End If
        End Sub

        Private Sub treelistReports_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles treelistReports.MouseDown
            Dim tl As TreeList = treelistReports
            Dim hitInfo As TreeListHitInfo = tl.CalcHitInfo(e.Location)

            If hitInfo.HitInfoType = HitInfoType.Cell Or hitInfo.HitInfoType = HitInfoType.Column Then
                ' Only report rows are opened. The report runs on mouse down, not on click.
                If Not IsNothing(hitInfo.Node(treelistcolReportInfo)) Then 'colname will be blank if node is the report group category

                    Dim paramstring As String = hitInfo.Node(treelistcolReportInfo).ToString
                    Dim reportName As String = hitInfo.Node(treelistcolReports).ToString
                    GetReport(reportName, paramstring)
                End If
            End If
        End Sub

        Private Sub txtLastUpdate_DoubleClick(sender As Object, e As EventArgs) Handles txtLastUpdate.DoubleClick
            If Not String.IsNullOrEmpty(My.MyApplication.MPS.SyncLog) Then Process.Start(My.MyApplication.MPS.SyncLog)

        End Sub

        Private Sub UpdateLastSyncDateTime()
            UpdateStatusAndNotes()
        End Sub

        Private Sub UpdateSB(ByVal message As String)
            statBarLeft.Caption = message
            ' DoEvents repaints the status bar during long work. It also lets pending input run
            ' before this returns.
            Application.DoEvents()
        End Sub

        Private Sub UpdateSyncUI_1(SyncRequired As Boolean)
            If SyncRequired Then
                ' When sync is required, the previous sync time is shown. Only a completed sync
                ' stamps a new time into settings.
                statBarLastUpdate1.EditValue = "Sync Req : " & My.Settings.LastSyncDateTime
                txtLastUpdate.Appearance.BackColor = Color.PaleVioletRed
                ' The appointment book may not be open, so its button colour is updated only when
                ' ApptBook exists.
                If Not IsNothing(ApptBook) Then
                    ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Red
                End If
            Else
                My.Settings.LastSyncDateTime = DateTime.Now.ToString
                statBarLastUpdate1.EditValue = "Last Sync: " & My.Settings.LastSyncDateTime
                txtLastUpdate.Appearance.BackColor = Color.LightGreen
                If Not IsNothing(ApptBook) Then
                    ApptBook.barbtnitmSyncAppts.Appearance.ForeColor = Color.Green
                End If
            End If
        End Sub


        ''' <summary>
        ''' Callable from any thread. Off the UI thread the update is marshalled through UpdateSB.
        ''' If the ribbon is not on a form, nothing is shown.
        ''' </summary>
        Private Sub UpdateUI(ByVal message As String)
            Try
                If Not IsNothing(RibbonControl1.FindForm) Then
                    If RibbonControl1.FindForm.InvokeRequired Then
                        Dim update As New UpdateStatusBar(AddressOf UpdateSB)
                        Invoke(update, New Object() {message})
                    Else
                        statBarLeft.Caption = message
                    End If
                End If
            Catch
            Finally
                Application.DoEvents()
            End Try

        End Sub
        Sub ISyncView_UpdateUI(message As String) Implements ISyncView.UpdateUI
            UpdateUI(message)

        End Sub
        Sub IGCalUpdateUI(message As String) Implements MPGCal.IGCal.UpdateUI
            UpdateUI(message)
        End Sub

#Region "Main UI functions"

        Protected Sub LoadDataMaintenanceLinks()
            Dim MaintenanceItems As XPCollection(Of MaintenanceItems) = presenter.FillMaintenanceItems()
            With treelistDataMaintenance
                .DataSource = MaintenanceItems
                .DataMember = ""
            End With
            With treelistDataMaintenance
                ' BeginSort and EndSort group the change into a single re-sort.
                .BeginSort()
                .Columns("MaintenanceItemDescription").SortOrder = Windows.Forms.SortOrder.Ascending
                .EndSort()
            End With
        End Sub

        ''' <summary>
        ''' Rebuilds only the children of the "Custom Reports" node. That node must already exist,
        ''' or FindNodeByFieldValue returns Nothing and Clear throws.
        ''' </summary>
        Friend Sub LoadCustomReports()
            Using WorkingUOW As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.DataLayer)

                Using customReports As New XPCollection(Of ReportDefinition)(WorkingUOW)
                    treelistReports.BeginUnboundLoad()
                    Dim sorting As New DevExpress.Xpo.SortingCollection()
                    sorting.Add(New DevExpress.Xpo.SortProperty("ReportName", DevExpress.Xpo.DB.SortingDirection.Ascending))
                    ' Sorting is set before enumeration so reports are appended in name order.
                    customReports.Sorting = sorting
                    treelistReports.FindNodeByFieldValue("Reports", "Custom Reports").Nodes.Clear()
                    For Each rpt As ReportDefinition In customReports
                        Dim rptNode As TreeListNode
                        rptNode = treelistReports.FindNodeByFieldValue("Reports", "Custom Reports")
                        ' The second column holds "REPORT-" plus the ID. treelistReports_MouseDown
                        ' passes it back to GetReport as the parameter string. Nodes keep only
                        ' strings, so the unit of work can be disposed afterwards.
                        treelistReports.AppendNode(New Object() {rpt.ReportName, "REPORT-" & rpt.ID.ToString}, rptNode)
                    Next
                    treelistReports.EndUnboundLoad()
                End Using
            End Using
        End Sub

#End Region

#Region "IMain Members"

        Public Function CanConnectToWebSyncDB() As Boolean Implements IMain.CanConnectToWebSyncDB
            ' _mPSync must already exist. Unlike StopSync, there is no Nothing check here.
            Return _mPSync.CanConnectToWebSyncDB()
        End Function

        Public Shared Sub ExportReportToCSV(theGridView As DevExpress.XtraGrid.Views.Grid.GridView, initialFilename As String)
            Dim saveBox As New SaveFileDialog

            Try
                With saveBox
                    .Title = "Save to location..."
                    .AddExtension = True
                    .DefaultExt = "csv"
                    .FileName = initialFilename
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    .Filter = "Comma Delimited (*.csv)|*.csv"
                    If .ShowDialog() = DialogResult.OK Then
                        If Not String.IsNullOrEmpty(.FileName) Then
                            ' The path is rebuilt from the folder and base name with ".csv", so
                            ' any typed extension is replaced, e.g. "report.txt" is written as
                            ' "report.csv". Encoding.Default is the system ANSI code page.
                            theGridView.ExportToCsv(String.Format("{0}\{1}.csv", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), New DevExpress.XtraPrinting.CsvExportOptions(",", System.Text.Encoding.Default))

                            ' Hosted users are not offered to open the file locally.
                            If Not My.Settings.MPLiveHosted Then 'Dont do this for Online users
                                If XtraMessageBox.Show(String.Format("{0} export completed{1} Open the file now?", .FileName, vbNewLine), "Export Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    Process.Start(.FileName)
                                End If
                            End If
                        End If
                    End If
                End With
            Catch ex As Exception 'File restricted for writing
                XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                saveBox.Dispose()
            End Try
        End Sub

        Public Shared Sub ExportReportToExcel(theGridView As DevExpress.XtraGrid.Views.Grid.GridView, initialFilename As String, Optional optionExport As DevExpress.XtraPrinting.XlsxExportOptionsEx = Nothing)
            ' Any setting other than "xlsx" (case-insensitive) takes the .xls path.
            Dim xlType As String = My.MyApplication.MPS.PreferredExcelSaveType
            Dim saveBox As New SaveFileDialog
            Try
                With saveBox
                    .Title = "Save to location..."
                    .AddExtension = True
                    .DefaultExt = xlType.ToLower
                    .FileName = initialFilename
                    .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
                    If xlType.ToLower.Equals("xlsx") Then
                        .Filter = "Excel files 2007-above (*.xlsx)|*.xlsx"
                    Else
                        .Filter = "Excel files 2000 (*.xls)|*.xls"
                    End If
                    If .ShowDialog() = DialogResult.OK Then
                        If Not String.IsNullOrEmpty(.FileName) Then
                            If xlType.ToLower.Equals("xlsx") Then
                                ' Caller-supplied options are used as given. The defaults export
                                ' cell values rather than display text, into one file, laid out as
                                ' the grid shows.
                                If optionExport Is Nothing Then
                                    optionExport = New DevExpress.XtraPrinting.XlsxExportOptionsEx
                                    optionExport.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
                                    optionExport.ExportMode = DevExpress.XtraPrinting.XlsxExportMode.SingleFile
                                    optionExport.ExportType = DevExpress.Export.ExportType.WYSIWYG
                                End If
                                theGridView.ExportToXlsx(String.Format("{0}\{1}.xlsx", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)), optionExport)
                            Else
                                theGridView.ExportToXls(String.Format("{0}\{1}.xls", Path.GetDirectoryName(.FileName), Path.GetFileNameWithoutExtension(.FileName)))
                            End If

                            If Not My.Settings.MPLiveHosted Then 'Dont do this for Online users
                                If XtraMessageBox.Show(String.Format("{0} export completed{1} Open the file now?", .FileName, vbNewLine), "Export Finished", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    Process.Start(.FileName)
                                End If
                            End If
                        End If
                    End If
                End With
            Catch ex As Exception 'File restricted for writing
                XtraMessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                saveBox.Dispose()
            End Try

        End Sub
        Public Function GetGoogleSyncInProgress() As Boolean Implements IMain.GetGoogleSyncInProgress
            Return _googleSyncInProgress
        End Function

        Public Shared Sub GridShowFindPanelAndDisableFilters(theGrid As DevExpress.XtraGrid.Views.Grid.GridView)
            theGrid.OptionsFind.AlwaysVisible = True
            theGrid.OptionsFind.ShowCloseButton = False
            theGrid.OptionsCustomization.AllowFilter = True
            theGrid.OptionsView.ShowAutoFilterRow = False
            ' Clears filters carried over from an earlier search, not just the filter UI.
            theGrid.ActiveFilter.Clear() 'If coming in with active filters from another search - dont only set filters to none
        End Sub
        Public Shared Sub GridShowFindPanelAndDisableFilters(theGridControl As DevExpress.XtraGrid.GridControl)
            For Each bv As DevExpress.XtraGrid.Views.Base.BaseView In theGridControl.ViewCollection
                Dim thegridview As DevExpress.XtraGrid.Views.Grid.GridView = bv
                If thegridview IsNot Nothing Then
                    GridShowFindPanelAndDisableFilters(thegridview)
                End If
            Next
        End Sub


        Public Sub LoadPersistentRepositoryLookups(LocationListAll As DevExpress.Xpo.XPCollection(Of Data.Locations), UserListAll As DevExpress.Xpo.XPView, UserListActive As DevExpress.Xpo.XPView, ConsultationPermissionsList As XPCollection(Of ConsultationPermission), HistoryPermissionsList As XPCollection(Of HistoryPermission), DocumentPermissionsList As XPCollection(Of DocumentPermission)) Implements IMain.LoadPersistentRepositoryLookups

            ddUsersAll.DataSource = UserListAll
            ddUsersActive.DataSource = UserListActive

            ddLocationsAll.DataSource = LocationListAll
            ddLocationsActive.DataSource = LocationList
            ddConsulationPermissions.DataSource = ConsultationPermissionsList
            ddHistoryPermissions.DataSource = HistoryPermissionsList
            ddDocumentPermissions.DataSource = DocumentPermissionsList
        End Sub
        Public Sub LoadPDF(fileLocation As String, ClientGuid As System.Guid) Implements IMain.LoadPDF
            Dim pdfCtl As New MPPDFViewer With {.MdiParent = Me, .Tag = "PDF"}
            pdfCtl.Show()
            pdfCtl.BringToFront()
            pdfCtl.LoadPDF(fileLocation, ClientGuid)

        End Sub

        ''' <summary>
        ''' Stores the date/time this instance was deleted/added/updated in the registry for recovery in the event of a database error when an Appointment is saved (which happens with some reminder settings.
        ''' </summary>
        ''' <remarks>Of no consequence to a version not running Online</remarks>
        Public Sub SetAppointmentsLastUpdated() Implements IMain.SetAppointmentsLastUpdated
            ' Nothing is recorded when no notifier has been created.
            If Not IsNothing(apptRefreshRequiredNotifier) Then apptRefreshRequiredNotifier.UpdateRegistryWithLastAppointmentUpdateTime(My.MyApplication.Online)
        End Sub

        ''' <summary>
        ''' ExportCount is only decremented here, never raised. The export button is re-enabled and
        ''' the flag takes the value only once the count reaches zero. For example, a count of 2
        ''' with two False calls goes 2 to 1 (button disabled, flag True), then 1 to 0 (button
        ''' enabled, flag False).
        ''' </summary>
        Public Sub SetGoogleSyncInProgress(value As Boolean) Implements IMain.SetGoogleSyncInProgress
            ' With no appointment book open, nothing changes, including _googleSyncInProgress.
            If CType(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView) IsNot Nothing Then

                If value = False Then
                    CType(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView).ExportCount -= 1
                End If
                If CType(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView).ExportCount <= 0 Then
                    CType(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView).barbtnitmiCalExport.Enabled = True
                    _googleSyncInProgress = value
                Else
                    CType(My.Application.OpenForms("AppointmentBookView"), AppointmentBookView).barbtnitmiCalExport.Enabled = False
                    _googleSyncInProgress = True
                End If
            End If
        End Sub

        ''' <summary>
        ''' RefreshAppointmentBook is cleared only after the book has been refreshed. If no book is
        ''' open, the flag stays set for later.
        ''' </summary>
        Public Sub SyncCompleted() Implements IMain.SyncCompleted
            Try
                If RefreshAppointmentBook Then
                    If Not IsNothing(ApptBook) Then
                        Dim syncAppts As New SyncProcessCompleteAppts(AddressOf ApptBook.SyncCompleted)
                        ' Sync completion arrives off the UI thread, so both updates are
                        ' marshalled with Invoke. Exceptions are discarded so the sync caller
                        ' never fails here.
                        Me.Invoke(syncAppts)
                        RefreshAppointmentBook = False
                    End If
                End If


                Dim syncComplete As New SyncProcessComplete(AddressOf Me.UpdateLastSyncDateTime)
                Me.Invoke(syncComplete)


            Catch ex As Exception
            End Try
        End Sub


        Public Sub UpdateSchedular(Timespan As ApplicationEnums.CalendarTimespan, IsToday As Boolean) Implements MPPresenter.IMain.UpdateSchedular
            My.MyApplication.MPS.CalendarTimespanDefault = Timespan
            ' The default is saved before the view changes. ApptBook must be open.
            ApptBook.ChangeCalendarView(Timespan, IsToday)
        End Sub

        Public Sub UpdateSyncUI(SyncRequired As Boolean) Implements IMain.UpdateSyncUI
            Try
                Dim uui As New UpdateSyncUIDelegate(AddressOf UpdateSyncUI_1)
                ' Invoke waits for the UI update. Any exception, such as a window handle not yet
                ' created, is ignored.
                Me.Invoke(uui, New Object() {SyncRequired})
            Catch ex As Exception
            End Try

        End Sub

        Public ReadOnly Property IsOnline As Boolean
            Get
                Return My.MyApplication.Online
            End Get
        End Property
        Public Property NextApptCheckStartTime As Date Implements IMain.NextApptCheckStartTime
            Get
                Return _nextApptCheckStartTime
            End Get
            Set(value As Date)
                ' The previous scheduled time moves into lastApptCheckStartTime. If 10:00 was
                ' scheduled and 10:15 is now set, last becomes 10:00, whenever the check actually
                ' ran.
                lastApptCheckStartTime = _nextApptCheckStartTime
                _nextApptCheckStartTime = value
            End Set
        End Property

        Public Property NextFullSyncStartTime As Date Implements IMain.NextFullSyncStartTime
            Get
                Return _nextFullSyncStartTime
            End Get
            Set(value As Date)
                ' Same shift as NextApptCheckStartTime: the prior scheduled full sync becomes
                ' lastFullSyncStartTime.
                lastFullSyncStartTime = _nextFullSyncStartTime
                _nextFullSyncStartTime = value
            End Set
        End Property

        Public Shared Property OKToClose As Boolean

        Public ReadOnly Property Settings As MPSettings Implements IMain.Settings
            Get
                Return My.MyApplication.MPS
            End Get
        End Property

        ''' <summary>
        ''' Unused
        ''' </summary>
        ''' <returns></returns>
        Public ReadOnly Property SiteReference As String Implements IMain.SiteReference, ITyro.SiteReference
            Get
                Return My.MyApplication.MPS.TyroSiteReference
            End Get
        End Property
        ''' <value>True if a process that might interfere with the Sync process is running. E.g. "New Letter" or Edit Letter". Otherwise false</value>
        Public Property SyncInProgress As Boolean Implements IMain.SyncInProgress
#End Region


    End Class
End Namespace

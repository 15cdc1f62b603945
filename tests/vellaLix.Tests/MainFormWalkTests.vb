' Opens MainForm as a user with broad permissions and drives its ribbon buttons, nav bar headers,
' tree nodes and options pages as clicks, checking for each that something opens and nothing goes
' wrong. Opens is the core. It records the open forms, clicks with every dialog answered Cancel
' while catching exceptions, then closes the new visible forms and returns a failure text or
' Nothing. WalkTree and the header clicks feed Opens with mouse events raised by reflection. Each
' test gathers the non-Nothing texts so one assertion reports every failure, and Close detaches
' MainForm's close-down handlers before closing it.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' Walks the items of MainForm that open a screen, as a user's click does: each opens its screen
' (a window, or a dialog that is answered with Cancel) and shows no message box on the way.
Public Class MainFormWalkTests

    ' Logs in at the practice of ProgramStart, as a role granted every permission the screens ask
    ' for, who sees their own calendar, with a Tyro merchant, and shows MainForm as the start does.
    Private Shared Function OpenMainForm(dbName As String, Optional settings As Action = Nothing) As MainForm
        ' The settings action runs after the login and before MainForm is shown, so settings that
        ' affect the opening screens take effect.
        ProgramStart.LogInAtRooms(dbName)
        settings?.Invoke()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pat = uow.GetObjectByKey(Of Users)(Global.My.MyApplication.CurrentUser.UserID)
            ' A visibility row that shows the user's own calendar, first in order.
            Dim own As New CalendarVisibility(uow) With {.User = pat, .Practitioner = pat, .ShowCalendar = True, .CalendarOrder = 1}
            Dim role = uow.GetObjectByKey(Of Role)(pat.RoleID)
            ' The ids are 1000 to 1031, ten single values, and 5000 to 5013, 56 in all; each
            ' becomes a new Permissions row granted to the user's role except 1001, giving 55.
            For Each id In Enumerable.Range(1000, 32).Concat({2000, 2020, 3000, 3001, 3010, 3011, 3020, 3021, 4000, 4023}).Concat(Enumerable.Range(5000, 14))
                If id <> 1001 Then
                    ' granted is not read again; creating it in the unit of work is enough for
                    ' CommitChanges to save it.
                    Dim granted As New RolePermissions(uow) With {.Role = role, .Permitted = True,
                        .Permissions = New Permissions(uow) With {.ID = id, .PermissionName = "P" & id}}
                End If
            Next
            uow.CommitChanges()
        End Using
        With Global.My.MyApplication.MPS
            .RunStartupWizard = False
            .ShowAppointmentBookOnStartup = False
            .ShowClientDetailsOnStartup = False
            .TyroMerchantID = "1234567"
        End With
        Dim main As MainForm = Nothing
        ' ShowMainForm returns the message-box texts from startup, and any one of them fails the
        ' test here.
        Assert.Empty(ProgramStart.ShowMainForm(main))
        Return main
    End Function

    ' Questions a screen asks as it opens, not errors: the users page asks before its role lookup
    ' takes the user's role.
    Private Shared ReadOnly Questions As String() = {"*WARNING*: Changing a Users Role"}

    ' Clicks, then closes what the click opened. Returns what went wrong, or Nothing: no screen
    ' opened, or a message box (an error, a refusal) came up.
    Private Shared Function Opens(what As String, click As Action) As String
        ' Forms already open are recorded so only the ones that appear because of this click are
        ' counted and closed.
        Dim before = Application.OpenForms.Cast(Of Form)().ToList()
        Dim said As New List(Of String), thrown As New List(Of Exception)
        ' Exceptions raised inside the message loop surface through Application.ThreadException
        ' rather than out of the click, so this handler records them.
        Dim record As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown.Add(e.Exception)
        AddHandler Application.ThreadException, record
        Try
            ' Every dialog raised during the click is answered Cancel and its text returned;
            ' DoEvents lets work queued by the click run inside that window.
            said = Dialogs.Answer(Sub()
                                      click()
                                      Application.DoEvents()
                                  End Sub, DialogResult.Cancel)
        Catch ex As Exception
            ' Exceptions that escape the click directly join the ones the handler caught.
            thrown.Add(ex)
        End Try
        ' Only new forms that are visible count as opened.
        Dim opened = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not before.Contains(f)).ToList()
        ' Closing is wrapped as well, because a closing form may ask a question; five 50 ms pauses
        ' with DoEvents, about a quarter second, let the closes finish before the next click.
        said.AddRange(Dialogs.Answer(Sub()
                                         opened.ForEach(Sub(f) f.Close())
                                         For i = 1 To 5
                                             Threading.Thread.Sleep(50)
                                             Application.DoEvents()
                                         Next
                                     End Sub, DialogResult.Cancel))
        ' Removed before returning so this handler does not record exceptions from later clicks.
        RemoveHandler Application.ThreadException, record
        ' Only the first exception is reported, by its innermost exception's type, message and
        ' stack trace.
        If thrown.Any() Then Return what & " threw " & thrown(0).GetBaseException().GetType().Name & ": " & thrown(0).GetBaseException().Message & Where(thrown(0))
        ' Only texts containing a colon and a space count as message boxes, and those starting
        ' with an entry of Questions are excused.
        Dim boxes = said.Where(Function(s) s.Contains(": ") AndAlso Not Questions.Any(Function(q) s.StartsWith(q))).ToList()
        If boxes.Any() Then Return what & " said " & String.Join(" | ", boxes)
        ' A dialog alone counts as a screen, since a dialog answered Cancel has closed before the
        ' forms are compared; failing only when neither appeared.
        If opened.Count = 0 AndAlso said.Count = 0 Then Return what & " opened nothing"
        Return Nothing
    End Function

    ''' <summary>
    ''' The innermost exception's stack trace on a new line, or an empty string if reading it
    ''' throws.
    ''' </summary>
    Private Shared Function Where(ex As Exception) As String
        Try
            Return vbLf & ex.GetBaseException().StackTrace
        Catch
            Return ""
        End Try
    End Function

    ' Presses the mouse on a node of one of MainForm's trees, as a user's click does.
    Private Shared Sub MouseDownOn(tree As TreeView, node As TreeNode)
        ' EnsureVisible scrolls the node into view so its Bounds lie in the tree; the press lands
        ' 2 pixels in from its left edge and halfway down, so a node at Y 40 with height 16 is
        ' pressed at Y 48.
        node.EnsureVisible()
        Dim at = node.Bounds
        ' OnMouseDown is protected, so it is fetched from Control by reflection and invoked on the
        ' tree, which runs its mouse-down handling as a real press would.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tree,
            {New MouseEventArgs(MouseButtons.Left, 1, at.X + 2, at.Y + at.Height \ 2, 0)})
    End Sub

    Private Shared Function AllNodes(nodes As TreeNodeCollection) As List(Of TreeNode)
        ' Depth-first: each node is followed by all of its descendants.
        Return nodes.Cast(Of TreeNode)().SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes))).ToList()
    End Function

    ' Opens every node of a tree whose column value names a screen.
    Private Shared Function WalkTree(main As MainForm, group As DevExpress.XtraNavBar.NavBarGroup, tree As TreeView,
                                     column As DevExpress.XtraTreeList.Columns.TreeListColumn) As List(Of String)
        ' The group is made active first so its tree is shown before nodes are measured and
        ' pressed.
        main.NavBarControlMain.ActiveGroup = group
        Application.DoEvents()
        ' Each TreeNode's Tag holds a TreeListNode; nodes with no value in the given column are
        ' skipped.
        Dim nodes = AllNodes(tree.Nodes).Where(Function(n) DirectCast(n.Tag, DevExpress.XtraTreeList.Nodes.TreeListNode).GetValue(column) IsNot Nothing).ToList()
        ' An empty list would let the walk pass without opening anything.
        Assert.NotEmpty(nodes)
        Return nodes.Select(Function(n) Opens(n.Text, Sub() MouseDownOn(tree, n))).Where(Function(f) f IsNot Nothing).ToList()
    End Function

    Private Shared Sub Close(main As MainForm)
        ' The close-down handlers are removed first; any dialog raised while closing is answered
        ' Cancel, then the form is disposed.
        main.RemoveCloseDownHandlers()
        Dialogs.Answer(Sub() main.Close(), DialogResult.Cancel)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub RibbonItemsOpenTheirScreens()
        Dim main = OpenMainForm("vellaLixTestWalkRibbon")
        Try
            Dim items As BarItem() = {main.barbtnitmAppointments, main.barbtnitmNewAppointment, main.barbtnitmMenuNewAppointment,
                main.barbtnitmClients, main.barbtnitmNewClientWindow, main.barbtnitmNewClient, main.barbtnitmMenuNewPatient,
                main.barbtnitmFindClient, main.barbtnitmMergeClientRecords, main.barbtnitmClientDocument, main.barbtnitmClientEmail,
                main.barbtnitmClientPhoneCall, main.barbtnitmInvoices, main.barbtnitmLetters, main.baritmTemplateEditor,
                main.barbtnitmReminders, main.barbtnitmRemindersSmall, main.barbtnitmOptions, main.barbtnmnuOptions,
                main.barbtnitmPermissions, main.barBtnItmAuditLog, main.barbtnitmGettingStarted, main.barbtnitmSetupWizard,
                main.barbtnitmAbout, main.barbtnitmTestForm, main.barbtnitemClientImport, main.barbtnitemDraftInvoices,
                main.barbtnitmApptNotInvoiced, main.barbtnitmApptSummary, main.barbtnitmClientBirthdays, main.barbtnitmClientExport,
                main.barbtnitmClientStats, main.barbtnitmItemSalesReport, main.barbtnitmOutstandingBalance,
                main.barbtnitmOutstandingInvoices, main.barbtnitmPaymentDetails, main.barbtnitmReferralReport,
                main.barbtnitmTransactionSummary, main.barbtnItmClientAnalysis, main.barbtnitmFullClientExport}
            ' Each item is clicked through PerformClick and named by its Name in failure texts.
            Dim failed = items.Select(Function(i) Opens(i.Name, Sub() i.PerformClick())).Where(Function(f) f IsNot Nothing).ToList()
            ' All failures are gathered before asserting, so one run reports every broken item.
            Assert.True(failed.Count = 0, String.Join(vbLf, failed))
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub ReportsTreeOpensEveryReport()
        Dim main = OpenMainForm("vellaLixTestWalkReports")
        Try
            Dim failed = WalkTree(main, main.navgrpReports, main.treelistReports, main.treelistcolReportInfo)
            Assert.True(failed.Count = 0, String.Join(vbLf, failed))
        Finally
            Close(main)
        End Try
    End Sub

    <Fact>
    Public Sub MaintenanceTreeOpensEveryList()
        Dim main = OpenMainForm("vellaLixTestWalkMaintenance")
        Try
            Dim failed = WalkTree(main, main.navgrpDataMaintenance, main.treelistDataMaintenance, main.treelistcolMaintenanceItem)
            Assert.True(failed.Count = 0, String.Join(vbLf, failed))
        Finally
            Close(main)
        End Try
    End Sub

    ' The options dialog opens from the ribbon; each of its pages, chosen in turn, shows its settings.
    <Fact>
    Public Sub OptionsOpensWithEveryPage()
        Dim main = OpenMainForm("vellaLixTestWalkOptions")
        Try
            ' The ribbon click is first checked as a whole through Opens.
            Dim failed = Opens("barbtnitmOptions", Sub() main.barbtnitmOptions.PerformClick())
            Assert.True(failed Is Nothing, failed)
            Dim options As OptionsView = Nothing
            ' A separate OptionsView on the General tab is then walked page by page; creating and
            ' showing it also goes through Dialogs.Answer.
            Dim said = Dialogs.Answer(Sub()
                                          options = New OptionsView(MPPresenter.ApplicationEnums.OptionsTab.General)
                                          options.Show()
                                      End Sub, DialogResult.Cancel)
            Assert.DoesNotContain(said, Function(box) box.Contains(": "))
            Using options
                ' Only pages with PageVisible set are tried, and there must be more than ten.
                Dim pages = options.tbcOptions.TabPages.Cast(Of DevExpress.XtraTab.XtraTabPage)().Where(Function(p) p.PageVisible).ToList()
                Assert.True(pages.Count > 10)
                failed = String.Join(vbLf, pages.Select(Function(p)
                                                            ' Selecting a page opens no new form, so "opened
                                                            ' nothing" is excused here; instead the page must
                                                            ' hold at least one control.
                                                            Dim f = Opens(p.Name, Sub() options.tbcOptions.SelectedTabPage = p)
                                                            If f IsNot Nothing AndAlso Not f.EndsWith("opened nothing") Then Return f
                                                            Return If(p.Controls.Count = 0, p.Name & " shows nothing", Nothing)
                                                        End Function).Where(Function(f) f IsNot Nothing))
                Assert.True(failed = "", failed)
            End Using
        Finally
            Close(main)
        End Try
    End Sub

    ' The nav bar's group captions that open a screen, and a letter template of the letters tree.
    <Fact>
    Public Sub NavBarGroupsAndLetterTemplatesOpen()
        ' CreateDirectory returns an existing folder without failing, so reruns reuse it while
        ' Welcome.rtf is rewritten.
        Dim templates = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "vellaLixTestWalkTemplates")).FullName
        IO.File.WriteAllText(IO.Path.Combine(templates, "Welcome.rtf"), "{\rtf1\ansi Welcome to the clinic.\par}")
        ' TemplateLocation is set through the settings action so it is in place before MainForm
        ' opens.
        Dim main = OpenMainForm("vellaLixTestWalkNavBar", Sub() Global.My.MyApplication.MPS.TemplateLocation = templates)
        Try
            Dim nav = main.NavBarControlMain
            Dim failed = {"Appointments", "Clients", "Invoices", "Reminders", "Letters"}.Select(
                Function(caption)
                    ' The header is the one nested control whose Tag is a NavBarGroup with this
                    ' caption; Single fails if there is none or more than one.
                    Dim header = AllControls(nav).Single(Function(h) TypeOf h.Tag Is DevExpress.XtraNavBar.NavBarGroup AndAlso DirectCast(h.Tag, DevExpress.XtraNavBar.NavBarGroup).Caption = caption)
                    ' The header's centre is mapped from its own coordinates to the nav bar's; a
                    ' 200 by 30 header is clicked at its point (100, 15).
                    Dim at = nav.PointToClient(header.PointToScreen(New Drawing.Point(header.Width \ 2, header.Height \ 2)))
                    ' The click is a mouse-up raised on the nav bar itself through reflection, at
                    ' that point.
                    Return Opens(caption, Sub() GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(nav,
                                     {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)}))
                End Function).ToList()
            ' Only the letters tree's first failure is added; FirstOrDefault gives Nothing when
            ' every template opens, and the next line drops it.
            failed.Add(WalkTree(main, main.navgrpLetters, main.treelistLetters, main.treelistcolLetters).FirstOrDefault())
            failed = failed.Where(Function(f) f IsNot Nothing).ToList()
            Assert.True(failed.Count = 0, String.Join(vbLf, failed))
        Finally
            Close(main)
        End Try
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        ' Recursive and lazy: each control is followed by all of its nested children.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

End Class

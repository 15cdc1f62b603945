' Tests the Options dialog's practice page, the role permissions screen and the audit log screen
' by opening each from MainForm's ribbon and working its controls. InOptions opens the modal
' Options dialog through Dialogs.Answer and hands the chosen tab's first control to a callback.
' Each test logs in at the rooms under its own name and seeds the rows it needs. It then checks
' the result outside the form: through a fresh settings object and presenter, through
' PermissionsManager, or through the rows the audit log grid shows.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' Jobs §8 and §19: the Options dialog and the users, role permissions and audit log screens as a
' user opens them from MainForm's ribbon and works them through their controls.
Public Class OptionsTests

    ' Clicks Options on the ribbon; drive works the modal Options dialog, on the page it opens.
    Private Shared Function InOptions(main As MainForm, page As Func(Of OptionsView, DevExpress.XtraTab.XtraTabPage), drive As Action(Of OptionsView, Control)) As List(Of String)
        ' Each form shown while Options opens is passed to the callback, and OK is the answer
        ' given to dialogs.
        Return Dialogs.Answer(Sub() main.barbtnitmOptions.PerformClick(), DialogResult.OK,
                              Sub(f)
                                  ' The appointment book page, opened first, asks for a notification sound file: none.
                                  If TypeOf f IsNot OptionsView Then f.DialogResult = DialogResult.Cancel : Return
                                  Dim options = DirectCast(f, OptionsView)
                                  Dim tab = page(options)
                                  ' The page is selected before drive runs, as a user's click on
                                  ' the tab would select it.
                                  options.tbcOptions.SelectedTabPage = tab
                                  ' The tab's first control is passed as the page's user control,
                                  ' and each caller casts it to the page type it expects.
                                  drive(options, tab.Controls(0))
                              End Sub)
    End Function

    <Fact>
    Public Sub PracticeInformationAppliedIsSavedInTheSettingsAndTheDatabase()
        ProgramStart.LogInAtRooms("vellaLixTestOptionsPractice")
        Dim main = ShowMainForm()
        Try
            Dim said = InOptions(main, Function(f) f.tbpPractice,
                                 Sub(f, page)
                                     Dim practice = DirectCast(page, Options_PracticeInformation)
                                     practice.PracticeNameTextEdit.Text = "Bay Physio"
                                     practice.txtABN.Text = "51 824 753 556"
                                     practice.txtDivisionOfGP.Text = "North"
                                     ' Focus moves onto LocationTextEdit before its text changes,
                                     ' then onto btnApply before the click, as a user's clicks
                                     ' would move it.
                                     practice.LocationTextEdit.Focus()
                                     practice.LocationTextEdit.Text = "High St"
                                     f.btnApply.Focus()
                                     ' Apply saves first, then OK closes the dialog.
                                     f.btnApply.PerformClick()
                                     f.btnOK.PerformClick()
                                 End Sub)
            Assert.Contains("OptionsView", said)
            ' A new MPSettings object loads the saved values, so the check does not rely on the
            ' dialog's copy.
            Dim settings As New MPPresenter.MPSettings()
            Assert.True(settings.LoadSettings())
            Assert.Equal("Bay Physio", settings.PracticeName)
            Assert.Equal("51 824 753 556", settings.ABN)
            ' The ABN is stored twice: in the settings and as the "Bank_ABN" option in the
            ' database.
            Assert.Equal("51 824 753 556", CalteBex.Config.getDBOptionValue("Bank_ABN", ""))
            ' A new presenter over a fresh page reads the division and the locations back from
            ' storage.
            Dim again As New MPPresenter.Options_PracticeInformationPresenter(New Options_PracticeInformation)
            Assert.Equal("North", again.GetDivisionOfGeneralPractice())
            Assert.Equal("High St", again.ModelLocations(0).Location)
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    <Fact>
    Public Sub PermissionGrantedToARoleInManagePermissionsIsHeldByItsUsers()
        ProgramStart.LogInAtRooms("vellaLixTestOptionsPermissions")
        Dim rae As Users
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim admin = uow.GetObjectByKey(Of Role)(1)
            Dim manage As New RolePermissions(uow) With {.Role = admin, .Permitted = True,
                                                         .Permissions = New Permissions(uow) With {.ID = 5000, .PermissionName = "Manage users"}}
            Dim reception As New Role(uow) With {.Role = "Reception"}
            ' Reception starts with permission 1025 not permitted, so the grid edit is what grants
            ' it.
            Dim exports As New RolePermissions(uow) With {.Role = reception, .Permitted = False,
                                                          .Permissions = New Permissions(uow) With {.ID = 1025, .PermissionName = "Financial exports"}}
            rae = New Users(uow) With {.UserFirstName = "Rae", .UserLastName = "Cole", .UserEnabled = True}
            uow.CommitChanges()
            ' rae.RoleID is taken from reception after the first commit has stored the role, and a
            ' second commit saves it.
            rae.RoleID = reception.RoleID
            uow.CommitChanges()
        End Using
        Dim main = ShowMainForm()
        ' The signed-in user is kept here and put back in Finally, because the test switches
        ' PermissionsManager.CurrentUser to rae.
        Dim pat = PermissionsManager.CurrentUser
        Try
            Assert.Empty(Dialogs.Answer(Sub() main.barbtnitmPermissions.PerformClick()))
            Using form = DirectCast(Application.OpenForms("PermissionsManagement"), PermissionsManagement)
                Dim grid As DataGridView = form.grdPermissions
                ' Single requires exactly one grid row pairing the Reception role with permission
                ' 1025.
                Dim row = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colRole").Value) = "Reception" AndAlso CInt(r.Cells("colPermissionID").Value) = 1025)
                grid.CurrentCell = row.Cells("colPermitted")
                grid.BeginEdit(True)
                ' Setting the formatted value ticks the checkbox as a click would, and EndEdit
                ' commits it before Apply.
                DirectCast(grid.CurrentCell, DataGridViewCheckBoxCell).EditingCellFormattedValue = True
                grid.EndEdit()
                Assert.Empty(Dialogs.Answer(Sub() form.btnApply.PerformClick()))
            End Using
            PermissionsManager.CurrentUser = rae
            ' HasPermission is checked as rae, who holds the permission only through the Reception
            ' role.
            Assert.True(PermissionsManager.HasPermission(1025))
        Finally
            PermissionsManager.CurrentUser = pat
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    <Fact>
    Public Sub AuditLogListsTheChangesOfTheWeekItShows()
        ProgramStart.LogInAtRooms("vellaLixTestOptionsAuditLog")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' Grants AccessAuditLogs to the role with key 1.
            Dim audit As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(1), .Permitted = True,
                                                        .Permissions = New Permissions(uow) With {.ID = PermissionsManager.Permission.AccessAuditLogs, .PermissionName = "Audit logs"}}
            ' Changes as the database records them: one this morning, one before the week shown.
            For Each change In {New With {.At = Today.AddHours(9), .NewName = "Leigh"}, New With {.At = Today.AddDays(-10), .NewName = "Lea"}}
                ' One change is dated 9:00 today and the other ten days back, so only the first
                ' falls inside the shown week.
                Dim a As New Audit(uow) With {.UserID = Global.My.MyApplication.CurrentUser.UserID, .AuditDate = change.At, .Action = "U",
                                              .AuditedRecord = "Clients", .PropertyName = "LastName", .OldValue = "Lee", .NewValue = change.NewName}
            Next
            uow.CommitChanges()
        End Using
        Dim main = ShowMainForm()
        Try
            Assert.Empty(Dialogs.Answer(Sub() main.barBtnItmAuditLog.PerformClick()))
            Using form = DirectCast(Application.OpenForms("AuditLog"), AuditLog)
                Assert.Empty(Dialogs.Answer(Sub() form.btnLoad.PerformClick()))
                Dim view = form.gvAuditLog
                ' Each row is formatted as "property: old → new". Only "LastName: Lee → Leigh"
                ' must appear, which shows that the change from ten days back is left out.
                Assert.Equal({"LastName: Lee → Leigh"}, Enumerable.Range(0, view.DataRowCount).Select(
                             Function(i) $"{view.GetRowCellValue(i, form.colPropertyName)}: {view.GetRowCellValue(i, form.colOldValue)} → {view.GetRowCellValue(i, form.colNewValue)}"))
            End Using
        Finally
            ' Runs even when an assertion fails, so the main form is always closed.
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

End Class

' Drives client work through the real main window. Each test logs in to its own named database,
' seeds rows through an XPO UnitOfWork, and opens MainForm with ProgramStart.ShowMainForm. It then
' clicks buttons while Dialogs.Answer fills in each dialog that appears. The returned list of
' dialog captions is checked against the expected sequence, a new Session reads back what was
' committed, and the open forms are checked for what the user would see. CloseMainForm sits in
' Finally, so a failed assertion still closes the window before the next test.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' Client jobs as a user runs them from the main window: a new client, and the client's tasks.
Public Class ClientJobsTests

    ' The first control of type T inside parent.
    Private Shared Function Find(Of T As Control)(parent As Control) As T
        ' Searches depth first: each child is tested before its own children, and an earlier
        ' sibling's whole subtree is searched before a later sibling.
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then Return DirectCast(c, T)
            Dim inner = Find(Of T)(c)
            If inner IsNot Nothing Then Return inner
        Next
        ' Nothing when no control of type T lies anywhere below parent.
        Return Nothing
    End Function

    <Fact>
    Public Sub NewClientIsSavedWithItsPhoneAndOpensInTheClientWindow()
        ProgramStart.LogInAtRooms("vellaLixTestClientJobsNew")
        ' Set after login and before ShowMainForm, so the setting is already off when the main
        ' window opens.
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' The one phone type seeded here is the row the ClientNew handler below expects at
            ' index 0 of the phone-type lookup.
            Dim mobile As New PhoneType(uow) With {.PhoneType_ = "Mobile", .IsMobilePhoneType = True}
            uow.CommitChanges()
        End Using
        Dim main As MainForm = Nothing
        ' Assert.Empty expects no dialogs while the main form opens; main is filled in through the
        ' argument.
        Assert.Empty(ProgramStart.ShowMainForm(main))
        Try
            ' The handler is called for each dialog and tells them apart by type. DialogResult.Yes
            ' is the answer the closing message box receives.
            Dim said = Dialogs.Answer(Sub() main.barbtnitmNewClient.PerformClick(), DialogResult.Yes,
                Sub(dialog)
                    If TypeOf dialog Is ClientAccessView Then
                        ' The user makes Pat Lee the primary practitioner.
                        Dim grid = Find(Of ClientAccessGrid)(dialog)
                        ' Single fails unless exactly one permitted row has that user name, so a
                        ' missing or duplicated user shows up here rather than as a wrong primary
                        ' practitioner.
                        Dim row = Enumerable.Range(0, grid.gvPermitted.RowCount).Single(Function(r) CType(grid.gvPermitted.GetRow(r), ClientAccess).User.UserFirstLastName = "Pat Lee")
                        grid.gvPermitted.FocusedRowHandle = row
                        ' The row is focused before its cell is written, so the
                        ' primary-practitioner flag lands on that user before OK closes the access
                        ' dialog.
                        grid.gvPermitted.SetRowCellValue(row, grid.colPrimaryPractitioner1, True)
                        DirectCast(dialog, ClientAccessView).btOK.PerformClick()
                        Return
                    End If
                    ' Any dialog other than the access view is cast to the new-client form; an
                    ' unexpected type throws here.
                    Dim form = DirectCast(dialog, ClientNew)
                    form.FirstNameTextEdit.EditValue = "Mia"
                    form.LastNameTextEdit.EditValue = "Rossi"
                    form.deBirthdate.EditValue = New Date(1990, 5, 6)
                    form.PhoneNoTextEdit.EditValue = "0412 345 678"
                    ' Item 0 of the lookup's XPO data source is taken as the phone type seeded
                    ' above.
                    form.PhoneTypeIDLookUpEdit.EditValue = CType(form.PhoneTypeIDLookUpEdit.Properties.DataSource, XPCollection(Of PhoneType))(0)
                    ' Clicks the dropdown's second button. The expected order below puts
                    ' ClientAccessView after ClientNew, so the access branch above runs before
                    ' btnOK is clicked.
                    form.ddPractitionerList.PerformClick(form.ddPractitionerList.Properties.Buttons(1))
                    form.btnOK.PerformClick()
                End Sub)
            ' Order checked: the new-client form, then the access view, then the message box,
            ' whose caption and text appear joined by a colon.
            Assert.Equal({"ClientNew", "ClientAccessView", "New Client: Open Client Record now?"}, said)

            ' A new Session reads from the data layer rather than from any form's unit of work, so
            ' only committed values satisfy these checks.
            Using s As New Session(XpoDefault.DataLayer)
                Dim mia = s.FindObject(Of Client)(DevExpress.Data.Filtering.CriteriaOperator.Parse("LastName = 'Rossi'"))
                Assert.Equal("Mia", mia.FirstName)
                Assert.Equal(New Date(1990, 5, 6), mia.DateOfBirth)
                ' Assert.Single also requires that exactly one phone was saved with the client.
                Assert.Equal("0412 345 678", Assert.Single(mia.Phones).PhoneNo)
            End Using
            ' Answering Yes left a ClientForm open, and its embedded view must show the saved last
            ' name and phone.
            Dim view = DirectCast(Application.OpenForms("ClientForm"), ClientForm).cControl
            Assert.Equal("Rossi", view.LastNameTextEdit.EditValue)
            Assert.Equal("0412 345 678", view.gvPhone.GetRowCellValue(0, "PhoneNo"))
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    ' A client of the practice at the rooms, where Pat Lee is signed in, with the history row that
    ' the program gives each new client.
    Private Shared Function LogInWithClient(dbName As String) As Guid
        ProgramStart.LogInAtRooms(dbName)
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
            ' The history row is committed in the same unit of work as the client, so both exist
            ' before the main window opens.
            Dim history As New ClientHistory(uow) With {.Client = c}
            uow.CommitChanges()
            ' ClientGUID is read after CommitChanges while the unit of work is still open.
            Return c.ClientGUID
        End Using
    End Function

    <Fact>
    Public Sub NewTaskFromTheAppointmentBookIsSavedForTheClientAndListed()
        Dim ann = LogInWithClient("vellaLixTestClientJobsTask")
        ' Set before ShowMainForm so that MainForm.ApptBook, read below as a shared member, refers
        ' to the open book.
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = True
        Dim main As MainForm = Nothing
        Assert.Empty(ProgramStart.ShowMainForm(main))
        Try
            Dim book = MainForm.ApptBook
            ' The signed-in user's ID is used both to tick that user in the checked list and to
            ' compare with the saved task's UserIDs.
            Dim pat = Global.My.MyApplication.CurrentUser.UserID
            Dim said = Dialogs.Answer(Sub() book.btnTaskNew.PerformClick(), DialogResult.OK,
                Sub(dialog)
                    Dim form = DirectCast(dialog, NewTaskView)
                    ' ddClient takes the client's GUID directly as its edit value.
                    form.ddClient.EditValue = ann
                    form.MessageMemoEdit.EditValue = "Send the knee report"
                    form.DateDueDateEdit.EditValue = Today.AddDays(7)
                    Dim items = form.UsersCCBE.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem).ToList()
                    ' Ticks the item whose Value, read as an Integer, equals the user's ID.
                    ' FindIndex gives its position in the list, which is the index
                    ' SetItemCheckState takes.
                    form.UsersCCBE.SetItemCheckState(items.FindIndex(Function(i) CInt(i.Value) = pat), CheckState.Checked)
                    form.btnOK.PerformClick()
                End Sub)
            Assert.Equal({"NewTaskView"}, said)

            Using s As New Session(XpoDefault.DataLayer)
                Dim task = Assert.Single(New XPCollection(Of Task)(s))
                Assert.Equal(ann, task.Client.ClientGUID)
                Assert.Equal("Send the knee report", task.Message)
                Assert.Equal(Today.AddDays(7), task.DateDue)
                ' With one user ticked, UserIDs holds that single ID as text; a user ID of 1 is
                ' stored as "1".
                Assert.Equal(CStr(pat), task.UserIDs)
            End Using
            ' The book's client-task grid lists the new task without being reopened.
            Assert.Equal(1, book.gvClientTasks.RowCount)
            Assert.Equal("Send the knee report", book.gvClientTasks.GetRowCellValue(0, "Message"))
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    ' Right-clicks the client's appointment in the book (the mouse over it, as PopupMenuShowing reads
    ' it), as a user opens its menu.
    Private Shared Sub RightClickAppointment(sch As DevExpress.XtraScheduler.SchedulerControl)
        ' Scans the scheduler on a 4-pixel grid, column by column, and takes the first point whose
        ' hit test is appointment content. A 400 by 300 control gives 100 by 75 points to try.
        ' First throws if no appointment is visible.
        Dim pt = (From x In Enumerable.Range(0, sch.Width \ 4) From y In Enumerable.Range(0, sch.Height \ 4)
                  Let p = New System.Drawing.Point(x * 4, y * 4)
                  Where sch.ActiveView.ViewInfo.CalcHitInfo(p, False).HitTest = DevExpress.XtraScheduler.SchedulerHitTest.AppointmentContent Select p).First()
        ' Cursor.Position needs screen coordinates, while the event arguments below stay in the
        ' control's own coordinates.
        Cursor.Position = sch.PointToScreen(pt)
        Dim args As New MouseEventArgs(MouseButtons.Right, 1, pt.X, pt.Y, 0)
        ' OnMouseDown and OnMouseUp are protected members of Control, so reflection invokes them
        ' on the scheduler. Both are raised because a click is a press followed by a release.
        For Each name In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(sch, {args})
        Next
    End Sub

    <Fact>
    Public Sub TasksDialogFromTheAppointmentListsTheClientsTasksAndDeletesOne()
        Dim ann = LogInWithClient("vellaLixTestClientJobsTasksForm")
        Dim day As New Date(2026, 3, 10)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pat = uow.GetObjectByKey(Of Users)(Global.My.MyApplication.CurrentUser.UserID)
            Dim client = uow.GetObjectByKey(Of Client)(ann)
            ' Lets the signed-in user see their own calendar, so the appointment seeded next can
            ' appear in the book.
            Dim sees As New CalendarVisibility(uow) With {.User = pat, .Practitioner = pat, .ShowCalendar = True}
            ' A half-hour appointment from 9:00 on the chosen day gives RightClickAppointment some
            ' content to hit.
            Dim visit As New Appointments(uow) With {.Client = client, .PractitionerID = pat.UserID, .AppointmentDate = day, .AppointmentNotes = "", .AppointmentTypeID = 1,
                                                     .AppointmentStartTime = day.AddHours(9), .AppointmentEndTime = day.AddHours(9.5)}
            ' Two tasks for the same client and user: the dialog must list both, and the delete
            ' must leave exactly one.
            For Each message In {"Call about the scan", "Post the exercises"}
                Dim task As New Task(uow) With {.Client = client, .Message = message, .UserIDs = CStr(pat.UserID), .DateDue = day}
            Next
            ' Gives the signed-in user's role a DeleteTask permission, created in the same commit,
            ' before the tasks dialog opens.
            Dim deleting As New RolePermissions(uow) With {.Role = uow.GetObjectByKey(Of Role)(pat.RoleID), .Permitted = True,
                                                         .Permissions = New Permissions(uow) With {.ID = 4024, .PermissionName = "DeleteTask"}}
            uow.CommitChanges()
        End Using
        Dim main As MainForm = Nothing
        Assert.Empty(ProgramStart.ShowMainForm(main))
        Try
            Assert.Empty(Dialogs.Answer(Sub() main.barbtnitmAppointments.PerformClick()))
            ' DoEvents lets the book process the date change and lay out that day before the hit
            ' test scans it.
            main.DateNavigator1.SetDate(day)
            Application.DoEvents()
            Dim book = MainForm.ApptBook
            RightClickAppointment(book.schAppointments)
            Dim listed As New List(Of String)
            ' GenerateClickEvent fires the menu item's click, as choosing it from the just-opened
            ' context menu would.
            Dim said = Dialogs.Answer(Sub() book.mnuItmClientTasks.GenerateClickEvent(), DialogResult.OK,
                Sub(dialog)
                    Dim form = DirectCast(dialog, TasksForm)
                    Dim view = form.gvTasksAssigned
                    ' Messages are copied out as the dialog opens, before the delete changes the
                    ' grid.
                    listed.AddRange(Enumerable.Range(0, view.RowCount).Select(Function(r) CStr(view.GetRowCellValue(r, "Message"))))
                    ' The user clicks the delete button of the scan task's row, then Save.
                    Dim grid = form.gcTasksAssigned
                    ' gcTasksAssigned is handled as a Windows Forms DataGridView. The row is found
                    ' by its colMessage cell, and Single requires exactly one match.
                    Dim row = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colMessage").Value) = "Call about the scan")
                    grid.CurrentCell = row.Cells("colDelete")
                    ' OnCellClick is protected, so reflection raises the click on the current
                    ' cell, which is the delete column of that row.
                    GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(grid, {New DataGridViewCellEventArgs(grid.CurrentCell.ColumnIndex, row.Index)})
                    form.beSave.PerformClick()
                End Sub)
            ' The confirm-delete box comes from the cell click, and the OK answer accepts it
            ' before Save runs.
            Assert.Equal({"TasksForm", "Confirm Delete: Are you sure you want to delete this Task?"}, said)
            ' Sorting makes the check independent of the grid's row order.
            Assert.Equal({"Call about the scan", "Post the exercises"}, listed.OrderBy(Function(m) m))
            Using s As New Session(XpoDefault.DataLayer)
                ' After Save, only the other task remains in the database.
                Assert.Equal("Post the exercises", Assert.Single(New XPCollection(Of Task)(s)).Message)
            End Using
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    <Fact>
    Public Sub PickingAnotherClientInTheClientWindowShowsThatClient()
        Dim ann = LogInWithClient("vellaLixTestClientJobsSwitch")
        Dim bea As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = "Bea", .LastName = "Moss", .ClientEntryTypeID = CEntryType.CurrentClient}
            ' One client is seeded with no phone and this one with a phone, so the phone grid
            ' shows which client actually loaded.
            c.Phones.Add(New Phone(uow) With {.PhoneNo = "0498 765 432"})
            Dim history As New ClientHistory(uow) With {.Client = c}
            uow.CommitChanges()
            bea = c.ClientGUID
        End Using
        Dim main As MainForm = Nothing
        Assert.Empty(ProgramStart.ShowMainForm(main))
        Try
            ' GetClientView opens ClientForm on the first client without raising any dialog.
            Assert.Empty(Dialogs.Answer(Sub() main.GetClientView(ann)))
            Dim form = DirectCast(Application.OpenForms("ClientForm"), ClientForm)
            Assert.Equal("Lee", form.cControl.LastNameTextEdit.EditValue)
            ' Setting the bar editor's value to the second client's GUID switches the window to
            ' that client, with no dialog expected.
            Assert.Empty(Dialogs.Answer(Sub() form.baritmClient.EditValue = bea))
            ' The caption lists the client as last name, comma, first name.
            Assert.Equal("Client Details - Moss, Bea", form.Text)
            Assert.Equal("Moss", form.cControl.LastNameTextEdit.EditValue)
            Assert.Equal("0498 765 432", form.cControl.gvPhone.GetRowCellValue(0, "PhoneNo"))
            ' The form's own ClientGUID must follow the switch too, not only the editors and
            ' grids.
            Assert.Equal(bea, form.ClientGUID)
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

End Class

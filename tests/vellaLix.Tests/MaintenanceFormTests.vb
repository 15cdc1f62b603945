' Tests the Titles and Postcodes Data Maintenance lists by opening them through MainForm's Data
' Maintenance tree, editing the list's grid, and then checking what was saved through a fresh
' UnitOfWork. OpenList, GridOf, TypeInto and Apply act as the user would, in that order. Saved
' reads the rows back independently of the form. Each test first seeds rows under its own log-in
' name, including one row that other data refers to. It then checks that edits and additions are
' stored, that deleting the referenced row is refused, and that Cancel discards a typed row.
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports vellaLix.Data
Imports vellaLix.UI

' Issues 6 and 17: the Data Maintenance lists as the program opens them from MainForm's Data
' Maintenance tree (GetMaintenanceView: BaseMaintenance shown, then SetControl with the list's
' MaintenanceItems row), driven through the list's grid and the form's buttons.
Public Class MaintenanceFormTests

    ' The user clicks Data Maintenance on the ribbon, then the list's item in the Data Maintenance tree
    ' (MainForm's treelistDataMaintenance_MouseDown → GetMaintenanceView).
    Private Shared Function OpenList(main As MainForm, description As String) As BaseMaintenance
        ' The ribbon click has to come first, because the Data Maintenance tree is searched for
        ' the list's node afterwards.
        main.barbtnitmDataMaintenance.PerformClick()
        Dim tree As TreeView = main.treelistDataMaintenance
        ' Matches on the MaintenanceItemDescription held by the node's Tag, not on the node's
        ' text. Single throws if no node has that description, or if more than one does.
        Dim item = tree.Nodes.Cast(Of TreeNode).Single(Function(n) CStr(DirectCast(n.Tag, DevExpress.XtraTreeList.Nodes.TreeListNode).GetValue("MaintenanceItemDescription")) = description)
        ' Picks a point 2 pixels in from the node's left edge at half its height, so a hit test
        ' lands on the node. For example, bounds (20, 40, w, 16) give the point (22, 48).
        Dim at = New Drawing.Point(item.Bounds.X + 2, item.Bounds.Y + item.Bounds.Height \ 2)
        ' OnMouseDown is protected, so it is called by reflection to raise the same MouseDown a
        ' real left click would.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tree, {New MouseEventArgs(MouseButtons.Left, 1, at.X, at.Y, 0)})
        ' The form is found by name in Application.OpenForms. If no BaseMaintenance is open, the
        ' cast yields Nothing.
        Return DirectCast(Application.OpenForms("BaseMaintenance"), BaseMaintenance)
    End Function

    Private Shared Function GridOf(form As BaseMaintenance) As GridControl
        ' Expects the list's control to be the first child of PanelControl1. The DirectCast throws
        ' if that control does not implement IMaintenanceControlGrid.
        Return DirectCast(form.PanelControl1.Controls(0), IMaintenanceControlGrid).MaintenanceGrid.GridControl
    End Function

    ' Types text into a cell of the grid's row, as a user does (the new item row is the top row).
    Private Shared Sub TypeInto(grid As GridControl, row As Integer, column As String, text As String)
        ' Setting CurrentCell moves the grid to the cell first. BeginEdit(True) then selects its
        ' contents, so the new text replaces the old, and EndEdit commits it to the cell.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    Private Shared Sub Apply(form As BaseMaintenance)
        ' Any dialog text raised by Apply fails the test, and the joined texts become the failure
        ' message.
        Dim said = Dialogs.Answer(Sub() form.btnApply.PerformClick())
        Assert.True(said.Count = 0, String.Join("|", said))
    End Sub

    Private Shared Function Saved(Of T)(value As Func(Of T, String)) As String()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' The rows are sorted so the comparison doesn't depend on storage order. ToArray reads
            ' them before the UnitOfWork is disposed.
            Return New XPCollection(Of T)(uow).Select(value).OrderBy(Function(s) s).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TitlesListShowsEditsAddsCancelsAndRefusesToDeleteATitleInUse()
        ProgramStart.LogIn("vellaLixTestMaintFormTitles")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim dr As New Titles(uow) With {.Title = "Dr"}
            Dim rev As New Titles(uow) With {.Title = "Rev"}
            ' The client's title link to Dr is what makes Dr a record in use. Rev has no such
            ' link.
            Dim aClient As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientTitleGUID = dr.TitleGUID}
            Dim rooms As New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            uow.CommitChanges()
        End Using

        Dim main = ShowMainForm()
        Try
            Using form = OpenList(main, "Titles")
                Dim grid = GridOf(form)
                ' The empty first value is the new item row at the top, followed by the stored
                ' titles.
                Assert.Equal({"", "Dr", "Rev"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colTitle").Value)))
                ' Row 2 is Rev, renamed to Revd. Row 0 is the new item row, so Prof becomes a new
                ' title.
                TypeInto(grid, 2, "colTitle", "Revd")
                TypeInto(grid, 0, "colTitle", "Prof")
                Apply(form)
                Assert.Equal({"Dr", "Prof", "Revd"}, Saved(Of Titles)(Function(t) t.Title))

                ' Delete (the navigator's Remove) on the title a client has: refused, with the list's message.
                grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colTitle").Value) = "Dr").Cells("colTitle")
                ' Remove asks for confirmation first, then reports the link. Both dialog texts are
                ' checked in order.
                Dim said = Dialogs.Answer(Sub() grid.EmbeddedNavigator.Buttons.DoClick(grid.EmbeddedNavigator.Buttons.Remove))
                Assert.Equal({"Confirm Delete: Delete Record?",
                              "Linked records in database: The record you are attempting to delete is linked to other existing Records." & vbNewLine &
                              "It cannot be removed until those links are removed or changed." & vbNewLine &
                              "Do you want to see a list of the linked records?"}, said)
                ' Applying after the refused delete leaves Dr stored, alongside the earlier edits.
                Apply(form)
                Assert.Equal({"Dr", "Prof", "Revd"}, Saved(Of Titles)(Function(t) t.Title))

                TypeInto(grid, 0, "colTitle", "Sir")
                ' Cancel drops the row typed in and closes the list without asking to save.
                Assert.Empty(Dialogs.Answer(Sub() form.btnCancel.PerformClick()))
                Assert.False(form.Visible)
                Assert.Equal({"Dr", "Prof", "Revd"}, Saved(Of Titles)(Function(t) t.Title))
            End Using
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    <Fact>
    Public Sub PostcodeAddedIsSavedWithItsStateOneCancelledIsNotAndOneInUseIsNotDeleted()
        ProgramStart.LogIn("vellaLixTestMaintFormPostcodes")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim nsw As New StateRegion(uow) With {.StateRegion = "NSW"}
            ' Postcode 2000 is used by the Rooms location, so it is the one whose delete must be
            ' refused.
            Dim used As New Postcode(uow) With {.Postcode_ = "2000", .Suburb = "Sydney", .StateRegion = nsw}
            Dim rooms As New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R", .Postcode = used}
            uow.CommitChanges()
        End Using

        Dim main = ShowMainForm()
        Try
            Using form = OpenList(main, "Postcodes")
                Dim grid = GridOf(form)
                ' All three values go into row 0, the new item row. The state is typed as its
                ' text, "NSW".
                TypeInto(grid, 0, "colPostcode", "2010")
                TypeInto(grid, 0, "colSuburb", "Surry Hills")
                TypeInto(grid, 0, "colStateID", "NSW")
                Apply(form)
                Using uow As New UnitOfWork(XpoDefault.DataLayer)
                    ' StateText shows that the typed state was stored with the new postcode as
                    ' well as the old one.
                    Assert.Equal({"2000 NSW", "2010 NSW"}, New XPCollection(Of Postcode)(uow).Select(Function(p) p.Postcode_ & " " & p.StateText).OrderBy(Function(t) t))
                End Using

                grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colPostcode").Value) = "2000").Cells("colPostcode")
                Dim said = Dialogs.Answer(Sub() grid.EmbeddedNavigator.Buttons.DoClick(grid.EmbeddedNavigator.Buttons.Remove))
                ' Only the last dialog text is checked, which is the linked-records message after
                ' the delete confirmation.
                Assert.StartsWith("Linked records in database: The record you are attempting to delete is linked", said.Last())
                Apply(form)
                ' 2999 is typed but cancelled, so only 2000 and 2010 remain stored.
                TypeInto(grid, 0, "colPostcode", "2999")
                Assert.Empty(Dialogs.Answer(Sub() form.btnCancel.PerformClick()))
                Assert.Equal({"2000", "2010"}, Saved(Of Postcode)(Function(p) p.Postcode_))
            End Using
        Finally
            ' Runs even when an assertion fails, so the main form is always closed.
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

End Class

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports vellaLix.Data
Imports vellaLix.UI

' Issues 6 and 17: the Data Maintenance lists as the program opens them (MainForm.GetMaintenanceView:
' BaseMaintenance shown, then SetControl with the list's MaintenanceItems row), driven through the
' list's grid and the form's buttons.
Public Class MaintenanceFormTests

    Private Shared Function OpenList(appComponent As String) As BaseMaintenance
        Dim form As New BaseMaintenance With {.StartPosition = FormStartPosition.CenterScreen}
        form.Show()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            form.SetControl(uow.FindObject(Of MaintenanceItems)(CriteriaOperator.Parse("AppComponent = ?", appComponent)))
        End Using
        Return form
    End Function

    Private Shared Function GridOf(form As BaseMaintenance) As GridControl
        Return DirectCast(form.PanelControl1.Controls(0), IMaintenanceControlGrid).MaintenanceGrid.GridControl
    End Function

    ' Types text into a cell of the grid's row, as a user does (the new item row is the top row).
    Private Shared Sub TypeInto(grid As GridControl, row As Integer, column As String, text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    Private Shared Sub Apply(form As BaseMaintenance)
        Dim said = Dialogs.Answer(Sub() form.btnApply.PerformClick())
        'TODO MainForm
    End Sub

    Private Shared Function Saved(Of T)(value As Func(Of T, String)) As String()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Return New XPCollection(Of T)(uow).Select(value).OrderBy(Function(s) s).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TitlesListShowsAddsCancelsAndRefusesToDeleteATitleInUse()
        ProgramStart.LogIn("vellaLixTestMaintFormTitles")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim dr As New Titles(uow) With {.Title = "Dr"}
            Dim rev As New Titles(uow) With {.Title = "Rev"}
            Dim aClient As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientTitleGUID = dr.TitleGUID}
            uow.CommitChanges()
        End Using

        Using form = OpenList("TitlesView")
            Dim grid = GridOf(form)
            Assert.Equal({"", "Dr", "Rev"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("colTitle").Value)))
            TypeInto(grid, 0, "colTitle", "Prof")
            Apply(form)
            Assert.Equal({"Dr", "Prof", "Rev"}, Saved(Of Titles)(Function(t) t.Title))

            ' Delete (the navigator's Remove) on the title a client has: refused, with the list's message.
            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colTitle").Value) = "Dr").Cells("colTitle")
            Dim said = Dialogs.Answer(Sub() grid.EmbeddedNavigator.Buttons.DoClick(grid.EmbeddedNavigator.Buttons.Remove))
            Assert.Equal("Linked records in database: The record you are attempting to delete is linked to other existing Records." & vbNewLine &
                         "It cannot be removed until those links are removed or changed." & vbNewLine &
                         "Do you want to see a list of the linked records?", said.Last())
            Apply(form)
            Assert.Equal({"Dr", "Prof", "Rev"}, Saved(Of Titles)(Function(t) t.Title))

            TypeInto(grid, 0, "colTitle", "Sir")
            Dialogs.Answer(Sub() form.btnCancel.PerformClick(), DialogResult.Yes)
            Assert.Equal({"Dr", "Prof", "Rev"}, Saved(Of Titles)(Function(t) t.Title))
        End Using
    End Sub

    <Fact>
    Public Sub PostcodeAddedIsSavedWithItsStateAndOneInUseIsNotDeleted()
        ProgramStart.LogIn("vellaLixTestMaintFormPostcodes")
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim nsw As New StateRegion(uow) With {.StateRegion = "NSW"}
            Dim used As New Postcode(uow) With {.Postcode_ = "2000", .Suburb = "Sydney", .StateRegion = nsw}
            Dim clinic As New Locations(uow) With {.Postcode = used}
            uow.CommitChanges()
        End Using

        Using form = OpenList("PostcodesView")
            Dim grid = GridOf(form)
            TypeInto(grid, 0, "colPostcode", "2010")
            TypeInto(grid, 0, "colSuburb", "Surry Hills")
            TypeInto(grid, 0, "colStateID", "NSW")
            Apply(form)
            Using uow As New UnitOfWork(XpoDefault.DataLayer)
                Assert.Equal({"2000 NSW", "2010 NSW"}, New XPCollection(Of Postcode)(uow).Select(Function(p) p.Postcode_ & " " & p.StateText).OrderBy(Function(t) t))
            End Using

            grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("colPostcode").Value) = "2000").Cells("colPostcode")
            Dim said = Dialogs.Answer(Sub() grid.EmbeddedNavigator.Buttons.DoClick(grid.EmbeddedNavigator.Buttons.Remove))
            Assert.StartsWith("Linked records in database: The record you are attempting to delete is linked", said.Last())
            Apply(form)
            Assert.Equal({"2000", "2010"}, Saved(Of Postcode)(Function(p) p.Postcode_))
        End Using
    End Sub

End Class

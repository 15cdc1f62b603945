Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter

' Part 5 of the presenters: the Data Maintenance lists, driven as BaseMaintenance's buttons drive
' them (Apply, Cancel, Delete) through views that bind the presenter's list as TitlesView and
' PostcodesView do, against the SQL Server stand-in.
Public Class MaintenanceTests

    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(CalteBex.Config.GetXPOConn, DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly)
    End Sub

    ' The Data Maintenance form as the lists see it: a refused delete asks it to offer the linked records.
    Private Class MaintenanceForm
        Implements IBaseMaintenance
        Public LinkedRecordsOffered As String
        Public Property ShowAutoFilterRow As Boolean Implements IBaseMaintenance.ShowAutoFilterRow
        Public Sub ResetLayout() Implements IBaseMaintenance.ResetLayout
        End Sub
        Public Sub ShowDeletionRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Guid, RecordName As String, Optional SecondTableToDelete As Boolean = False) Implements IBaseMaintenance.ShowDeletionRelatedRecords
            LinkedRecordsOffered = Table.ToString() & " " & RecordName
        End Sub
        Public Sub ShowDeletionRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Integer, RecordName As String, Optional SecondTableToDelete As Boolean = False) Implements IBaseMaintenance.ShowDeletionRelatedRecords
            LinkedRecordsOffered = Table.ToString() & " " & RecordName
        End Sub
        Public Sub ShowRelatedRecords(Table As ApplicationEnums.MaintenanceTables, RecordID As Guid, RecordName As String, Optional SecondTableToCheck As Boolean = False) Implements IBaseMaintenance.ShowRelatedRecords
        End Sub
        Public Sub ShowRelatedRecords(Table As ApplicationEnums.MaintenanceTables, IntRecordID As Integer, RecordName As String, Optional SecondTableToCheck As Boolean = False) Implements IBaseMaintenance.ShowRelatedRecords
        End Sub
    End Class

    ' TitlesView: its grid's binding source, and Apply, Cancel and Delete as the view does them.
    Private Class TitlesGrid
        Implements ITitles
        Private ReadOnly _baseMaintenance As IBaseMaintenance
        Public ReadOnly Rows As New BindingSource
        Public ReadOnly Presenter As TitlesPresenter
        Public Sub New(baseMaintenance As IBaseMaintenance)
            _baseMaintenance = baseMaintenance
            Presenter = New TitlesPresenter(Me)
        End Sub
        Public Property TitlesList As XPCollection(Of Titles) Implements ITitles.TitlesList
            Get
                Return Presenter.TitlesList
            End Get
            Set(value As XPCollection(Of Titles))
                Rows.DataSource = value
            End Set
        End Property
        Public Sub AddNew() Implements ITitles.AddNew
            AddRow(Rows)
        End Sub
        Public Sub ApplyChanges() Implements ITitles.ApplyChanges
            Rows.EndEdit()
            Presenter.Update()
        End Sub
        Public Function IsValid() As Boolean Implements ITitles.IsValid
            Return True
        End Function
        Public Sub Cancel() Implements ITitles.Cancel
            Rows.CancelEdit()
        End Sub
        Public Sub ExcelExport(fileLocation As String) Implements ITitles.ExcelExport
        End Sub
        Public Sub PrintGrid() Implements ITitles.PrintGrid
        End Sub
        Public Function HasChanges() As Boolean Implements ITitles.HasChanges
            Rows.EndEdit()
            Return Presenter.uOW.TrackingChanges
        End Function
        Public Sub DeleteRecord(title As Titles)
            If New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.Titles, title.TitleGUID) Then
                TitlesList.Lookup(title.TitleGUID).Delete()
            Else
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Titles, title.TitleGUID, title.Title, False)
            End If
        End Sub
    End Class

    ' PostcodesView: the postcodes grid with its list of states, and its Delete.
    Private Class PostcodesGrid
        Implements IPostcodePresenter
        Private ReadOnly _baseMaintenance As IBaseMaintenance
        Public ReadOnly Rows As New BindingSource
        Public States As XPCollection(Of StateRegion)
        Public ReadOnly Presenter As PostcodesPresenter
        Public Sub New(baseMaintenance As IBaseMaintenance)
            _baseMaintenance = baseMaintenance
            Presenter = New PostcodesPresenter(Me)
        End Sub
        Public Property PostcodeList As XPCollection(Of Postcode) Implements IPostcodePresenter.PostcodeList
            Get
                Return Presenter.PostcodeList
            End Get
            Set(value As XPCollection(Of Postcode))
                Rows.DataSource = value
            End Set
        End Property
        Public Property StateList As XPCollection(Of StateRegion) Implements IPostcodePresenter.StateList
            Get
                Return Presenter.StateList
            End Get
            Set(value As XPCollection(Of StateRegion))
                States = value
            End Set
        End Property
        Public Function CanDeleteRecord(RecordID As Guid) As Boolean Implements IPostcodePresenter.CanDeleteRecord
            Return New MaintenanceReferentialIntegrity().OKToDelete(ApplicationEnums.MaintenanceTables.Postcodes, RecordID)
        End Function
        Public Sub DeleteRecord(postcode As Postcode)
            If CanDeleteRecord(postcode.PostcodeGUID) Then
                PostcodeList.Lookup(postcode.PostcodeGUID).Delete()
            Else
                _baseMaintenance.ShowDeletionRelatedRecords(ApplicationEnums.MaintenanceTables.Postcodes, postcode.PostcodeGUID, postcode.Postcode_, False)
            End If
        End Sub
    End Class

    ' A row added in the grid's new-item row, which then has the focus.
    Private Shared Function AddRow(rows As BindingSource) As Object
        Dim row As Object = rows.AddNew()
        rows.Position = rows.IndexOf(row)
        Return row
    End Function

    Private Shared Function SavedTitles() As String()
        Using uow As New UnitOfWork
            Return New XPCollection(Of Titles)(uow).Select(Function(t) t.Title).OrderBy(Function(t) t).ToArray()
        End Using
    End Function

    <Fact>
    Public Sub TitleAppliedIsSavedAndTitleCancelledIsNot()
        UseNewDatabase("vellaLixTestMaintTitles")
        Dim view As New TitlesGrid(New MaintenanceForm)
        view.AddNew()
        CType(view.Rows.Current, Titles).Title = "Prof"
        view.ApplyChanges()
        Assert.Equal({"Prof"}, SavedTitles())

        ' Cancel, then Yes to "Save changes?" when the form closes.
        view.AddNew()
        CType(view.Rows.Current, Titles).Title = "Sir"
        view.Cancel()
        If view.HasChanges() Then view.ApplyChanges()
        Assert.Equal({"Prof"}, SavedTitles())
        Assert.Equal(1, view.TitlesList.Count)
    End Sub

    <Fact>
    Public Sub TitleInUseIsNotDeleted()
        UseNewDatabase("vellaLixTestMaintTitlesDelete")
        Using uow As New UnitOfWork
            Dim used As New Titles(uow) With {.Title = "Dr"}
            Dim unused As New Titles(uow) With {.Title = "Rev"}
            Dim aClient As New Client(uow) With {.FirstName = "Ann", .LastName = "Lee", .ClientTitleGUID = used.TitleGUID}
            uow.CommitChanges()
        End Using
        Dim form As New MaintenanceForm
        Dim view As New TitlesGrid(form)
        view.DeleteRecord(view.TitlesList.Single(Function(t) t.Title = "Dr"))
        Assert.Equal("Titles Dr", form.LinkedRecordsOffered)
        form.LinkedRecordsOffered = Nothing
        view.DeleteRecord(view.TitlesList.Single(Function(t) t.Title = "Rev"))
        Assert.Null(form.LinkedRecordsOffered)
        view.ApplyChanges()
        Assert.Equal({"Dr"}, SavedTitles())
    End Sub

    <Fact>
    Public Sub PostcodeAppliedIsSavedWithItsStateAndOneInUseIsNotDeleted()
        UseNewDatabase("vellaLixTestMaintPostcodes")
        Using uow As New UnitOfWork
            Dim nsw As New StateRegion(uow) With {.StateRegion = "NSW"}
            Dim used As New Postcode(uow) With {.Postcode_ = "2000", .Suburb = "Sydney", .StateRegion = nsw}
            Dim clinic As New Locations(uow) With {.Postcode = used}
            uow.CommitChanges()
        End Using
        Dim form As New MaintenanceForm
        Dim view As New PostcodesGrid(form)
        With CType(AddRow(view.Rows), Postcode)
            .Postcode_ = "2010"
            .Suburb = "Surry Hills"
            .StateRegion = view.States.Single()
        End With
        view.Rows.EndEdit()
        view.Presenter.Update()
        CType(AddRow(view.Rows), Postcode).Postcode_ = "2999"
        view.Rows.CancelEdit()
        view.DeleteRecord(view.PostcodeList.Single(Function(p) p.Postcode_ = "2000"))
        Assert.Equal("Postcodes 2000", form.LinkedRecordsOffered)
        If view.Presenter.uOW.TrackingChanges Then view.Presenter.Update()

        Using uow As New UnitOfWork
            Dim saved = New XPCollection(Of Postcode)(uow).OrderBy(Function(p) p.Postcode_).ToList()
            Assert.Equal({"2000", "2010"}, saved.Select(Function(p) p.Postcode_))
            Assert.Equal("NSW", saved(1).StateText)
        End Using
    End Sub

End Class

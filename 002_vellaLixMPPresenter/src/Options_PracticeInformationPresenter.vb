Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter of the Practice Information options page: the practice's locations (edited in place
''' and saved by ApplyChanges), the postcodes they pick from, and the Division of General Practice
''' kept in the options_ table.
''' </summary>
Public Class Options_PracticeInformationPresenter

    Private Const OPTION_DIVISION_OF_GP As String = "DivisionOfGeneralPractice"

    Private _view As IOptions_PracticeInformation
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IOptions_PracticeInformation)
        _view = view
        _uOW = New UnitOfWork
        ModelLocations = New XPCollection(Of Locations)(_uOW,
            New BinaryOperator(Locations.Fields.System.PropertyName, False),
            New SortProperty(Locations.Fields.Location.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    ''' <summary>
    ''' The practice's own locations (system locations are left out); edits made through the
    ''' bound editors are saved by ApplyChanges.
    ''' </summary>
    Public ReadOnly Property ModelLocations() As XPCollection(Of Locations)

    ''' <summary>
    ''' The location type codes in use, one row per code, for the location type drop-down.
    ''' </summary>
    Public ReadOnly Property ModelLocationTypes() As DataTable
        Get
            Dim types As New DataTable("LocationTypes")
            types.Columns.Add(Locations.Fields.LocationTypeCode.PropertyName, GetType(String))
            For Each code As String In New XPCollection(Of Locations)(_uOW).
                    Select(Function(l) l.LocationTypeCode).
                    Where(Function(c) Not String.IsNullOrEmpty(c)).
                    Distinct().OrderBy(Function(c) c)
                types.Rows.Add(code)
            Next
            Return types
        End Get
    End Property

    Public ReadOnly Property ModelPostcodes() As XPCollection(Of Postcode)
        Get
            Return New XPCollection(Of Postcode)(_uOW, Nothing,
                New SortProperty(Postcode.Fields.Suburb.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        End Get
    End Property

    Public Function GetDivisionOfGeneralPractice() As String
        Return Config.getDBOptionValue(OPTION_DIVISION_OF_GP, "")
    End Function

    Public Sub Update_DivisionOfGP()
        Config.setDBOptionValue(OPTION_DIVISION_OF_GP, If(_view.DivisionOfGeneralPractice, String.Empty))
    End Sub

    ''' <summary>
    ''' Saves the edited locations.
    ''' </summary>
    Public Sub ApplyChanges()
        _uOW.CommitChanges()
    End Sub

End Class

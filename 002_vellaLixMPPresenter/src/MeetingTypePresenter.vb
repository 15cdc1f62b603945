Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' Meeting types are Client rows whose entry type is MeetingEntryTypeID (the value the meeting
''' type grid gives a new row); their name is FirstName.
''' </summary>
Public Class MeetingTypePresenter

    Public Const MeetingEntryTypeID As Integer = 2

    Private _view As IMeetingType
    Private _uOW As UnitOfWork
    Private _meetingTypeList As XPCollection(Of Client)

    Public Sub New(ByVal view As IMeetingType)
        _view = view
        _uOW = New UnitOfWork
        _meetingTypeList = New XPCollection(Of Client)(_uOW, CriteriaOperator.Parse("[ClientEntryTypeID] = ?", MeetingEntryTypeID),
                                                       New SortProperty("FirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.MeetingTypeList = _meetingTypeList
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Public ReadOnly Property MeetingTypeList() As XPCollection(Of Client)
        Get
            Return _meetingTypeList
        End Get
    End Property

    ''' <summary>
    ''' Saves the list; a row added in the grid gets its key here if it has none.
    ''' </summary>
    Public Sub Update()
        For Each meetingType As Client In _meetingTypeList
            If meetingType.ClientGUID = Guid.Empty Then meetingType.ClientGUID = Guid.NewGuid
        Next
        _uOW.CommitChanges()
    End Sub

End Class

Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Allocates clients to MailChimp segments. The segments, the client-segment rows and the new
''' allocations the view makes all live in one unit of work, saved by Update.
''' </summary>
Public Class ClientSegmentPresenter

    Private _view As IClientSegment
    Private _uOW As UnitOfWork
    Private _segmentList As XPCollection(Of Segment)

    Public Sub New(ByVal view As IClientSegment)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _segmentList = SortedList(Of Segment)(_uOW, "SegmentName")
        _view.SegmentList = _segmentList
        _view.ClientList = PermissionsManager.ClientList(False, False, False, False, False)
    End Sub

    ''' <summary>
    ''' The segments, in the unit of work the view makes new allocations in.
    ''' </summary>
    Public ReadOnly Property SegmentList() As XPCollection(Of Segment)
        Get
            Return _segmentList
        End Get
    End Property

    ''' <summary>
    ''' The current clients that belong to no segment (ClientGUID, FirstName, LastName).
    ''' </summary>
    Public Function GetUnallocatedClientList() As XPView
        Dim allocated As New HashSet(Of Guid)
        For Each cs As ClientSegment In New XPCollection(Of ClientSegment)(_uOW)
            If cs.Client IsNot Nothing Then allocated.Add(cs.Client.ClientGUID)
        Next
        Dim unallocated As New List(Of Object)
        For Each c As Client In New XPCollection(Of Client)(_uOW, New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.CurrentClient)))
            If Not allocated.Contains(c.ClientGUID) Then unallocated.Add(c.ClientGUID)
        Next
        Dim view As New XPView(_uOW, GetType(Client))
        view.Properties.Add(New ViewProperty("ClientGUID", SortDirection.None, "[ClientGUID]", False, True))
        view.Properties.Add(New ViewProperty("FirstName", SortDirection.None, "[FirstName]", False, True))
        view.Properties.Add(New ViewProperty("LastName", SortDirection.Ascending, "[LastName]", False, True))
        view.Criteria = New InOperator("ClientGUID", unallocated)
        Return view
    End Function

    ''' <summary>
    ''' "All": every client-segment row; "None": an empty list for new allocations only.
    ''' </summary>
    Public Function GetSegmentClientList(ByVal whichClients As String) As XPCollection(Of ClientSegment)
        If String.Equals(whichClients, "All", StringComparison.OrdinalIgnoreCase) Then
            Return New XPCollection(Of ClientSegment)(_uOW)
        End If
        Return New XPCollection(Of ClientSegment)(_uOW, New BinaryOperator("ClientSegmentGUID", Guid.Empty))
    End Function

    ''' <summary>
    ''' The rows of the named segments (a comma-separated list of names), read again from the
    ''' database.
    ''' </summary>
    Public Function RefreshSegmentClientList(ByVal segments As String) As XPCollection(Of ClientSegment)
        Dim names As New List(Of Object)
        For Each name In If(segments, "").Split(","c)
            If name.Trim <> "" Then names.Add(name.Trim)
        Next
        _uOW.ReloadChangedObjects()
        Dim list As New XPCollection(Of ClientSegment)(_uOW, New InOperator("Segment.SegmentName", names))
        list.Reload()
        Return list
    End Function

    Public Function HasChanges() As Boolean
        Return _uOW.TrackingChanges
    End Function

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Removes the client from the segment at once.
    ''' </summary>
    Public Sub Delete(ByVal clientSegment As ClientSegment)
        clientSegment.Delete()
        _uOW.CommitChanges()
    End Sub

End Class

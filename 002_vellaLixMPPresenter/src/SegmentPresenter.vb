Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The MailChimp segments maintenance grid.
''' </summary>
Public Class SegmentPresenter

    Private _view As ISegment
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As ISegment)
        _view = view
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _view.SegmentList = SortedList(Of Segment)(_uOW, "SegmentName")
    End Sub

    Public Function HasChanges() As Boolean
        Return _uOW.TrackingChanges
    End Function

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deletes the segment at once (the view has checked that nothing uses it).
    ''' </summary>
    Public Sub Delete(ByVal segment As Segment)
        _view.SegmentList.Remove(segment)
        segment.Delete()
        _uOW.CommitChanges()
    End Sub

End Class

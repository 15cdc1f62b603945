Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The referral sources maintenance grid.
''' </summary>
Public Class ReferralSourcePresenter

    Private _view As IReferralSource

    Private _uOW As UnitOfWork 'The grid is bound to the list, so the presenter keeps the unit of work the list lives in.
    Public Sub New(ByVal view As IReferralSource)
        _view = view
        Init()
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Private _ReferralSourceList As XPCollection(Of ReferralSource)
    Public ReadOnly Property ReferralSourceList() As XPCollection(Of ReferralSource)
        Get
            Return _ReferralSourceList
        End Get
    End Property

    Private Sub Init()
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _ReferralSourceList = SortedList(Of ReferralSource)(_uOW, "ReferralSource_")
        _view.ReferralSourceList = _ReferralSourceList
    End Sub

    ''' <summary>
    ''' Saves every change made through the list.
    ''' </summary>
    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class

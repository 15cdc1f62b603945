Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The referral reasons maintenance grid.
''' </summary>
Public Class ReferralReasonPresenter

    Private _view As IReferralReason

    Private _uOW As UnitOfWork 'The grid is bound to the list, so the presenter keeps the unit of work the list lives in.
    Public Sub New(ByVal view As IReferralReason)
        _view = view
        Init()
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Private _ReferralReasonList As XPCollection(Of ReferralReason)
    Public ReadOnly Property ReferralReasonList() As XPCollection(Of ReferralReason)
        Get
            Return _ReferralReasonList
        End Get
    End Property

    Private Sub Init()
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
        _ReferralReasonList = SortedList(Of ReferralReason)(_uOW, "ReferralReason_")
        _view.ReferralReasonList = _ReferralReasonList
    End Sub

    ''' <summary>
    ''' Saves every change made through the list.
    ''' </summary>
    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class

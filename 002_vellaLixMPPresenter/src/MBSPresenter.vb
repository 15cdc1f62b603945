' Gives an MBS view an XPO collection of MBS records, loaded through a unit of work that the
' presenter creates once and keeps.
Imports DevExpress.Xpo
Imports vellaLix.Data

Public Class MBSPresenter


    Private _view As IMBS

    Private _uOW As UnitOfWork
    Public Sub New(ByVal view As IMBS)
        _view = view
        Init()
    End Sub

    Private Sub Init()
        '== Tells views which elements it must display, what values to set
        _uOW = New UnitOfWork
        _view.MBSList = Nothing
        _view.MBSList = New XPCollection(Of vellaLix.Data.MBS)(_uOW)
    End Sub


    Private _MBSList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.MBS)
    ''' <summary>
    ''' This is separate from the view's MBSList, and Init never assigns it, so it stays Nothing
    ''' unless a caller sets it.
    ''' </summary>
    Public Property MBSList() As DevExpress.Xpo.XPCollection(Of vellaLix.Data.MBS)
        Get
            Return _MBSList
        End Get
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of vellaLix.Data.MBS))
            _MBSList = value
        End Set
    End Property
End Class

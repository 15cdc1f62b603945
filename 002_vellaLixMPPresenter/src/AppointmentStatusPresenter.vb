' Loads every AppointmentStatus row into a collection on the presenter's own unit of work and
' hands that collection to the view for editing. Update commits whatever the view changed on those
' rows, all in that one unit of work.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Class AppointmentStatusPresenter

    Private _view As IAppointmentStatus
    Private _uOW As UnitOfWork
    Private _appointmentStatusList As XPCollection(Of AppointmentStatus)

    Public Sub New(ByVal view As IAppointmentStatus)
        _view = view
        _uOW = New UnitOfWork
        _appointmentStatusList = New XPCollection(Of AppointmentStatus)(_uOW)
        _view.AppointmentStatusList = _appointmentStatusList
    End Sub

    Public ReadOnly Property uOW() As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    Public ReadOnly Property AppointmentStatusList() As XPCollection(Of AppointmentStatus)
        Get
            Return _appointmentStatusList
        End Get
    End Property

    Public Sub Update()
        _uOW.CommitChanges()
    End Sub

End Class

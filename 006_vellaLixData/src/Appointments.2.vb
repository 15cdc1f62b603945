Imports DevExpress.Xpo

Namespace vellaLix.Data
    Partial Public Class Appointments
        Private fIsSelected As Boolean
        ''' <summary>
        ''' Ticked by the user in lists that act on several appointments; not stored.
        ''' </summary>
        <NonPersistent()>
        Public Property IsSelected() As Boolean
            Get
                Return fIsSelected
            End Get
            Set(ByVal value As Boolean)
                fIsSelected = value
            End Set
        End Property

        ''' <summary>
        ''' The current user may change the appointment: it is not cancelled, and it is the user's
        ''' own or the user holds the permission to edit other practitioners' appointments.
        ''' </summary>
        <NonPersistent()>
        Public ReadOnly Property CanEditAppt() As Boolean
            Get
                If AppointmentCancelled Then Return False
                If PermissionsManager.CurrentUser IsNot Nothing AndAlso PermissionsManager.CurrentUser.UserID = PractitionerID Then Return True
                Return PermissionsManager.HasPermission(PermissionsManager.Permission.EditOtherAppointments)
            End Get
        End Property
    End Class
End Namespace

' Adds three persisted confirmation-letter properties to the Appointments partial class; the table
' mapping and SetPropertyValue come from the part that declares Inherits MPBaseObject and
' Persistent("Appointments").
Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The confirmation letter of an appointment: wanted, sent, and when.
    ''' </summary>
    Partial Public Class Appointments
        Private fAppointmentConfirmationLetter As Boolean
        Public Property AppointmentConfirmationLetter() As Boolean
            Get
                Return fAppointmentConfirmationLetter
            End Get
            Set(ByVal value As Boolean)
                ' Through SetPropertyValue these changes are saved with the rest of the
                ' appointment in the same commit.
                SetPropertyValue("AppointmentConfirmationLetter", fAppointmentConfirmationLetter, value)
            End Set
        End Property
        Private fAppointmentConfirmationLetterSent As Boolean
        Public Property AppointmentConfirmationLetterSent() As Boolean
            Get
                Return fAppointmentConfirmationLetterSent
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("AppointmentConfirmationLetterSent", fAppointmentConfirmationLetterSent, value)
            End Set
        End Property
        Private fAppointmentConfirmationLetterDate As DateTime
        ''' <summary>
        ''' A new appointment leaves this at the DateTime default until code sets it; nothing here
        ''' sets it when AppointmentConfirmationLetterSent turns True.
        ''' </summary>
        Public Property AppointmentConfirmationLetterDate() As DateTime
            Get
                Return fAppointmentConfirmationLetterDate
            End Get
            Set(ByVal value As DateTime)
                SetPropertyValue("AppointmentConfirmationLetterDate", fAppointmentConfirmationLetterDate, value)
            End Set
        End Property
    End Class
End Namespace

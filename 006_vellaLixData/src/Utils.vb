Imports DevExpress.Xpo
Imports System

Namespace vellaLix.Data
    ''' <summary>
    ''' Shared look-ups that several parts need: appointment dates and practice options kept in
    ''' the options_ table (OptionKey/OptionValue).
    ''' </summary>
    Public Class Utils
        ''' <summary>
        ''' The date of the appointment with this key, or Date.MinValue when there is none.
        ''' </summary>
        Public Shared Function GetAppointmentDate(ByVal appointmentGUID As Guid) As Date
            Using uow As New UOWBPA(XpoDefault.DataLayer)
                Dim a As Appointments = uow.GetObjectByKey(Of Appointments)(appointmentGUID)
                If a Is Nothing Then Return Date.MinValue
                Return a.AppointmentDate
            End Using
        End Function

        ''' <summary>
        ''' The value stored in options_ for the key, or an empty string when there is none.
        ''' </summary>
        Private Shared Function GetOption(ByVal optionKey As String) As String
            Using uow As New UOWBPA(XpoDefault.DataLayer)
                Dim value As Object = uow.ExecuteScalar("SELECT OptionValue FROM options_ WHERE OptionKey = @p0", New DevExpress.Xpo.DB.QueryParameterCollection(New DevExpress.Data.Filtering.OperandValue(optionKey)))
                If value Is Nothing OrElse IsDBNull(value) Then Return ""
                Return value.ToString()
            End Using
        End Function

        Private Shared Function GetOptionFlag(ByVal optionKey As String) As Boolean
            Dim v As String = GetOption(optionKey)
            Return v = "1" OrElse String.Equals(v, "True", StringComparison.OrdinalIgnoreCase)
        End Function

        Public Shared Function GetMedicareLicense() As String
            Return GetOption("MedicareLicense")
        End Function

        Public Shared Function GetConfirmInvoicePrintedOK() As Boolean
            Return GetOptionFlag("ConfirmInvoicePrintedOK")
        End Function

        Public Shared Function GetMultipleClientsPerInvoice() As Boolean
            Return GetOptionFlag("MultipleClientsPerInvoice")
        End Function

        ''' <summary>
        ''' How claims reach Medicare ("Certificates" or another method), from options_.
        ''' </summary>
        Public Shared Function GetClaimingComAccessMethod() As String
            Return GetOption("ClaimingComAccessMethod")
        End Function
    End Class
End Namespace

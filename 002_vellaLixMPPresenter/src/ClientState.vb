Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' State of the clients' data that the program compares with what it saw last.
''' </summary>
Public Module ClientState

    ''' <summary>
    ''' The latest AppointmentLastUpdated of all appointments; Date.MinValue when there are none.
    ''' </summary>
    Public Function getLastAppointmentUpdateTime() As Date
        Using s As New Session(XpoDefault.DataLayer)
            Dim latest = s.Evaluate(Of Appointments)(CriteriaOperatorMax("AppointmentLastUpdated"), Nothing)
            If latest Is Nothing OrElse IsDBNull(latest) Then Return Date.MinValue
            Return CDate(latest)
        End Using
    End Function

    Private Function CriteriaOperatorMax(ByVal propertyName As String) As DevExpress.Data.Filtering.CriteriaOperator
        Return New DevExpress.Data.Filtering.AggregateOperand(Nothing, New DevExpress.Data.Filtering.OperandProperty(propertyName), DevExpress.Data.Filtering.Aggregate.Max, Nothing)
    End Function

End Module

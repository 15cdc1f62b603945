Namespace vellaLix.UI
''' <summary>
''' Runs a date-range report's SQL. @StartDate is the first day of the range and @EndDate the day
''' after its last, so the whole 'To' day is included.
''' </summary>
Friend Module DateRangeReportQuery

    Public Function Load(reportSQL As String, tableName As String, startDate As Date, endDate As Date) As DataTable
        Dim cmd As IDbCommand = CalteBex.Config.getDBCommand()
        cmd.CommandText = reportSQL
        AddParameter(cmd, "@StartDate", startDate.Date)
        AddParameter(cmd, "@EndDate", endDate.Date.AddDays(1))

        Dim table As New DataTable(tableName)
        Try
            cmd.Connection.Open()
            Using reader As IDataReader = cmd.ExecuteReader()
                table.Load(reader)
            End Using
        Finally
            cmd.Connection.Close()
        End Try
        Return table
    End Function

    Private Sub AddParameter(cmd As IDbCommand, name As String, value As Object)
        Dim p As IDbDataParameter = cmd.CreateParameter()
        p.ParameterName = name
        p.Value = value
        cmd.Parameters.Add(p)
    End Sub

End Module
End Namespace

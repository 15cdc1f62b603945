' Builds a parameterised SQL query over the legacy audit table, fills a DataTable through the
' program's database command, and hands the table to the view. The constructor fills the view's
' user list, sorted by first name, and its client list. The client filter and its parameter are
' both added only when AllRecords is off, so the query text and the parameters always match.
Imports System.Globalization
Imports DevExpress.Xpo
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter of the archived audit log: rows of the legacy Audit_ table (kept from the program's
''' earlier versions) for the view's client, or for every client when AllRecords is ticked, within
''' the view's dates.
''' </summary>
Public Class AuditLogArchivePresenter

    Private _view As IAuditLogArchive
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IAuditLogArchive)
        _view = view
        _uOW = New UnitOfWork
        _view.UserList = New XPCollection(Of Users)(_uOW, Nothing,
            New SortProperty(Users.Fields.UserFirstName.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.ClientList = PermissionsManager.ClientList(True, True, True, False, False)
    End Sub

    Public Sub GetAuditLogList()
        Dim sql As String = "select AuditClientGUID, AuditID, AuditUserID, AuditItem, AuditAction, AuditDateTime, " &
            "AuditFieldName, AuditOrigValue, AuditCurrValue from Audit_ " &
            "where AuditDateTime >= @FromDate and AuditDateTime < @ToDate"
        If Not _view.AllRecords Then sql &= " and AuditClientGUID = @ClientGUID"
        sql &= " order by AuditDateTime"

        Dim table As New DataTable("Audit_")
        Using aCommand As IDbCommand = Config.getDBCommand()
            aCommand.CommandText = sql
            ' The view's dates must be "yyyy-MM-dd" strings, because ParseExact with the invariant
            ' culture throws on any other form. ToDate is exclusive, so equal From and To dates
            ' return no rows.
            AddParameter(aCommand, "@FromDate", Date.ParseExact(_view.FromDate, "yyyy-MM-dd", CultureInfo.InvariantCulture))
            AddParameter(aCommand, "@ToDate", Date.ParseExact(_view.ToDate, "yyyy-MM-dd", CultureInfo.InvariantCulture))
            If Not _view.AllRecords Then AddParameter(aCommand, "@ClientGUID", _view.ClientGUID)
            ' The connection is opened here and closed in the Finally block, so it closes even
            ' when the reader throws.
            aCommand.Connection.Open()
            Try
                Using reader As IDataReader = aCommand.ExecuteReader()
                    table.Load(reader)
                End Using
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
        _view.AuditLogList = table
    End Sub

    Private Shared Sub AddParameter(ByVal aCommand As IDbCommand, ByVal name As String, ByVal value As Object)
        ' CreateParameter lets the command's own provider build the parameter. Each name must
        ' match its placeholder in the SQL text.
        Dim parameter As IDbDataParameter = aCommand.CreateParameter()
        parameter.ParameterName = name
        parameter.Value = value
        aCommand.Parameters.Add(parameter)
    End Sub

End Class

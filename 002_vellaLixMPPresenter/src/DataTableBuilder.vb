Imports System.ComponentModel
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Turns query results and XPO lists into DataTables for grids and reports: SQL run on the
''' program's database, on its reporting database, or the rows of an XPO view or collection.
''' </summary>
Public Class DataTableBuilder

    ''' <summary>
    ''' The rows a query returns from the program's database.
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String) As DataTable
        Return Fill(Config.getDBCommand(), sql)
    End Function

    ''' <summary>
    ''' The rows a report query returns from the reporting database.
    ''' </summary>
    Public Function GetDataTableReport(ByVal sql As String) As DataTable
        Return Fill(Config.getDBReportCommand(), sql)
    End Function

    ''' <summary>
    ''' The rows of a statement's query (program's database).
    ''' </summary>
    Public Function GetDataTableStatement(ByVal sql As String) As DataTable
        Return Fill(Config.getDBCommand(), sql)
    End Function

    Private Shared Function Fill(ByVal aCommand As IDbCommand, ByVal sql As String, ParamArray parameters As KeyValuePair(Of String, Object)()) As DataTable
        Dim table As New DataTable()
        Using aCommand
            aCommand.CommandText = sql
            For Each p In parameters
                Dim parameter As IDbDataParameter = aCommand.CreateParameter()
                parameter.ParameterName = p.Key
                parameter.Value = If(p.Value, DBNull.Value)
                aCommand.Parameters.Add(parameter)
            Next
            aCommand.Connection.Open()
            Try
                Using reader As IDataReader = aCommand.ExecuteReader()
                    table.Load(reader)
                End Using
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The records of an XPO view (XPView, XPDataView), one column per property.
    ''' </summary>
    Public Function GetDataTable(ByVal view As ITypedList) As DataTable
        Return FromList(DirectCast(view, IList), view.GetItemProperties(Nothing))
    End Function

    ''' <summary>
    ''' The objects of an XPO collection, one column per persistent property; a reference is shown
    ''' by its key.
    ''' </summary>
    Public Function GetDataTable(ByVal collection As XPBaseCollection) As DataTable
        Dim table As New DataTable(collection.ObjectClassInfo.TableName)
        Dim members = collection.ObjectClassInfo.PersistentProperties.ToList()
        For Each m In members
            table.Columns.Add(m.Name, ColumnType(m.StorageType))
        Next
        For Each item As Object In collection
            Dim row As DataRow = table.NewRow()
            For Each m In members
                Dim value As Object = m.GetValue(item)
                If m.ReferenceType IsNot Nothing AndAlso value IsNot Nothing Then value = m.ReferenceType.GetId(value)
                row(m.Name) = If(value, DBNull.Value)
            Next
            table.Rows.Add(row)
        Next
        Return table
    End Function

    Private Shared Function FromList(ByVal list As IList, ByVal properties As PropertyDescriptorCollection) As DataTable
        Dim table As New DataTable()
        For Each p As PropertyDescriptor In properties
            table.Columns.Add(p.Name, ColumnType(p.PropertyType))
        Next
        For Each item As Object In list
            Dim row As DataRow = table.NewRow()
            For Each p As PropertyDescriptor In properties
                row(p.Name) = If(p.GetValue(item), DBNull.Value)
            Next
            table.Rows.Add(row)
        Next
        Return table
    End Function

    Private Shared Function ColumnType(ByVal type As Type) As Type
        Dim plain As Type = If(Nullable.GetUnderlyingType(type), type)
        Return If(plain.IsEnum, [Enum].GetUnderlyingType(plain), plain)
    End Function

    ''' <summary>
    ''' The payments allocated to an invoice: the payment's number, date, type and the amount put
    ''' against this invoice, in date order.
    ''' </summary>
    Public Function GetInvoicePaymentsDataTable(ByVal InvoiceGUID As Guid) As DataTable
        Return Fill(Config.getDBCommand(),
            "SELECT GeneralLedger.GLID AS PaymentID, GeneralLedger.GLTransactionDateTime AS PaymentDate, " &
            "PaymentTypes.PaymentType, GeneralLedgerPayment.AmountPaid " &
            "FROM GeneralLedgerPayment " &
            "INNER JOIN GeneralLedger ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLGUID " &
            "LEFT OUTER JOIN PaymentTypes ON PaymentTypes.PaymentTypeGUID = GeneralLedger.GLPaymentTypeGUID " &
            "WHERE GeneralLedgerPayment.GLPaymentForGLGUID = @InvoiceGUID " &
            "ORDER BY GeneralLedger.GLTransactionDateTime",
            New KeyValuePair(Of String, Object)("@InvoiceGUID", InvoiceGUID))
    End Function

    ''' <summary>
    ''' A client's transactions (invoices, payments, refunds …) in date order.
    ''' </summary>
    Public Function GetTransactionListByClientGUIDDataTable(ByVal ClientGUID As Guid) As ICollection(Of Transactions)
        Dim uow As New UnitOfWork
        Return New XPCollection(Of Transactions)(uow, New BinaryOperator("ClientGUID", ClientGUID),
            New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending)).ToList()
    End Function

End Class

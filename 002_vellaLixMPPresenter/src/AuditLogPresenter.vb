' Loads the Audit objects in the view's date range through XPO, oldest first. It copies the values
' of every persistent property of each object into a row and hands the rows to the view as an
' XPDataView whose columns are those property names.
Imports System.Globalization
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Presenter of the audit log screen: the Audit rows written from the view's From date up to
''' (not including) its To date, oldest first.
''' </summary>
Public Class AuditLogPresenter

    Private _view As IAuditLog
    Private _uOW As UnitOfWork

    Public Sub New(ByVal view As IAuditLog)
        _view = view
        _uOW = New UnitOfWork
    End Sub

    Public Sub GetAuditLogList()
        ' Both dates must be "yyyy-MM-dd" strings; ParseExact with the invariant culture throws on
        ' any other form.
        Dim fromDate As Date = Date.ParseExact(_view.FromDate, "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Dim toDate As Date = Date.ParseExact(_view.ToDate, "yyyy-MM-dd", CultureInfo.InvariantCulture)
        Dim criteria As CriteriaOperator = CriteriaOperator.And(
            New BinaryOperator(Audit.Fields.AuditDate.PropertyName, fromDate, BinaryOperatorType.GreaterOrEqual),
            New BinaryOperator(Audit.Fields.AuditDate.PropertyName, toDate, BinaryOperatorType.Less))

        Dim classInfo As XPClassInfo = _uOW.GetClassInfo(Of Audit)()
        ' The member list is fixed once so that each row's values and the view's column names
        ' follow the same order.
        Dim members As List(Of XPMemberInfo) = classInfo.PersistentProperties.ToList()
        Dim rows As New List(Of SelectStatementResultRow)
        For Each entry As Audit In New XPCollection(Of Audit)(_uOW, criteria,
                New SortProperty(Audit.Fields.AuditDate.PropertyName, SortingDirection.Ascending))
            ' Each row holds the entry's property values in the order of the members list.
            rows.Add(New SelectStatementResultRow(members.Select(Function(m) m.GetValue(entry)).ToArray()))
        Next
        _view.AuditLogList = New XPDataView(_uOW.Dictionary, classInfo, members.Select(Function(m) m.Name),
            New SelectedData(New SelectStatementResult(rows)))
    End Sub

End Class

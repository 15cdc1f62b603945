Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports System
Imports System.Linq

Namespace vellaLix.Data
    ''' <summary>
    ''' Reads the rows of a database view class (the vw* classes, one per view in Views.sql):
    ''' as an XPView over the class, or as an XPDataView filled by a SELECT of the class's
    ''' columns from the view with a WHERE clause whose values are parameters.
    ''' </summary>
    Public NotInheritable Class ViewData
        ''' <summary>
        ''' As an installed database has them: the tables of every persistent class (XPO makes a
        ''' class's table when it first reads it), then the views over them (Views.sql, beside
        ''' this assembly).
        ''' </summary>
        Public Shared Sub MakeTablesAndViews(ByVal uow As Session)
            For Each t As Type In GetType(ViewData).Assembly.GetTypes().Where(Function(c) GetType(PersistentBase).IsAssignableFrom(c) AndAlso Not c.IsAbstract)
                Dim ci As XPClassInfo = uow.GetClassInfo(t)
                If ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing AndAlso Not ci.TableName.StartsWith("vw") Then uow.GetObjects(ci, Nothing, Nothing, 1, False, True)
            Next
            Dim views As String = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(ViewData).Assembly.CodeBase).LocalPath), "Views.sql")
            For Each batch As String In Text.RegularExpressions.Regex.Split(IO.File.ReadAllText(views), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline)
                If batch.Trim() <> "" Then uow.ExecuteNonQuery(batch)
            Next
        End Sub

        ''' <summary>
        ''' An XPView of every column of the view class, with the criteria, sorted by sortBy
        ''' when given.
        ''' </summary>
        Friend Shared Function View(ByVal type As Type, ByVal criteria As CriteriaOperator, ByVal sortBy As String) As XPView
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim ci As XPClassInfo = uow.GetClassInfo(type)
            Dim xpv As New XPView(uow, type)
            For Each m As XPMemberInfo In ci.PersistentProperties
                xpv.Properties.Add(New ViewProperty(m.Name, If(m.Name = sortBy, SortDirection.Ascending, SortDirection.None), "[" & m.Name & "]", False, True))
            Next
            xpv.Criteria = criteria
            Return xpv
        End Function

        ''' <summary>
        ''' The SELECT of the view class's columns from its view, followed by whereClause (which
        ''' may name @p0, @p1 … for the values given).
        ''' </summary>
        Friend Shared Function Data(ByVal type As Type, ByVal whereClause As String, ByVal ParamArray values() As Object) As SelectedData
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim ci As XPClassInfo = uow.GetClassInfo(type)
            Dim sql As String = "SELECT " & String.Join(", ", ci.PersistentProperties.Select(Function(m) "[" & m.MappingField & "]")) &
                " FROM [" & ci.TableName & "] TM1 " & If(whereClause, "")
            Return uow.ExecuteQuery(sql, New QueryParameterCollection(values.Select(Function(v) New OperandValue(v)).ToArray()))
        End Function

        Friend Shared Function DataView(ByVal type As Type, ByVal whereClause As String, ByVal ParamArray values() As Object) As XPDataView
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Return New XPDataView(New ReflectionDictionary(), uow.GetClassInfo(type), Data(type, whereClause, values))
        End Function

        ''' <summary>
        ''' An XPDataView with the view class's columns, filled by a query of the caller whose
        ''' columns come in the class's order (for totals over a view).
        ''' </summary>
        Friend Shared Function DataViewFromSql(ByVal type As Type, ByVal sql As String, ByVal ParamArray values() As Object) As XPDataView
            Dim uow As New UOWBPA(XpoDefault.DataLayer)
            Dim data As SelectedData = uow.ExecuteQuery(sql, New QueryParameterCollection(values.Select(Function(v) New OperandValue(v)).ToArray()))
            Return New XPDataView(New ReflectionDictionary(), uow.GetClassInfo(type), data)
        End Function

        ''' <summary>
        ''' A filter given as "Column = 'x'" or "WHERE Column = 'x'" (or empty) as a WHERE clause.
        ''' </summary>
        Friend Shared Function Where(ByVal filter As String) As String
            If String.IsNullOrWhiteSpace(filter) Then Return ""
            If filter.TrimStart().StartsWith("WHERE", StringComparison.OrdinalIgnoreCase) Then Return filter
            Return "WHERE " & filter
        End Function
    End Class
End Namespace

Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Says whether a row of a maintenance (lookup) table may be deleted: it may not while any row of
''' another table still refers to it. The referring tables are found through XPO's metadata of the
''' persistent classes: a reference to the row's class, or a key column named after the row's key
''' (for example Client.ClientTitleGUID and Users.UserTitleGUID for Titles.TitleGUID).
''' </summary>
Public Class MaintenanceReferentialIntegrity

    Public Function OKToDelete(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Guid) As Boolean
        Return OKToDeleteRecord(Table, RecordID)
    End Function

    Public Function OKToDelete(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Integer) As Boolean
        Return OKToDeleteRecord(Table, RecordID)
    End Function

    Private Function OKToDeleteRecord(ByVal Table As ApplicationEnums.MaintenanceTables, ByVal RecordID As Object) As Boolean
        Dim target As XPClassInfo = XPClassInfo.Get(PersistentClassOf(Table))
        Dim key As XPMemberInfo = target.KeyProperty

        Using uow As New UnitOfWork
            Dim row As Object = uow.GetObjectByKey(target.ClassType, RecordID)
            For Each referrer As XPClassInfo In PersistentClasses()
                For Each member As XPMemberInfo In referrer.PersistentProperties
                    Dim criteria As CriteriaOperator = Nothing
                    If member.ReferenceType IsNot Nothing AndAlso member.ReferenceType.ClassType.IsAssignableFrom(target.ClassType) Then
                        If row Is Nothing Then Continue For
                        criteria = New BinaryOperator(member.Name, row)
                    ElseIf referrer IsNot target AndAlso Not member.IsKey AndAlso member.ReferenceType Is Nothing _
                            AndAlso member.StorageType Is key.StorageType _
                            AndAlso member.Name.EndsWith(key.Name, StringComparison.OrdinalIgnoreCase) Then
                        criteria = New BinaryOperator(member.Name, RecordID)
                    End If
                    If criteria IsNot Nothing AndAlso IsReferred(uow, referrer, criteria) Then Return False
                Next
            Next
        End Using
        Return True
    End Function

    Private Shared Function IsReferred(ByVal uow As UnitOfWork, ByVal referrer As XPClassInfo, ByVal criteria As CriteriaOperator) As Boolean
        Try
            Return uow.FindObject(referrer, criteria) IsNot Nothing
        Catch ex As Exception
            ' A class whose table was never made has no rows, so nothing in it refers to the row.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The persistent classes of vellaLix.Data; those mapped to database views (vw…) are left
    ''' out, as the rows they show are checked in their own tables.
    ''' </summary>
    Private Shared Function PersistentClasses() As IEnumerable(Of XPClassInfo)
        Return GetType(Client).Assembly.GetTypes() _
            .Where(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(PersistentBase).IsAssignableFrom(t)) _
            .Select(Function(t) XPClassInfo.Get(t)) _
            .Where(Function(ci) ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing AndAlso Not ci.TableName.StartsWith("vw", StringComparison.OrdinalIgnoreCase)) _
            .ToList()
    End Function

    ''' <summary>
    ''' The persistent class that keeps a maintenance table's rows.
    ''' </summary>
    Private Shared Function PersistentClassOf(ByVal Table As ApplicationEnums.MaintenanceTables) As Type
        Select Case Table
            Case ApplicationEnums.MaintenanceTables.Accounts : Return GetType(Account)
            Case ApplicationEnums.MaintenanceTables.BenefitTypes : Return GetType(BenefitType)
            Case ApplicationEnums.MaintenanceTables.ClientEntry, ApplicationEnums.MaintenanceTables.ThirdPartyBillers : Return GetType(Client)
            Case ApplicationEnums.MaintenanceTables.Postcodes : Return GetType(Postcode)
            Case ApplicationEnums.MaintenanceTables.Referrer, ApplicationEnums.MaintenanceTables.Referrers : Return GetType(Referrers)
            Case ApplicationEnums.MaintenanceTables.ReportDefinitions : Return GetType(ReportDefinition)
            Case ApplicationEnums.MaintenanceTables.Snippet, ApplicationEnums.MaintenanceTables.SnippetsTbl : Return GetType(Snippets)
            Case ApplicationEnums.MaintenanceTables.State : Return GetType(StateRegion)
            Case ApplicationEnums.MaintenanceTables.Supplement : Return GetType(Supplements)
            Case ApplicationEnums.MaintenanceTables.TxPaymentTypes : Return GetType(PaymentTypes)
            Case ApplicationEnums.MaintenanceTables.AuthGroups : Return GetType(MedicareAuthGroup)
        End Select
        Dim name As String = Table.ToString()
        Dim found As Type = GetType(Client).Assembly.GetTypes().FirstOrDefault(
            Function(t) t.Namespace = GetType(Client).Namespace AndAlso String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase) _
                AndAlso GetType(PersistentBase).IsAssignableFrom(t))
        If found Is Nothing Then Throw New ArgumentException(String.Format("No persistent class keeps the {0} table.", name), NameOf(Table))
        Return found
    End Function

End Class

' Builds a DataTable of every row that refers to the record named by the view's TableToProcess and
' RecordID, and hands it to the view. The constructor loads at once, so the view must answer both
' before construction. The table's enum value is resolved to a persistent class. Each persistent
' class of the data assembly is then scanned property by property for a reference to that record
' or a key-like field holding its ID. Matches are queried and added as one row each.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Lists the rows that still refer to a maintenance table's row (the reason it may not be
''' deleted): one row per referring record with its table, its client (ClientGUID, when it
''' belongs to one) and its text fields.
''' </summary>
Public Class RelatedRecordsPresenter

    Private _view As IRelatedRecords
    Private _uow As UnitOfWork

    Public Sub New(ByVal view As IRelatedRecords)
        _view = view
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _view.ClientList = PermissionsManager.ClientList(True, True, True, True, False)
        LoadRelatedRecords()
    End Sub

    Private Sub LoadRelatedRecords()
        Dim dt As New DataTable("RelatedRecords")
        dt.Columns.Add("Table", GetType(String))
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("Details", GetType(String))

        ' When no class matches the table name, nothing is searched and the view gets an empty
        ' table.
        Dim targetType As Type = PersistentClassOf(_view.TableToProcess)
        If targetType IsNot Nothing Then
            Dim target As XPClassInfo = XPClassInfo.Get(targetType)
            Dim key As XPMemberInfo = target.KeyProperty
            ' Nothing when no record has this key; reference properties are then skipped and only
            ' plain ID fields are matched.
            Dim row As Object = _uow.GetObjectByKey(targetType, _view.RecordID)
            For Each referrer As XPClassInfo In PersistentClasses()
                For Each member As XPMemberInfo In referrer.PersistentProperties
                    Dim criteria As CriteriaOperator = Nothing
                    ' A reference property counts when its type is the target class or a base of
                    ' it.
                    If member.ReferenceType IsNot Nothing AndAlso member.ReferenceType.ClassType.IsAssignableFrom(targetType) Then
                        If row IsNot Nothing Then criteria = New BinaryOperator(member.Name, row)
                    ElseIf referrer IsNot target AndAlso Not member.IsKey AndAlso member.ReferenceType Is Nothing _
                            AndAlso member.StorageType Is key.StorageType AndAlso member.Name.EndsWith(key.Name, StringComparison.OrdinalIgnoreCase) Then
                        ' A non-key, non-reference field of another class counts when it shares
                        ' the key's storage type and its name ends with the key's name. For
                        ' example, with key ClientGUID, a Guid field named PayerClientGUID
                        ' matches.
                        criteria = New BinaryOperator(member.Name, _view.RecordID)
                    End If
                    If criteria Is Nothing Then Continue For
                    Dim found As XPCollection
                    Try
                        found = New XPCollection(_uow, referrer.ClassType, criteria)
                        ' Load runs the query here, inside the Try, so a failure is caught rather
                        ' than surfacing later when the collection is enumerated.
                        found.Load()
                    Catch ex As Exception
                        ' A class whose table was never made has no rows.
                        Continue For
                    End Try
                    If found.Count = 0 Then Continue For
                    ' Only the first class with matches becomes the view's XPO collection.
                    If _view.RelatedRecordsXPO Is Nothing Then _view.RelatedRecordsXPO = found
                    For Each obj As Object In found
                        ' A DataTable cell needs DBNull, not Nothing, when no client is found.
                        dt.Rows.Add(referrer.ClassType.Name, If(ClientOf(referrer, obj), CObj(DBNull.Value)), TextOf(referrer, obj))
                    Next
                Next
            Next
        End If
        _view.RelatedRecords = dt
    End Sub

    ''' <summary>
    ''' Checked in order: the row itself as a Client, then a Client member named Client, then a Guid
    ''' member named ClientGUID.
    ''' </summary>
    Private Shared Function ClientOf(ByVal ci As XPClassInfo, ByVal obj As Object) As Object
        If TypeOf obj Is Client Then Return CType(obj, Client).ClientGUID
        Dim m As XPMemberInfo = ci.FindMember("Client")
        If m IsNot Nothing AndAlso TypeOf m.GetValue(obj) Is Client Then Return CType(m.GetValue(obj), Client).ClientGUID
        m = ci.FindMember("ClientGUID")
        If m IsNot Nothing AndAlso TypeOf m.GetValue(obj) Is Guid Then Return m.GetValue(obj)
        Return Nothing
    End Function

    ''' <summary>
    ''' Joins the non-empty string properties in property order; values "Smith", "", "Jones" give
    ''' "Smith, Jones".
    ''' </summary>
    Private Shared Function TextOf(ByVal ci As XPClassInfo, ByVal obj As Object) As String
        Return String.Join(", ", ci.PersistentProperties.Cast(Of XPMemberInfo) _
            .Where(Function(m) m.MemberType Is GetType(String)) _
            .Select(Function(m) CStr(m.GetValue(obj))) _
            .Where(Function(v) Not String.IsNullOrEmpty(v)))
    End Function

    ''' <summary>
    ''' Concrete PersistentBase classes that XPO treats as persistent and that have a key property,
    ''' since the plain-field match compares against it.
    ''' </summary>
    Private Shared Function PersistentClasses() As IEnumerable(Of XPClassInfo)
        Return GetType(Client).Assembly.GetTypes() _
            .Where(Function(t) t.IsClass AndAlso Not t.IsAbstract AndAlso GetType(PersistentBase).IsAssignableFrom(t)) _
            .Select(Function(t) XPClassInfo.Get(t)) _
            .Where(Function(ci) ci.IsPersistent AndAlso ci.KeyProperty IsNot Nothing) _
            .ToList()
    End Function

    ''' <summary>
    ''' The persistent class of a maintenance table: the vellaLix.Data class of the table's name
    ''' (also without a plural "s"), the third-party billers being clients.
    ''' </summary>
    Private Shared Function PersistentClassOf(ByVal table As ApplicationEnums.MaintenanceTables) As Type
        ' Third-party billers are stored as clients.
        If table = ApplicationEnums.MaintenanceTables.ThirdPartyBillers Then Return GetType(Client)
        Dim name As String = table.ToString()
        Dim types = GetType(Client).Assembly.GetTypes().Where(Function(t) t.Namespace = GetType(Client).Namespace AndAlso GetType(PersistentBase).IsAssignableFrom(t)).ToList
        ' An exact name match wins; otherwise a plural on either side is allowed, so a table named
        ' Locations finds a class Location and a table named Location finds Locations.
        Return If(types.FirstOrDefault(Function(t) String.Equals(t.Name, name, StringComparison.OrdinalIgnoreCase)),
                  types.FirstOrDefault(Function(t) String.Equals(t.Name & "s", name, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(t.Name, name & "s", StringComparison.OrdinalIgnoreCase)))
    End Function

End Class

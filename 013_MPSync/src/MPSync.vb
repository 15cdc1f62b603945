' Maps each ScopeGroup to the persistent classes it covers, and from those to the table name and
' key column pairs that the sync walks in order. GroupTypes chooses among the shared type arrays,
' and GroupTables reads XPO class metadata for each type to get its table and key mapping field.
' It adds options_ for some groups. Groups named in the same Case get identical tables.
Imports vellaLix.Data

''' <summary>
''' The groups of tables that are synchronised together, and the tables of each group.
''' </summary>
Public Module MPSync

    ''' <summary>
    ''' All, InitialSynch, syncAllGrp, Normal and Data have no Case of their own in GroupTypes, so
    ''' they fall to Case Else and get every table.
    ''' </summary>
    Public Enum ScopeGroup
        All
        InitialSynch
        syncAllGrp
        Normal
        Data
        Basic
        AllMaintenance
        Maintenance_tbcMain
        Options
        Client
        Clients
        ClientInfo
        ClientView
        Contact
        msg
        Notes
        Clinical
        Activities
        syncNotifications
        Appointments
        ApptSync
        Sets
        Transactions
        MYOB
    End Enum

    ''' <summary>
    ''' These arrays are returned by reference for several groups, so changing one returned array
    ''' would change what later calls return.
    ''' </summary>
    Private ReadOnly ClientTypes As Type() = {GetType(Client), GetType(Address), GetType(Phone), GetType(Email), GetType(Referral),
        GetType(ClientHealthIdentifier), GetType(ClientAccess), GetType(ClientSegment), GetType(ClientHistory), GetType(Contacts)}
    Private ReadOnly ClinicalTypes As Type() = {GetType(Consultation), GetType(ConsultationPermission), GetType(ClientMedicalConditions),
        GetType(ClientMedications), GetType(ClientSupplements), GetType(CustomListValue)}
    Private ReadOnly ActivityTypes As Type() = {GetType(Task), GetType(Notes), GetType(AppointmentReminder)}
    Private ReadOnly AppointmentTypes As Type() = {GetType(Appointments), GetType(WaitingList), GetType(PractitionerSchedule),
        GetType(Holiday), GetType(CalendarVisibility), GetType(OnlineBooking)}
    Private ReadOnly TransactionTypes As Type() = {GetType(GeneralLedger), GetType(InvoicesItems), GetType(GeneralLedgerPayment),
        GetType(PaymentDetails), GetType(EFTPOSData), GetType(HealthFundClaims), GetType(MedicareClaimHistory)}
    Private ReadOnly MaintenanceTypes As Type() = {GetType(Users), GetType(Role), GetType(RolePermissions), GetType(UserPermissions),
        GetType(Locations), GetType(Items), GetType(AddressType), GetType(PhoneType), GetType(Titles), GetType(PaymentTypes),
        GetType(GSTCode), GetType(ContactTypes), GetType(Referrers), GetType(ReferralReason), GetType(ReferralSource),
        GetType(ServiceType), GetType(Segment), GetType(CancellationReason), GetType(AppointmentStatus), GetType(HealthFund),
        GetType(MaritalStatus), GetType(Occupations), GetType(Ethnicity), GetType(Postcode), GetType(StateRegion),
        GetType(MedicalConditions), GetType(Medications), GetType(Supplements), GetType(Snippets), GetType(SnippetCategory),
        GetType(TaskTemplate), GetType(Templates), GetType(CustomList), GetType(CustomListField), GetType(CustomListItem),
        GetType(BenefitType), GetType(CategoryExpenses), GetType(Account), GetType(MaintenanceItems), GetType(ReportDefinition),
        GetType(InvoiceStatus), GetType(DocumentPermission), GetType(HistoryPermission)}

    ''' <summary>
    ''' The persistent classes whose tables a group synchronises.
    ''' </summary>
    Friend Function GroupTypes(group As ScopeGroup) As Type()
        Select Case group
            Case ScopeGroup.Client, ScopeGroup.Clients, ScopeGroup.ClientInfo, ScopeGroup.ClientView, ScopeGroup.Contact, ScopeGroup.msg
                Return ClientTypes
            Case ScopeGroup.Clinical, ScopeGroup.Notes
                ' Builds a new array each call: the clinical types followed by Notes, which is
                ' also listed among ActivityTypes.
                Return ClinicalTypes.Concat({GetType(Notes)}).ToArray
            Case ScopeGroup.Activities, ScopeGroup.syncNotifications
                Return ActivityTypes
            Case ScopeGroup.Appointments, ScopeGroup.ApptSync, ScopeGroup.Sets
                Return AppointmentTypes
            Case ScopeGroup.Transactions
                Return TransactionTypes
            Case ScopeGroup.MYOB
                ' Takes Account from the maintenance list and GeneralLedger and InvoicesItems from
                ' the transaction list.
                Return {GetType(Account), GetType(GeneralLedger), GetType(InvoicesItems)}
            Case ScopeGroup.Basic, ScopeGroup.AllMaintenance, ScopeGroup.Maintenance_tbcMain
                Return MaintenanceTypes
            Case ScopeGroup.Options
                ' With no types, GroupTables returns only the options_ entry for this group.
                Return {}
            Case Else
                ' Maintenance types come first, then client, clinical, activity, appointment and
                ' transaction types. This order is the order in which tables are synchronised, and
                ' Distinct keeps only the first copy of a type listed twice.
                Return MaintenanceTypes.Concat(ClientTypes).Concat(ClinicalTypes).Concat(ActivityTypes).Concat(AppointmentTypes).Concat(TransactionTypes).Distinct.ToArray
        End Select
    End Function

    ''' <summary>
    ''' The tables (and key columns) of a group: those of its persistent classes, and options_
    ''' for the groups that carry the options.
    ''' </summary>
    Friend Function GroupTables(group As ScopeGroup) As List(Of KeyValuePair(Of String, String))
        Dim tables As New List(Of KeyValuePair(Of String, String))
        ' Metadata is built from the types' attributes into a new dictionary on each call.
        Dim dictionary As New DevExpress.Xpo.Metadata.ReflectionDictionary
        For Each t In GroupTypes(group)
            Dim ci = dictionary.GetClassInfo(t)
            ' A class without a key property is left out, because the sync matches rows on both
            ' sides by this key column.
            If ci.KeyProperty IsNot Nothing Then tables.Add(New KeyValuePair(Of String, String)(ci.TableName, ci.KeyProperty.MappingField))
        Next
        Select Case group
            ' Maintenance_tbcMain gets the same types as Basic but not options_, which is always
            ' appended last with OptionKey as its key.
            Case ScopeGroup.Options, ScopeGroup.AllMaintenance, ScopeGroup.Basic, ScopeGroup.All, ScopeGroup.InitialSynch, ScopeGroup.syncAllGrp, ScopeGroup.Normal, ScopeGroup.Data
                tables.Add(New KeyValuePair(Of String, String)("options_", "OptionKey"))
        End Select
        Return tables
    End Function

End Module

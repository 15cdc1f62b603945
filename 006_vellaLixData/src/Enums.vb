Namespace vellaLix.Data
    ''' <summary>
    ''' Permission ids: the ID column of the Permissions table, which RolePermissions rows refer
    ''' to. Screens that test an id by number use the same values.
    ''' </summary>
    Public Enum Permission
        EditItems = 18
        AccessOptions = 1025
        EditInvoices = 2001
        DeleteRefunds = 2003
        CanIssueRefunds = 2010
        ApproveMedicareClaims = 2020
        CoreData = 3001
        DeleteReferrers = 3002
        UpdateMBS = 3021
        DeleteDocuments = 4023
        UserAdmin = 5000
        BulkEditClients = 5001
        PracticeOptions = 5004
        ClientIdentifiers = 5005
        InvoiceOptions = 5008
        CalendarAdmin = 5010
        CanUseMailMerge = 6000
    End Enum

    ''' <summary>
    ''' The permission ids that ClientForm names by their feature.
    ''' </summary>
    Public Enum PermissionName
        ClientDelete = 5001
        ClaimsMedicare = 2020
    End Enum

    Public Enum SecureFeatures
        MBSImport = Permission.UpdateMBS
    End Enum

    Public Enum PermissionSets
        General_Social_Functions = Permission.CanUseMailMerge
    End Enum

    ''' <summary>
    ''' Holder of the permission enums that Options_Users names as Enums.Permission and
    ''' Enums.SecurityPermissions.
    ''' </summary>
    Public Class Enums
        Public Enum Permission
            UserAdmin = Data.Permission.UserAdmin
        End Enum
        Public Enum SecurityPermissions
            ChangeUserSecurity = Data.Permission.UserAdmin
        End Enum
    End Class

    ''' <summary>
    ''' Client entry types (Client.ClientEntryTypeID) as the screens set and filter them: a
    ''' current client, a third party that invoices are billed to, a WorkCover client, a deleted
    ''' (archived) client and a claimant of a patient (ClaimantDetails).
    ''' </summary>
    Public Enum CEntryType
        CurrentClient = 1
        ThirdParty = 2
        WorkCover = 3
        Archived = 5
        Claimant = 7
    End Enum

    ''' <summary>
    ''' Holder of the enums ClientNew imports.
    ''' </summary>
    Public Class clsEnums
        Public Enum ClientEntryType
            CurrentClient = CEntryType.CurrentClient
            ThirdParty = CEntryType.ThirdParty
            WorkCover = CEntryType.WorkCover
            Archived = CEntryType.Archived
            Claimant = CEntryType.Claimant
        End Enum
    End Class

    Public Class Practice
        ''' <summary>
        ''' The kind of practice the program is set up for (MPSettings.PracticeType); the numbers
        ''' are the ones ClientView and BelteZa.ControlBase choose the practice's controls by.
        ''' </summary>
        Public Enum PracticeTypes
            GeneralPractice = 1
            GeneralPlus = 2
            Counselling = 3
            WSAustralia = 5
            MensHealth = 6
            PodiatrySA = 7
            PodiatryOther = 8
            Psychology = 9
            Radiology = 11
            CustomWSAustralia = 12
            CaseLoadAccountingMedical = 13
            CaseLoadAccountingLegal = 14
            Dentists = 15
        End Enum
    End Class

    ''' <summary>
    ''' How an invoice is (to be) paid; the claiming screens choose by it.
    ''' </summary>
    Public Enum PayMethod
        None = 0
        Cash = 1
        Cheque = 2
        EFTPOS = 3
        Medicare = 4
        BulkBill = 5
        BulkBilling = BulkBill
        DVA = 6
        VAA = 7
        VETERANS = VAA
        Credit = 8
    End Enum
End Namespace

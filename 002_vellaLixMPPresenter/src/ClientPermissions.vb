''' <summary>
''' How much of a client's record a role may see or change, section by section (the client screens
''' show, lock or hide each section by these).
''' </summary>
Namespace ClientPermissions

    Public Enum ClientConsultationVisibility
        Unspecified = 0
        ALL = 1
        EDIT = 2
        ADD = 3
        VIEW = 4
        [ReadOnly] = VIEW
        HIDE = 5
        OnlyOwnConsultation = 6
        TeamOnly = 7
        [Shared] = 8
        ApproveConsultationODHealth = 9
        DeclineConsultationODHealth = 10
        DeclineConsultationODResult = 11
    End Enum

    Public Enum ClientDemographicVisibility
        EDIT = 0
        Write = EDIT
        VIEW = 1
        [ReadOnly] = VIEW
    End Enum

    Public Enum ClientDocumentVisibility
        ALL = 0
        ADDEDIT = 1
        NoDeleting = 2
        VIEWADD = 3
        VIEW = 4
        [ReadOnly] = VIEW
        ListOnly = 5
        NoRead = ListOnly
        Restricted = 6
        HIDE = 7
        NoVisibility = HIDE
        None = HIDE
    End Enum

    Public Enum ClientHistoryVisibility
        EDIT = 0
        Editable = EDIT
        Editing = EDIT
        Write = EDIT
        VIEW = 1
        [ReadOnly] = VIEW
        Confidential = 2
        HIDE = 3
    End Enum

End Namespace

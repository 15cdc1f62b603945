''' <summary>
''' How much of a client's record a role may see or change, section by section (the client screens
''' show, lock or hide each section by these).
''' </summary>
Namespace ClientPermissions

    Public Enum ClientConsultationVisibility
        ' 0 hides the section: ClientForm enables a section's printing only when its visibility is not 0.
        HIDE = 0
        Unspecified = 12
        ALL = 1
        EDIT = 2
        ADD = 3
        VIEW = 4
        [ReadOnly] = VIEW
        OnlyOwnConsultation = 6
        TeamOnly = 7
        [Shared] = 8
        ApproveConsultationODHealth = 9
        DeclineConsultationODHealth = 10
        DeclineConsultationODResult = 11
    End Enum

    Public Enum ClientDemographicVisibility
        EDIT = 2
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
        HIDE = 0
        EDIT = 4
        Editable = EDIT
        Editing = EDIT
        Write = EDIT
        VIEW = 1
        [ReadOnly] = VIEW
        Confidential = 2
    End Enum

End Namespace

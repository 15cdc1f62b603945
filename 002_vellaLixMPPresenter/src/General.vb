Namespace General

    ''' <summary>
    ''' Actions a user starts from the main window whose use is controlled (and logged) by
    ''' permission: each value is the permission (Permissions.ID) the action needs.
    ''' </summary>
    Public Class AccessLogs

        Public Enum UserAction
            ExpensesReport = 1015
            NDISCSVReport = 1015
            ReferralAnalysisReport = 1015
            ATAPSReports = 1015
            MYOBExportData = 1025
            MedicareClaimLogReport = 2020
            ViewClientAccessState = 5000
            SetClientAccessPermission = 5000
        End Enum

    End Class

End Namespace

' Medicare claim report view: the presenter reads the filter, user and date range, writes an
' XPView of results, and can open the flyout.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IMedicareClaimReport

    WriteOnly Property ReportData As XPView
    ReadOnly Property FilterValue As Integer
    ReadOnly Property gView As DevExpress.XtraGrid.Views.Grid.GridView
    ReadOnly Property UserID As Integer
    Sub ShowFlyout()
    ReadOnly Property FromDate As Date
    ReadOnly Property ToDate As Date

End Interface

' EFT daily summary view, which is given its data as a write-only DataTable.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IEFTDailySummary

    WriteOnly Property EFTData As DataTable

End Interface

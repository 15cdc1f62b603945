' MBS maintenance view exposing the MBS collection it shows.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IMBS

    Property MBSList() As XPCollection(Of MBS)

End Interface

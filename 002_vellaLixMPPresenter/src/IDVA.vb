' DVA maintenance view holding the DVAAlliedHealthItems collection it shows.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports System.Collections.Generic

Public Interface IDVA

    Property DVAList As XPCollection(Of DVAAlliedHealthItems)

End Interface

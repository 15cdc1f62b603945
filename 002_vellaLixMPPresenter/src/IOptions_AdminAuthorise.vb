Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The dialog in which an administrator authorises an action with their own password.
''' </summary>
Public Interface IOptions_AdminAuthorise

    WriteOnly Property UserList() As XPCollection(Of Users)

End Interface

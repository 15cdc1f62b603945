' Phone call view: a write-only visible-client list and the PhoneCall it holds.
Imports vellaLix.Data

Public Interface IClientPhoneCall
    WriteOnly Property ClientList() As ICollection(Of UserVisibleClientList)
    Property PhoneCall() As PhoneCall
End Interface

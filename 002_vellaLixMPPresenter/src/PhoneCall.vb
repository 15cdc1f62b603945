''' <summary>
''' One phone call (or other message) with a client, as the phone call window times and notes it.
''' PhoneCallGUID is the Contacts row it is kept in; empty until it is first saved.
''' </summary>
Public Class PhoneCall

    Public Property PhoneCallGUID As Guid
    Public Property ClientGUID As Guid
    Public Property ClientName As String = ""
    Public Property CallNotes As String = ""
    ''' <summary>
    ''' Length of the call in seconds.
    ''' </summary>
    Public Property TimeElapsed As Long

End Class

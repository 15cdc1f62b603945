''' <summary>
''' The window that hears from the Google calendar sync (MainForm).
''' </summary>
Public Interface IGCal
    Sub UpdateUI(message As String)
    Sub SendPopup(FromUserID As Integer, ToUserID As Integer, NoteText As String)
    Sub SyncAll()
End Interface

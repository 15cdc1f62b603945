''' <summary>
''' A report screen: the user it runs for, and its flyout of report options.
''' </summary>
Public Interface IReport

    ReadOnly Property UserID() As Integer
    Sub InitialiseFlyout()
    Sub ShowFlyout()

End Interface

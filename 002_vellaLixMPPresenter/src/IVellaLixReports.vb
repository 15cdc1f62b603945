''' <summary>
''' A report screen with a flyout of report options.
''' </summary>
Public Interface IVellaLixReports

    Sub InitialiseFlyout()

End Interface

''' <summary>
''' A view with a flyout of options that its presenter fills.
''' </summary>
Public Interface IPresenterView

    Sub InitialiseFlyout()
    Sub ShowFlyout()

End Interface

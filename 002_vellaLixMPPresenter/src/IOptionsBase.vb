''' <summary>
''' A page of the Options window: OptionsView loads each page's settings when the page is first
''' shown and applies every loaded page when the window is confirmed.
''' </summary>
Public Interface IOptionsBase

    Sub LoadSettings()
    Sub SaveSettings()
    Function ApplyChanges() As Boolean

End Interface

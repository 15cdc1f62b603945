''' <summary>
''' The Documents options page; its LoadSettings and SaveSettings are those of every options page.
''' </summary>
Public Interface IOptions_Documents
    Inherits IOptionsBase

End Interface

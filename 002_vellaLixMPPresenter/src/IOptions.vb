''' <summary>
''' The Options window (OptionsView) as OptionsPresenter sees it.
''' </summary>
Public Interface IOptions

    ReadOnly Property ShowUserAdmin() As Boolean

End Interface

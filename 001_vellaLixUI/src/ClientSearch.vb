Namespace vellaLix.UI
''' <summary>
''' The client search window: hosts ClientSearchControlNew, which searches and opens the client.
''' </summary>
Public Class ClientSearch

    ''' <summary>
    ''' The search option the hosted control last used; kept as the user's preference on close.
    ''' </summary>
    Public Property ClientSearchOption As MPPresenter.ClientSearchPresenterNew.SearchByOption

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = My.Resources.bpa
    End Sub

    Private Sub ClientSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub ClientSearch_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The next search opens with the option used in this one.
        If My.MyApplication.MPS.ClientSearchPreference <> CInt(ClientSearchOption) Then
            My.MyApplication.MPS.ClientSearchPreference = CInt(ClientSearchOption)
            My.MyApplication.MPS.SaveSettings()
        End If
    End Sub

End Class
End Namespace

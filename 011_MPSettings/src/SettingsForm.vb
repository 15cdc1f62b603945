Imports CalteBex

''' <summary>
''' The settings program (MPSettings.exe, started by Ctrl+S on the main window and from
''' Options > System): it shows the registry values CalteBex.Config reads for the database
''' servers and the document and user-file folders, and writes back what is changed, through
''' Config.SetRegistryValue, under the same registry bases as the program (/r name as there).
''' With /newdatabase it makes the local database instead (NewDatabase).
''' </summary>
Public Class SettingsForm
    Inherits Form

    Private Shared ReadOnly SettingNames As String() = {
        "localsqlserver", "localdbname", "networksqlserver", "networkdbname", "Is_Network_Version",
        "LocalDocumentStorage", "NetworkDocumentStorage", "UserFilesLocation"}

    Private ReadOnly _editors As New Dictionary(Of String, TextBox)

    <STAThread>
    Public Shared Sub Main(args As String())
        Dim i = Array.FindIndex(args, Function(a) a.ToLower = "/r")
        If i >= 0 AndAlso i + 1 < args.Length Then Config.RegistryBase(args(i + 1))
        Dim n = Array.FindIndex(args, Function(a) a.ToLower = "/newdatabase")
        If n >= 0 AndAlso n + 4 < args.Length Then
            Environment.ExitCode = NewDatabase.Make(args(n + 1), args(n + 2), args(n + 3), args(n + 4))
            Return
        End If
        Application.EnableVisualStyles()
        Application.Run(New SettingsForm)
    End Sub

    Public Sub New()
        Text = "Settings"
        Dim table As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .AutoSize = True, .Padding = New Padding(8)}
        table.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        table.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        For Each setting In SettingNames
            Dim editor As New TextBox With {.Text = Config.GetRegistryValue(setting), .Dock = DockStyle.Fill}
            _editors(setting) = editor
            table.Controls.Add(New Label With {.Text = setting, .AutoSize = True, .Anchor = AnchorStyles.Left})
            table.Controls.Add(editor)
        Next
        Dim save As New Button With {.Text = "Save", .DialogResult = DialogResult.OK}
        Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        AddHandler save.Click, Sub() SaveSettings()
        table.Controls.Add(save)
        table.Controls.Add(cancel)
        Controls.Add(table)
        AcceptButton = save
        CancelButton = cancel
        ClientSize = New Size(520, 60 + 28 * SettingNames.Length)
    End Sub

    ''' <summary>Writes each value that differs from what the program reads now.</summary>
    Public Sub SaveSettings()
        For Each pair In _editors
            If pair.Value.Text <> Config.GetRegistryValue(pair.Key) Then Config.SetRegistryValue(pair.Key, pair.Value.Text)
        Next
        Close()
    End Sub

End Class

' Checks two parts of Config. Encrypt with the flag True gives text unlike the password, and
' Decrypt with the same flag turns it back. RegistryBase answers whether a key of that name exists
' under the local machine's SOFTWARE, and points RegistryBase_User at the matching current-user
' path.
Imports CalteBex

' Login passwords and database credentials are stored through CalteBex.Config.
Public Class ConfigTests

    <Fact>
    Public Sub PasswordSurvivesEncryptDecryptAsLoginStoresIt()
        Dim stored = Config.Encrypt("s3cret Pa55", True)
        Assert.NotEqual("s3cret Pa55", stored)
        Assert.Equal("s3cret Pa55", Config.Decrypt(stored, True))
    End Sub

    <Fact>
    Public Sub RegistryBaseTellsWhetherTheMachineKeyExists()
        ' RegistryBase rewrites these shared settings, so they are saved here and put back in
        ' Finally for later tests.
        Dim app = Config.RegistryBase_App, usr = Config.RegistryBase_User
        Try
            ' The key is made first so that the lookup has something to find, and Close releases
            ' the handle that CreateSubKey opens.
            Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\vellaLixRegBaseTest").Close()
            Assert.True(Config.RegistryBase("vellaLixRegBaseTest"))
            Assert.Equal("HKEY_CURRENT_USER\Software\vellaLixRegBaseTest", Config.RegistryBase_User)
            Assert.False(Config.RegistryBase("vellaLixNoSuchBase"))
        Finally
            Config.RegistryBase_App = app
            Config.RegistryBase_User = usr
        End Try
    End Sub

End Class

' Holds the application's central settings and database access. Values are read from the Windows
' registry (a per-user hive checked before the machine-wide hive), from the application's
' userSettings configuration section, and from the options_ table of the local SQL Server
' database. Credentials held in the registry are Base64 strings produced by Encrypt; the
' connection-string builders decrypt them and fall back to built-in defaults when they are missing
' or unreadable. Command factories return SqlCommand objects whose connections are not yet open,
' so each caller opens and closes them itself. Other members rebuild the local database, clear its
' sync tracking tables, issue next invoice, payment, refund and client numbers, and describe the
' sync include flags.
Imports System.Security.Cryptography
Imports System.IO
Imports System.Text
Imports System.Configuration
Imports System.Xml
Imports System.Data.SqlClient
Imports DevExpress.Xpo

Public Class Config

    ''' <summary>
    ''' Stored in the reordered form that OS produces. Encrypt, Decrypt and getK(10) all pass it
    ''' through US before use, so a replacement value must be stored as OS of the real key text.
    ''' </summary>
    Private Shared ReadOnly mEncryptionKey As String = "ENCRYPTION_KEY_PLACEHOLDER"
    ''' <summary>
    ''' These nine fields and the one below are returned unchanged by getK(1) to getK(9), and
    ''' nothing else in the class reads them.
    ''' </summary>
    Private Shared ReadOnly mKey8 As String = "KEY8_PLACEHOLDER"
    Private Shared ReadOnly mKey6 As String = "KEY6_PLACEHOLDER"
    Private Shared ReadOnly mKey1 As String = "10.1.1.77,2433"
    Private Shared ReadOnly mKey7 As String = "*CPG*"
    Private Shared ReadOnly mKey9 As String = "KEY9_PLACEHOLDER"
    Private Shared ReadOnly mKey2 As String = "*CPG*Managements/RF*"
    Private Shared ReadOnly mKey3 As String = "*Withdrawal*"
    Private Shared ReadOnly mKey4 As String = "KEY4_PLACEHOLDER"
    Private Shared ReadOnly mKey5 As String = "###Include Fields for Google Sync###"
    Public Shared ReadOnly EFTPOS_IDENTIFIER_GUID As String = "00000000-0000-0000-0000-000000000000"
    ''' <summary>
    ''' Both registry base fields start empty, and the RegistryBase_User and RegistryBase_App
    ''' getters treat empty like unset, so the first read loads them lazily.
    ''' </summary>
    Private Shared mRegistryBaseUser As String = String.Empty
    Private Shared mRegistryBaseApp As String
    ''' <summary>
    ''' Cache written by GetUserID each time it runs.
    ''' </summary>
    Private Shared mUserID As Integer
    ''' <summary>
    ''' Holds the last value read by GetInvoiceNumberingPerLocation. It is kept when the stored
    ''' option is neither yes nor no.
    ''' </summary>
    Private Shared mInvoiceNumberingPerLocation As Boolean

    ''' <summary>
    ''' Encrypts UTF-8 text with TripleDES in ECB mode with PKCS7 padding and returns Base64.
    ''' Decrypt reverses it only when called with the same useHashing value. Without hashing, the
    ''' raw UTF-8 bytes of the key text are used and must be 16 or 24 bytes long, or setting
    ''' tdes.Key throws.
    ''' </summary>
    Public Shared Function Encrypt(toEncrypt As String, useHashing As Boolean) As String
        Dim keyArray() As Byte
        ' US restores the key text from the reordered form it is stored in.
        Dim sKey As String = US(mEncryptionKey)
        Dim toEncryptArray() As Byte = UTF8Encoding.UTF8.GetBytes(toEncrypt)

        If useHashing Then
            Dim hashmd5 As New MD5CryptoServiceProvider
            ' MD5 always yields 16 bytes, which TripleDES accepts as a two-part key.
            keyArray = hashmd5.ComputeHash(UTF8Encoding.UTF8.GetBytes(sKey))
            hashmd5.Clear()
        Else
            keyArray = UTF8Encoding.UTF8.GetBytes(sKey)
        End If
        Using tdes As New Security.Cryptography.TripleDESCryptoServiceProvider
            tdes.Key = keyArray
            tdes.Mode = CipherMode.ECB
            tdes.Padding = PaddingMode.PKCS7
            Dim cTransform As ICryptoTransform = tdes.CreateEncryptor
            ' The whole input is handled in one TransformFinalBlock call. PKCS7 always adds 1 to 8
            ' bytes, so a 5-byte input becomes 8 bytes of cipher (12 Base64 characters) and an
            ' 8-byte input becomes 16 bytes (24 characters).
            Dim resultArray() As Byte = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)
            tdes.Clear()
            Return Convert.ToBase64String(resultArray, 0, resultArray.Length)
        End Using

    End Function

    ''' <summary>
    ''' Inverse of Encrypt. Input that is not Base64 throws FormatException, and a wrong key or
    ''' damaged cipher text normally throws CryptographicException at the padding check. The
    ''' registry credential getters catch these and use their defaults, but getMessageMediaPassword
    ''' and getArgusDBPassword let them reach the caller.
    ''' </summary>
    Public Shared Function Decrypt(cipherString As String, useHashing As Boolean) As String
        Dim keyArray() As Byte
        Dim sKey As String = US(mEncryptionKey)
        Dim toEncryptArray() As Byte = Convert.FromBase64String(cipherString)

        If useHashing Then
            Dim hashmd5 As New MD5CryptoServiceProvider
            keyArray = hashmd5.ComputeHash(UTF8Encoding.UTF8.GetBytes(sKey))
            hashmd5.Clear()
        Else
            keyArray = UTF8Encoding.UTF8.GetBytes(sKey)
        End If

        Using tdes As New TripleDESCryptoServiceProvider
            tdes.Key = keyArray
            tdes.Mode = CipherMode.ECB
            tdes.Padding = PaddingMode.PKCS7
            Dim cTransform As ICryptoTransform = tdes.CreateDecryptor
            Dim resultArray() As Byte = cTransform.TransformFinalBlock(toEncryptArray, 0, toEncryptArray.Length)
            tdes.Clear()
            ' The bytes are read back as UTF-8, matching how Encrypt produced them.
            Return UTF8Encoding.UTF8.GetString(resultArray)
        End Using
    End Function

    Public Shared Function getGoogleClientID() As String
        Return "GOOGLE_CLIENT_ID_PLACEHOLDER"
    End Function

    Public Shared Function getGoogleClientSecret() As String
        Return "GOOGLE_CLIENT_SECRET_PLACEHOLDER"
    End Function

    Public Shared Function getGoogleRedirectURI() As String
        Return "evalue:JWBVN6N9ddAcsxQGQ034jejXzhdtC8ao"
    End Function

    ''' <summary>
    ''' Reorders a string. It first takes the last character and every second character before it,
    ''' walking backwards, then the remaining characters, also walking backwards. For "abcde" it
    ''' takes positions 5, 3, 1, then 4, 2, giving "ecadb"; for "abcd" it gives "dbca". US undoes
    ''' this. Mid is 1-based, so an empty input returns an empty string.
    ''' </summary>
    Public Shared Function OS(sInput As String) As String

        Dim sOutput As String = ""
        Dim nLen As Integer = sInput.Length
        Dim nIdx As Integer = nLen

        Do While nIdx >= 1
            sOutput = sOutput & Mid(sInput, nIdx, 1)
            nIdx = nIdx - 2
        Loop

        ' The second pass starts one position before the end and picks up the characters the first
        ' pass skipped.
        nIdx = nLen - 1

        Do While nIdx >= 1
            sOutput = sOutput & Mid(sInput, nIdx, 1)
            nIdx = nIdx - 2
        Loop

        Return sOutput

    End Function

    ''' <summary>
    ''' Inverse of OS. It walks the first half of the string backwards from its middle position. For
    ''' each position it also takes the partner character half the length further on: before it for
    ''' even lengths, after it for odd lengths. For "ecadb" (length 5, nHig2 = 2) it starts at 3 and
    ''' emits a,b then c,d then e, giving "abcde"; for "dbca" it emits a,b then c,d.
    ''' </summary>
    Public Shared Function US(sInput As String) As String

        Dim sOutput As String = ""
        Dim nIdx As Integer = sInput.Length
        ' nHig1 is 1 for odd lengths and 0 for even ones. nHig2 is half the length rounded down,
        ' which is the distance from each position to its partner character.
        Dim nHig1 As Integer = nIdx Mod 2
        Dim nHig2 As Integer = nIdx \ 2

        nIdx = nHig2 + nHig1

        Do While nIdx >= 1
            If nHig1 = 0 Then
                sOutput = sOutput & Mid(sInput, nIdx + nHig2, 1)
            End If
            sOutput = sOutput & Mid(sInput, nIdx, 1)
            ' For odd lengths the first position has no partner: its partner slot would be the
            ' middle character, which was already emitted on the first pass of the loop.
            If nHig1 = 1 And Not nIdx = 1 Then
                sOutput = sOutput & Mid(sInput, nIdx + nHig2, 1)
            End If
            nIdx = nIdx - 1
        Loop

        Return sOutput

    End Function

    ''' <summary>
    ''' Points both registry base paths at SOFTWARE\&lt;BaseValue&gt; in the machine and user hives,
    ''' then reports whether the machine key exists. The paths are set even when the key is missing,
    ''' so later registry reads use them either way. Any exception returns False.
    ''' </summary>
    Public Shared Function RegistryBase(BaseValue As String) As Boolean
        Try

            RegistryBase_App = String.Format("HKEY_LOCAL_MACHINE\SOFTWARE\{0}", BaseValue)
            RegistryBase_User = String.Format("HKEY_CURRENT_USER\Software\{0}", BaseValue)

            Dim regKey As Microsoft.Win32.RegistryKey
            ' OpenSubKey returns Nothing rather than throwing when the key is absent.
            regKey = My.Computer.Registry.LocalMachine.OpenSubKey(String.Format("SOFTWARE\{0}", BaseValue))
            RegistryBase = regKey IsNot Nothing
        Catch ex As Exception
            RegistryBase = False
        End Try
    End Function

    ''' <summary>
    ''' XPO connection string built from the local server, login, password and database name, each
    ''' with its own registry fallback.
    ''' </summary>
    Public Shared Function GetXPOConn() As String
        Return DevExpress.Xpo.DB.MSSqlConnectionProvider.GetConnectionString(getLocalSQLServer, getLocalDBUsername, getLocalDBPassword, getLocalDBName)
    End Function

    ''' <summary>
    ''' Network database connection string with an explicit Connect Timeout in seconds.
    ''' canConnectToNetworkDatabase uses it to bound how long a probe waits.
    ''' </summary>
    Private Shared Function GetXpoConnStringRemote(ConnectionTimeout As Integer) As String
        Return String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3};Connect Timeout={4}", getNetworkSQLServer, getNetworkDBName, getNetworkDBUsername, GetNetworkSQLServerPassword, ConnectionTimeout)
    End Function

    Private Shared Function GetXpoConnStringLocal() As String
        Return GetSqlConnStringLocal()
    End Function

    Private Shared Function GetXpoConnStringReportingDB() As String
        Return GetSqlConnStringReportingDB()
    End Function

    ''' <summary>
    ''' Returns a command whose connection targets the master database of the local server with
    ''' fixed administrator credentials. The connection is not open; the caller opens, closes and
    ''' disposes it.
    ''' </summary>
    Public Shared Function getAdminCommandForLocalSQLServer() As SqlCommand
        Dim aCommand = New SqlCommand
        Dim aConn = New SqlConnection
        aConn.ConnectionString = GetXpoConnStringForLocalSQLServerAdmin()
        aCommand.Connection = aConn
        Return aCommand
    End Function

    ''' <summary>
    ''' Reads the encrypted network password from the registry and decrypts it. An unset value, or
    ''' any failure in reading or decrypting it, yields the built-in default instead of an error.
    ''' </summary>
    Private Shared Function GetNetworkSQLServerPassword() As String

        Try

            GetNetworkSQLServerPassword = GetRegistryValue("AnaeslNDBPassword")

            If String.IsNullOrEmpty(GetNetworkSQLServerPassword) Then
                GetNetworkSQLServerPassword = "DB_PASSWORD_PLACEHOLDER"
            Else
                GetNetworkSQLServerPassword = Decrypt(GetNetworkSQLServerPassword, True)
            End If
        Catch ex As Exception
            GetNetworkSQLServerPassword = "DB_PASSWORD_PLACEHOLDER"
        End Try

    End Function

    ' The SMS gateway account's password comes with the licence configuration: an encrypted registry value.
    Public Shared Function getMessageMediaPassword() As String
        Dim stored As String = GetRegistryValue("MessageMediaPassword")
        ' Unlike the database credentials, this has no built-in fallback. An unset value gives an
        ' empty string, and a value that fails to decrypt throws to the caller.
        If String.IsNullOrEmpty(stored) Then Return String.Empty
        Return Decrypt(stored, True)
    End Function

    ''' <summary>
    ''' Same pattern as GetNetworkSQLServerPassword, applied to the local database login.
    ''' </summary>
    Public Shared Function getLocalDBPassword() As String
        Try
            getLocalDBPassword = GetRegistryValue("AnaeslLDBPassword")

            If String.IsNullOrEmpty(getLocalDBPassword) Then
                getLocalDBPassword = "DB_PASSWORD_PLACEHOLDER"
            Else
                getLocalDBPassword = Decrypt(getLocalDBPassword, True)
            End If
        Catch ex As Exception
            getLocalDBPassword = "DB_PASSWORD_PLACEHOLDER"
        End Try
    End Function

    ''' <summary>
    ''' The network login name is stored encrypted, unlike the local one read by getLocalDBUsername.
    ''' </summary>
    Public Shared Function getNetworkDBUsername() As String
        Try
            getNetworkDBUsername = GetRegistryValue("AnaeslNDBUsername")

            If String.IsNullOrEmpty(getNetworkDBUsername) Then
                getNetworkDBUsername = "DB_USERNAME_PLACEHOLDER"
            Else
                getNetworkDBUsername = Decrypt(getNetworkDBUsername, True)
            End If

        Catch ex As Exception
            getNetworkDBUsername = "DB_USERNAME_PLACEHOLDER"
        End Try

    End Function

    ''' <summary>
    ''' Base path of the per-user registry hive. It is loaded lazily from the RegistryBase_User user
    ''' setting, then from a built-in path. Setting it to an empty value makes the next read load it
    ''' again. RegistryBase overwrites it.
    ''' </summary>
    Public Shared Property RegistryBase_User() As String
        Get
            If String.IsNullOrEmpty(mRegistryBaseUser) Then
                mRegistryBaseUser = getUserConfigElementValue("RegistryBase_User")
                If String.IsNullOrEmpty(mRegistryBaseUser) Then
                    mRegistryBaseUser = "HKEY_CURRENT_USER\Software\Anaesl"
                End If
            End If

            Return mRegistryBaseUser
        End Get
        Set(value As String)
            mRegistryBaseUser = value
        End Set
    End Property

    ''' <summary>
    ''' Machine-wide counterpart of RegistryBase_User, with the same lazy loading and fallback.
    ''' </summary>
    Public Shared Property RegistryBase_App() As String
        Get
            If String.IsNullOrEmpty(mRegistryBaseApp) Then
                mRegistryBaseApp = getUserConfigElementValue("RegistryBase_App")
                If String.IsNullOrEmpty(mRegistryBaseApp) Then
                    mRegistryBaseApp = "HKEY_LOCAL_MACHINE\SOFTWARE\Anaesl"
                End If
            End If
            Return mRegistryBaseApp
        End Get
        Set(value As String)
            mRegistryBaseApp = value
        End Set
    End Property

    ''' <summary>
    ''' Reads a raw value from the userSettings section of the application configuration without
    ''' going through My.Settings. For an absent element Get returns Nothing, so the .Value access
    ''' throws inside the Try and the method returns an empty string, as it does for any other
    ''' failure in reading the element.
    ''' </summary>
    Public Shared Function getUserConfigElementValue(ElementToGet As String) As String
        Dim SettingsSection As ClientSettingsSection 'The main contianer that holds all the settings
        Dim SettingsListing As SettingElementCollection 'Lists then name and value of each setting in the section above
        Dim SettingsResult As XmlNode 'The Value of the option specified in string format

        SettingsSection = CType(System.Configuration.ConfigurationManager.GetSection("userSettings/CalteBex.My.MySettings"), ClientSettingsSection)
        SettingsListing = SettingsSection.Settings
        Try
            SettingsResult = SettingsListing.Get(ElementToGet).Value.ValueXml
            Return SettingsResult.InnerText 'Returns the Value of the option specified, ie True, False, A String, or A Number= being the max number of items in the listing
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' CBool is applied to the stored text. "True", "False" or a number work, while an unset value
    ''' is an empty string, on which CBool throws InvalidCastException.
    ''' </summary>
    Public Shared ReadOnly Property ComputerSyncs() As Boolean
        Get
            Return CBool(GetRegistryValue("computersyncs"))
        End Get
    End Property

    Public Shared ReadOnly Property SyncTransport() As String
        Get
            Return GetRegistryValue("syncTransport")
        End Get
    End Property

    ''' <summary>
    ''' Returns the raw registry value; unlike getDocumentStorageLocal, it does not append the
    ''' Documents folder.
    ''' </summary>
    Public Shared ReadOnly Property LocalDocumentFolder() As String
        Get
            Return GetRegistryValue("LocalDocumentStorage")
        End Get
    End Property

    Public Shared ReadOnly Property RemoteDocumentPath() As String
        Get
            Return GetRegistryValue("NetworkDocumentStorage")
        End Get
    End Property

    Public Shared ReadOnly Property UserFiles() As String
        Get
            Return GetRegistryValue("UserFilesLocation")
        End Get
    End Property

    ''' <summary>
    ''' Reads a value from the per-user hive first and falls back to the machine-wide hive, so a
    ''' user value overrides the machine one. It always returns a string, which is empty when the
    ''' value is missing from both.
    ''' </summary>
    Public Shared Function GetRegistryValue(keyToRetrieve As String) As String

        Return GetRegistryValue(RegistryBase_User, RegistryBase_App, keyToRetrieve)

    End Function

    Public Shared Function GetRegistryValue(keyToRetrieve As String, defaultValue As String) As String

        ' An empty string counts as missing, so a value explicitly stored as "" also returns
        ' defaultValue.
        Dim returnstring As String = GetRegistryValue(RegistryBase_User, RegistryBase_App, keyToRetrieve)

        If returnstring = "" Then

            Return defaultValue

        Else

            Return returnstring

        End If

    End Function

    ''' <summary>
    ''' Registry.GetValue returns the supplied default "" when the value name is absent, but Nothing
    ''' when the key itself is absent. In that case ToString throws, the empty Catch absorbs it, and
    ''' returnValue stays empty.
    ''' </summary>
    Public Shared Function GetRegistryValue(registryUserSettings As String, registryBase As String, keyToRetrieve As String) As String

        Dim returnValue As String = String.Empty

        Try
            returnValue = My.Computer.Registry.GetValue(registryUserSettings, keyToRetrieve, "").ToString()
        Catch ex As Exception
        End Try

        If returnValue.Equals(String.Empty) Then
            Try
                returnValue = My.Computer.Registry.GetValue(registryBase, keyToRetrieve, "").ToString()
            Catch ex As Exception
            End Try
        End If

        Return returnValue

    End Function

    ''' <summary>
    ''' Writes through the same user and machine base paths that GetRegistryValue reads.
    ''' </summary>
    Public Shared Sub SetRegistryValue(keyToSet As String, ValueToSet As String)

        SetRegistryValue(RegistryBase_User, RegistryBase_App, keyToSet, ValueToSet)

    End Sub

    ''' <summary>
    ''' Keeps the machine hive as the shared default and the user hive as an override. The machine
    ''' value is written only when it is missing or empty. Then, if the machine value differs from
    ''' the wanted one, the value goes into the user hive; otherwise the user copy is deleted so
    ''' reads fall through to the machine value. Example: the machine holds "yes"; setting "no"
    ''' writes "no" for the user, and setting "yes" later deletes the user entry.
    ''' </summary>
    Public Shared Sub SetRegistryValue(registryUserSettings As String, registryBase As String, keyToSet As String, valueToSet As String)

        If My.Computer.Registry.GetValue(registryBase, keyToSet, "").Equals("") Then
            Try
                ' Writing under HKEY_LOCAL_MACHINE can fail without elevated rights. The failure
                ' is ignored, and the next check then sends the value to the user hive.
                My.Computer.Registry.SetValue(registryBase, keyToSet, valueToSet)
            Catch ex As Exception
            End Try
        End If

        If My.Computer.Registry.GetValue(registryBase, keyToSet, "").Equals(valueToSet) = False Then
            Try
                My.Computer.Registry.SetValue(registryUserSettings, keyToSet, valueToSet)
            Catch ex As Exception
            End Try
        Else
            Dim hkrkey As Microsoft.Win32.RegistryKey = Nothing
            Try
                ' Mid from position 19 drops the 18-character "HKEY_CURRENT_USER\" prefix, turning
                ' "HKEY_CURRENT_USER\Software\Anaesl" into "Software\Anaesl" for OpenSubKey. The
                ' key is opened writable so DeleteValue is allowed.
                Dim userSubKey As String = Mid(registryUserSettings, 19)
                hkrkey = My.Computer.Registry.CurrentUser.OpenSubKey(userSubKey, True)
                ' DeleteValue raises ArgumentException when the user has no such value; that case
                ' is ignored.
                hkrkey.DeleteValue(keyToSet)
            Catch ex As ArgumentException

            Finally

                ' The key handle is closed whether or not the delete succeeded.
                If IsNothing(hkrkey) = False Then

                    hkrkey.Close()

                End If

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Read from the options_ table, not the registry. An empty or missing option means disabled.
    ''' Any other text goes through CBool, so "1" or "True" enable it and non-Boolean text throws.
    ''' </summary>
    Public Shared Function TyroEftposEnabled() As Boolean
        Dim tyroEnabledInt As String = getDBOptionValue("ENABLE_TYRO_EFTPOS", "")
        If (tyroEnabledInt.Equals(String.Empty)) Then
            Return False 'this must be set
        End If
        Return (CBool(tyroEnabledInt))
    End Function

    Public Shared Function TyroInstallLocation() As String
        ' Machine-wide install folder of the EFTPOS client. A missing key makes GetValue return
        ' Nothing, and CStr keeps it Nothing.
        Return CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Tyro\Tyro Eftpos", "InstallDir", ""))
    End Function

    ''' <summary>
    ''' True only when the option is enabled, the install folder is recorded and the client
    ''' executable exists in its bin subfolder.
    ''' </summary>
    Public Shared Function TyroEftposAvailable() As Boolean
        Dim tyroLoc As String
        If (TyroEftposEnabled() = False) Then
            Return False
        End If
        tyroLoc = TyroInstallLocation()
        ' VB string comparison treats Nothing as "", so a missing install folder also takes the
        ' False path.
        If (CStr(tyroLoc) <> "") Then
            ' With a folder of C:\Client this checks for C:\Client\bin\T8CommandPromptClient.exe.
            Dim exeLoc As String = Path.Combine(Path.Combine(tyroLoc, "bin"), "T8CommandPromptClient.exe")
            Return My.Computer.FileSystem.FileExists(exeLoc)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Server name for the network database. An unset value falls back to localhost, as the local
    ''' server does below; both database names fall back to their own default.
    ''' </summary>
    Public Shared Function getNetworkSQLServer() As String

        Dim strReturn As String

        strReturn = GetRegistryValue("networksqlserver")

        If String.IsNullOrEmpty(strReturn) Then
            strReturn = "localhost"
        End If

        Return strReturn

    End Function

    Public Shared Function getLocalSQLServer() As String

        getLocalSQLServer = GetRegistryValue("localsqlserver")

        If String.IsNullOrEmpty(getLocalSQLServer) Then
            getLocalSQLServer = "localhost"
        End If
    End Function

    Public Shared Function getNetworkDBName() As String

        getNetworkDBName = GetRegistryValue("networkdbname")

        If String.IsNullOrEmpty(getNetworkDBName) Then
            getNetworkDBName = "anaesl"
        End If

    End Function

    Public Shared Function getLocalDBName() As String
        getLocalDBName = GetRegistryValue("localdbname")

        If String.IsNullOrEmpty(getLocalDBName) Then
            getLocalDBName = "anaesl"
        End If
    End Function

    ''' <summary>
    ''' The local login name is read as plain text with no decryption. It falls back to the built-in
    ''' default when unset or unreadable.
    ''' </summary>
    Public Shared Function getLocalDBUsername() As String
        Try
            getLocalDBUsername = GetRegistryValue("AnaeslLDBUsername")
            If String.IsNullOrEmpty(getLocalDBUsername) Then
                getLocalDBUsername = "DB_USERNAME_PLACEHOLDER"
            End If
        Catch ex As Exception
            getLocalDBUsername = "DB_USERNAME_PLACEHOLDER"
        End Try

    End Function

    ''' <summary>
    ''' Standard SqlClient connection string for the local database. Every call re-reads and
    ''' re-decrypts the registry values, so changes there take effect on the next command created.
    ''' </summary>
    Private Shared Function GetSqlConnStringLocal() As String
        Return String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3}", getLocalSQLServer, getLocalDBName, getLocalDBUsername, getLocalDBPassword)
    End Function

    ''' <summary>
    ''' Same server and database as the local string, but with fixed reporting credentials instead
    ''' of the registry login.
    ''' </summary>
    Private Shared Function GetSqlConnStringReportingDB() As String
        Return String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3}", getLocalSQLServer, getLocalDBName, "REPORT_DB_USER", "REPORT_DB_PASSWORD_PLACEHOLDER")
    End Function

    ''' <summary>
    ''' Network connection string with no timeout set, so SqlClient's default connect timeout of 15
    ''' seconds applies.
    ''' </summary>
    Private Shared Function GetXpoConnStringRemote() As String
        Return String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3}", getNetworkSQLServer, getNetworkDBName, getNetworkDBUsername, GetNetworkSQLServerPassword)
    End Function

    ''' <summary>
    ''' Admin connection to master: the local server if one is set, otherwise the network server. If
    ''' neither is set, Data Source is left empty.
    ''' </summary>
    Private Shared Function GetXpoConnStringForLocalSQLServerAdmin() As String
        Dim strServer As String
        strServer = GetRegistryValue("localsqlserver")
        If String.IsNullOrEmpty(strServer) Then
            strServer = GetRegistryValue("networksqlserver")
        End If
        Return String.Format("Data Source={0};Initial Catalog=master;User ID={1};Password={2}", strServer, "ADMIN_DB_USER", "DB_PASSWORD_PLACEHOLDER")
    End Function

    ''' <summary>
    ''' Returns an unopened command for backup and restore work. Despite the name, its connection
    ''' targets master on the local server (falling back to localhost), not the network server.
    ''' </summary>
    Public Shared Function getNetworkDBCommandForRestore() As SqlCommand
        Dim aCommand = New SqlCommand
        Dim aConn = New SqlConnection
        aConn.ConnectionString = GetXpoConnStringRemoteForBackupAndRestore()
        aCommand.Connection = aConn
        Return aCommand
    End Function

    Private Shared Function GetXpoConnStringRemoteForBackupAndRestore() As String
        Dim strServer As String
        strServer = GetRegistryValue("localsqlserver")
        If String.IsNullOrEmpty(strServer) Then
            strServer = "localhost"
        End If
        Return String.Format("Data Source={0};Initial Catalog=master;User ID={1};Password={2}", strServer, "ADMIN_DB_USER", "DB_PASSWORD_PLACEHOLDER")
    End Function

    ''' <summary>
    ''' SMS credit rate, which is 2.3 unless the registry holds another value. CDbl parses with the
    ''' current culture, so the stored decimal separator must match the machine's culture, and
    ''' non-numeric text throws.
    ''' </summary>
    Public Shared Function GetSMSCreditRate() As Double

        Dim customCreditRate As String = GetRegistryValue("SMSCreditRate")
        If String.IsNullOrEmpty(customCreditRate) Then
            Return 2.3
        Else
            Return CDbl(customCreditRate)
        End If
    End Function

    ''' <summary>
    ''' Maps the CountryCode option to an upper-case code. Only the exact lower-case values "au" and
    ''' "nz" are matched, so "NZ" in the table falls through to "AU". A missing option or a database
    ''' error also gives "AU", through the "au" default.
    ''' </summary>
    Public Shared Function GetCountry() As String
        Dim countryName As String = getDBOptionValue("CountryCode", "au")
        If String.IsNullOrEmpty(countryName) Then
            GetCountry = "AU"
        ElseIf countryName = "au" Then
            GetCountry = "AU"
        ElseIf countryName = "nz" Then
            GetCountry = "NZ"
        Else
            GetCountry = "AU"
        End If
    End Function

    ''' <summary>
    ''' True only when the registry value is "yes" in any letter case. An unset value is empty and
    ''' gives False.
    ''' </summary>
    Public Shared Function IncludeInactiveClientsInClientList() As Boolean
        Const CFG_INCLUDE_INACTIVE_CLIENT_IN_CLIENT_LIST As String = "ciiicilocl"
        Return (GetRegistryValue(CFG_INCLUDE_INACTIVE_CLIENT_IN_CLIENT_LIST).ToLower() = "yes")
    End Function

    ''' <summary>
    ''' Probes the network database by running a small query with the given connect timeout. Any
    ''' failure, whether in the connection, the login or a missing Clients_ table, returns False.
    ''' The Finally closes the connection even after Return True.
    ''' </summary>
    Public Shared Function canConnectToNetworkDatabase(Optional ConnectTimeout As Integer = 30) As Boolean
        Using aCommand As SqlCommand = getNetworkDBCommand(ConnectTimeout)
            aCommand.CommandText = "select RecID from Clients_"
            Try
                aCommand.Connection.Open()
                aCommand.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Return False
            Finally
                aCommand.Connection.Close()
            End Try
        End Using

    End Function

    ''' <summary>
    ''' Reads the DBVER row from dbinfo_ on the network database. isnull turns a NULL KeyValue into
    ''' 0, and when no DBVER row exists ExecuteScalar returns Nothing, which CInt also turns into 0.
    ''' A result of -1 means the query or the connection failed.
    ''' </summary>
    Public Shared Function getNetworkDBVersion() As Integer
        Using aCommand As SqlCommand = getNetworkDBCommand()
            Try
                aCommand.CommandType = CommandType.Text
                aCommand.CommandText = "select isnull(KeyValue,0) as DBVER from dbinfo_ where KeyName='DBVER'"
                aCommand.Connection.Open()
                Return CInt(aCommand.ExecuteScalar)
            Catch ex As Exception
                Return -1
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Returns a command on a new, unopened network connection. Disposing the command does not
    ''' close the connection, so callers close it themselves, as the methods above do in their
    ''' Finally blocks.
    ''' </summary>
    Public Shared Function getNetworkDBCommand() As SqlCommand
        Dim aCommand = New SqlCommand
        Dim aConn = New SqlConnection

        aConn.ConnectionString = GetXpoConnStringRemote()
        aCommand.Connection = aConn
        Return aCommand
    End Function

    ''' <summary>
    ''' Same as the parameterless getNetworkDBCommand, but with a Connect Timeout in the connection
    ''' string.
    ''' </summary>
    Public Shared Function getNetworkDBCommand(ConnectTimeout As Integer) As SqlCommand
        Dim aCommand = New SqlCommand
        Dim aConn = New SqlConnection
        aConn.ConnectionString = GetXpoConnStringRemote(ConnectTimeout)
        aCommand.Connection = aConn
        Return aCommand
    End Function

    ''' <summary>
    ''' True only for "yes" in any letter case. The CBool wrapper changes nothing, since the
    ''' comparison is already Boolean.
    ''' </summary>
    Public Shared Function getIsNetworkVersion() As Boolean

        Return CBool(GetRegistryValue("Is_Network_Version").ToLower() = "yes")

    End Function

    ''' <summary>
    ''' Builds the command line for an updater process. The local connection string is wrapped in
    ''' quotes so the spaces inside it stay one argument. With UpdateScopes it adds /updatescopes=1;
    ''' otherwise it adds /dbversionmin= and the given minimum, e.g. 42 gives /dbversionmin=42. The
    ''' decrypted password appears in the argument text.
    ''' </summary>
    Public Shared Function getUpdaterArguments(UpdateScopes As Boolean, DBVersionMin As Integer) As String
        getUpdaterArguments = ""
        If UpdateScopes Then
            getUpdaterArguments = String.Format("/connstring=""Data Source={0};Initial Catalog={1};User ID={2};Password={3}"" /updatescopes=1", getLocalSQLServer, getLocalDBName, getLocalDBUsername, getLocalDBPassword)
        Else
            getUpdaterArguments = String.Format("/connstring=""Data Source={0};Initial Catalog={1};User ID={2};Password={3}"" /dbversionmin={4}", getLocalSQLServer, getLocalDBName, getLocalDBUsername, getLocalDBPassword, DBVersionMin)
        End If
    End Function

    ''' <summary>
    ''' Rebuilds the local database through the master connection, running each step in order on one
    ''' open connection. It drops the database if present, creates the login if the server lacks it,
    ''' and creates an empty database. Unless DropOnly is set, it then configures the database and
    ''' makes the login its owner. DropOnly still recreates the database and only skips the settings
    ''' and the user mapping. Errors are rethrown after the connection is closed.
    ''' </summary>
    Public Shared Sub DropAndCreateLocalSQLDatabase(Optional DropOnly As Boolean = False)
        Using aCommand = getAdminCommandForLocalSQLServer()
            With aCommand
                Try
                    Dim strDBName = getLocalDBName()
                    Dim strLogin = getLocalDBUsername()
                    Dim strPassword = getLocalDBPassword()
                    .Connection.Open()
                    .CommandText = String.Format("if db_id(N'{0}') is not null drop database [{0}]", strDBName)
                    .ExecuteNonQuery()
                    .CommandText = String.Format("if not exists (select * from sys.server_principals where name = N'{0}') create login [{0}] with password = N'{1}', check_policy = OFF", strLogin, strPassword)
                    .ExecuteNonQuery()
                    .CommandText = String.Format("create database [{0}]", strDBName)
                    .ExecuteNonQuery()
                    If DropOnly = False Then
                        ' The alter statements name the database, so they work from master. The
                        ' use statement below must come before create user, because users are
                        ' created in the current database.
                        .CommandText = String.Format("alter database [{0}] set recovery simple", strDBName)
                        .ExecuteNonQuery()
                        .CommandText = String.Format("alter database [{0}] set auto_close off", strDBName)
                        .ExecuteNonQuery()
                        ' Switches this connection's database context, so the create user and role
                        ' statements below act inside the new database rather than in master.
                        .CommandText = String.Format("use [{0}]", strDBName)
                        .ExecuteNonQuery()
                        .CommandText = String.Format("create user [{0}] for login [{0}]", strLogin)
                        .ExecuteNonQuery()
                        .CommandText = String.Format("exec sp_addrolemember N'db_owner', N'{0}'", strLogin)
                        .ExecuteNonQuery()
                    End If
                    ' Busy-waits for 5000 spin iterations before the connection is closed; this
                    ' spins the CPU rather than sleeping for a set time.
                    System.Threading.Thread.SpinWait(5000)
                Catch ex As Exception
                    Throw
                Finally
                    .Connection.Close()
                End Try
            End With
        End Using
    End Sub

    ''' <summary>
    ''' Public entry point for an unopened local database command; getDBReportCommand below is the
    ''' counterpart that uses the reporting credentials.
    ''' </summary>
    Public Shared Function getDBCommand() As IDbCommand
        Return GetLocalDBCommand()
    End Function

    Public Shared Function getDBReportCommand() As IDbCommand
        Return GetReportDBCommand()
    End Function

    ''' <summary>
    ''' Creates a fresh command and connection on each call from the local connection string.
    ''' Callers open and close the connection.
    ''' </summary>
    Private Shared Function GetLocalDBCommand() As IDbCommand
        Dim aCommand As IDbCommand = New SqlCommand
        Dim aConn As IDbConnection = New SqlConnection
        aConn.ConnectionString = GetXpoConnStringLocal()
        aCommand.Connection = aConn
        GetLocalDBCommand = aCommand
    End Function

    Private Shared Function GetReportDBCommand() As IDbCommand
        Dim aCommand As IDbCommand = New SqlCommand
        Dim aConn As IDbConnection = New SqlConnection
        aConn.ConnectionString = GetXpoConnStringReportingDB()
        aCommand.Connection = aConn
        GetReportDBCommand = aCommand
    End Function

    ''' <summary>
    ''' Returns the local document path with a Documents folder appended. EnsureDocumentFolder adds
    ''' it by editing the function's return variable through ByRef.
    ''' </summary>
    Public Shared Function getDocumentStorageLocal() As String

        getDocumentStorageLocal = GetRegistryValue("LocalDocumentStorage")

        EnsureDocumentFolder(getDocumentStorageLocal)

    End Function

    Public Shared Function getDocumentStorageNetwork() As String

        getDocumentStorageNetwork = GetRegistryValue("NetworkDocumentStorage")

        EnsureDocumentFolder(getDocumentStorageNetwork)

    End Function

    ''' <summary>
    ''' Appends a Documents folder unless the path already ends with one, in any letter case.
    ''' "D:\Store" and "D:\Store\" both become "D:\Store\Documents\", "D:\Store\documents\" stays as
    ''' it is, and an empty path becomes "\Documents\".
    ''' </summary>
    Private Shared Sub EnsureDocumentFolder(ByRef DocPath As String)

        If Not DocPath.ToLower().EndsWith("\documents\") Then
            If DocPath.EndsWith("\") Then
                DocPath = DocPath & "Documents\"
            Else
                DocPath = DocPath & "\Documents\"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Adds a named parameter. Nothing is turned into DBNull.Value, because a parameter whose Value
    ''' is Nothing is not sent as SQL NULL.
    ''' </summary>
    Private Shared Sub AddCommandParameter(aCommand As IDbCommand, parameterName As String, parameterValue As Object)
        Dim parameter As IDbDataParameter = aCommand.CreateParameter()
        parameter.ParameterName = parameterName
        parameter.Value = If(parameterValue, DBNull.Value)
        aCommand.Parameters.Add(parameter)
    End Sub

    ''' <summary>
    ''' Reads one value from the options_ table of the local database, passing the key as a
    ''' parameter. DefaultValue is returned when no row matches (ExecuteScalar gives Nothing), when
    ''' OptionValue is NULL (CStr of DBNull throws and is caught), or when the connection or query
    ''' fails.
    ''' </summary>
    Public Shared Function getDBOptionValue(OptionToGet As String, Optional DefaultValue As String = "") As String
        Dim aCommand As IDbCommand

        Dim strCommand As String
        aCommand = GetLocalDBCommand()
        strCommand = "select OptionValue from options_ where OptionKey = @OptionKey"
        AddCommandParameter(aCommand, "@OptionKey", OptionToGet)
        Try
            aCommand.CommandText = strCommand
            aCommand.Connection.Open()
            getDBOptionValue = CStr(aCommand.ExecuteScalar)
        Catch ex As Exception
            getDBOptionValue = DefaultValue
        Finally
            aCommand.Connection.Close()
        End Try
        ' Covers the no-row case, which the Try does not treat as an error.
        If IsNothing(getDBOptionValue) Then
            getDBOptionValue = DefaultValue
        End If
    End Function

    ''' <summary>
    ''' Inserts or updates one option and returns 0 on success or -1 on failure. Both parameters are
    ''' added before the count query, so the same command can run whichever insert or update
    ''' follows.
    ''' </summary>
    Public Shared Function setDBOptionValue(DBOption As String, DBOptionValue As String) As Integer

        Dim strCommand As String
        Dim aCommand As IDbCommand
        aCommand = getDBCommand()
        strCommand = "select count(OptionKey) as itemcount from options_ where OptionKey = @OptionKey"
        AddCommandParameter(aCommand, "@OptionKey", DBOption)
        AddCommandParameter(aCommand, "@OptionValue", DBOptionValue)
        Try
            aCommand.CommandText = strCommand
            aCommand.Connection.Open()
            ' A count of 0 means the key is new, so a two-column insert is tried; otherwise the
            ' existing row is updated.
            If CInt(aCommand.ExecuteScalar) = 0 Then
                Dim command As String = "insert into [options_] values (@OptionKey, @OptionValue)"
                aCommand.CommandText = command
            Else
                Dim command As String = "update [options_] set optionValue = @OptionValue where OptionKey = @OptionKey"
                aCommand.CommandText = command
            End If
            aCommand.ExecuteNonQuery()
            Return 0
        Catch sqlEx As SqlException
            strCommand = "select max(OptionRecID) from options_"
            aCommand.CommandText = strCommand
            ' The SqlException can come from Open itself, so the connection may still be closed at
            ' this point.
            If aCommand.Connection.State <> ConnectionState.Open Then
                aCommand.Connection.Open()
            End If
            Dim optioncount As Integer = (CInt(aCommand.ExecuteScalar) + 1)
            Dim command As String = String.Format("insert into [options_] values (@OptionKey, @OptionValue, {0})", optioncount)
            aCommand.CommandText = command
            aCommand.ExecuteNonQuery()
            Return 0
        Catch ex As Exception
            Return -1
        Finally
            aCommand.Connection.Close()
        End Try

    End Function

    ''' <summary>
    ''' Drops and recreates the AppointmentsDeleted_ table in the local database, so any rows
    ''' already in it are lost. Its primary key is CaseID. The TGroup column uses the
    ''' maelstrom.tcgroupguid type, which must already exist in the database or the create fails.
    ''' </summary>
    Public Shared Sub CreateAppointmentsDeletedTable()
        Using aCommand = GetLocalDBCommand()
            Try
                aCommand.CommandText = "drop table if exists AppointmentsDeleted_;
CREATE TABLE [dbo].[AppointmentsDeleted_](
	[DeletedDate] [datetime] NULL,
	[DeletedTime] [datetime] NULL,
	[ecentityfrom] [datetime] NOT NULL,
	[ecreplicationhostid] [uniqueidentifier] NOT NULL,
	[ecentitykey] [uniqueidentifier] NOT NULL,
	[ecentityto] [datetime] NULL,
	[ecgeneration] [int] NOT NULL,
	[RecordID] [uniqueidentifier] NOT NULL,
	[AppointmentID] [int] NOT NULL,
	[CaseDate] [datetime] NULL,
	[CaseTime] [datetime] NULL,
	[LocationID] [int] NULL,
	[ProviderID] [int] NULL,
	[NurseID] [int] NULL,
	[OtherNurseID] [int] NULL,
	[FamilyName] [varchar](50) NULL,
	[GivenName] [varchar](50) NULL,
	[Sex] [char](1) NULL,
	[DOB] [datetime] NULL,
	[Height] [float] NULL,
	[Weight] [float] NULL,
	[HHD1] [float] NULL,
	[HHD2] [float] NULL,
	[HHD3] [float] NULL,
	[GFR1] [datetime] NULL,
	[GFR2] [datetime] NULL,
	[ProcedureCode] [int] NULL,
	[PanelCodes] [varchar](250) NULL,
	[IsDBUpdated] [bit] NULL,
	[IDAMReferenceID] [varchar](50) NULL,
	[IsEdited] [bit] NULL,
	[IsPendingCase] [bit] NULL,
	[ConsultTypeID] [int] NULL,
	[ProcedureTypeID] [int] NULL,
	[NationalityID] [int] NULL,
	[ClientID] [int] NULL,
	[MatCat] [char](1) NULL,
	[DBChanged] [datetime] NULL,
	[ApptRecID] [int] NULL,
	[MEDICARENO] [varchar](50) NULL,
	[CLINICNO] [varchar](50) NULL,
	[HOSPITALNO] [varchar](50) NULL,
	[HospitalStay] [varchar](5) NULL,
	[ConsultTime] [datetime] NULL,
	[ConsultDuration] [smallint] NULL,
	[TGroup] [maelstrom.tcgroupguid] NULL,
	[TotalRegFee] [float] NULL,
	[RegFeeItemID] [int] NULL,
	[SurgeonID] [int] NULL,
	[ReferralDate] [datetime] NULL,
	[MPCurrentResident] [tinyint] NULL,
	[MPPatientExtract] [tinyint] NULL,
	[MPSyncRecNo] [int] NULL,
	[FeeSuggestion] [int] NULL,
	[FeeSuggestionResultApplied] [int] NULL,
	[AnaeslfLastFeeModifiedOn] [datetime] NULL,
	[AnaeslFLastFeeMD5] [char](4) NULL,
	[AnaeslFComponentFeeMd5] [char](138) NULL,
	[CaseID] [int] NOT NULL,
	[DeletedRecordReason] [varchar](255) NULL,
 CONSTRAINT [PK_AppointmentsDeleted_] PRIMARY KEY CLUSTERED 
(
	[CaseID] ASC
))"
                With aCommand
                    .Connection.Open()
                    .ExecuteNonQuery()
                End With
            Catch ex As Exception
                Throw
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Advances the stored client counter and returns it formatted. The counter is read,
    ''' incremented and written back, then read again, so the returned number is whatever the table
    ''' holds after the write. Example: Latest "41", Length "5" and Format "C{0}" store 42 and
    ''' return "C00042", because "0".PadLeft(5, "0"c) builds the format "{0:00000}". An unset Latest
    ''' or Length option reads as "", and CInt then throws.
    ''' </summary>
    Public Shared Function GetNextFormattedClientID() As String

        setDBOptionValue("Anaesthetist_Client_IDLatest", String.Format("{0}", CInt(getDBOptionValue("Anaesthetist_Client_IDLatest")) + 1))

        GetNextFormattedClientID = String.Format(getDBOptionValue("Anaesthetist_Client_IDFormat"), String.Format("{0:" & "0".PadLeft(CInt(getDBOptionValue("Anaesthetist_Client_IDLength")), "0"c) & "}", CInt(getDBOptionValue("Anaesthetist_Client_IDLatest"))))

    End Function

    ''' <summary>
    ''' Steps the stored client counter back by one, so the next GetNextFormattedClientID call
    ''' issues the same number again.
    ''' </summary>
    Public Shared Sub ResetNextClientID()

        setDBOptionValue("Anaesthetist_Client_IDLatest", String.Format("{0}", CInt(getDBOptionValue("Anaesthetist_Client_IDLatest")) - 1))

    End Sub

    Public Shared Function getArgusDBLocation() As String
        Return GetRegistryValue("ArgusDBLocation")
    End Function

    ''' <summary>
    ''' Decrypts the stored password with no fallback, so an unreadable value raises the Decrypt
    ''' exception to the caller.
    ''' </summary>
    Public Shared Function getArgusDBPassword() As String

        Return Decrypt(GetRegistryValue("ArgusDBPassword"), True)

    End Function

    Public Shared Function getArgusDBComputerName() As String
        Return GetRegistryValue("ArgusDBComputerName")
    End Function

    ''' <summary>
    ''' Returns one of the stored key strings by number. Numbers 1 to 9 return the matching mKey
    ''' field as stored, 10 returns the encryption key text after US restores it, and any other
    ''' number returns an empty string.
    ''' </summary>
    Public Shared Function getK(no As Integer) As String

        Select Case no

            Case 1

                getK = mKey1

            Case 2

                getK = mKey2

            Case 3

                getK = mKey3

            Case 4

                getK = mKey4

            Case 5

                getK = mKey5

            Case 6

                getK = mKey6

            Case 7

                getK = mKey7

            Case 8

                getK = mKey8

            Case 9

                getK = mKey9

            Case 10

                getK = US(mEncryptionKey)

            Case Else

                getK = ""

        End Select

    End Function

    ''' <summary>
    ''' Finds the earliest appointment after the current server time for a client; the Guid is
    ''' placed in the SQL as quoted text. The filter excludes NULL CaseDate values, so any returned
    ''' value is a date. No matching row gives Nothing, and DateTime.MinValue is returned as the
    ''' marker for none.
    ''' </summary>
    Public Shared Function GetNextAppointmentDate(ClientGUID As Guid) As Date

        Using aCommand As IDbCommand = getDBCommand()
            Dim command As String
            aCommand.CommandType = CommandType.Text
            command = String.Format("select top 1 CaseDate from Appointments_ where ClientID = '{0}' and CaseDate > getdate() order by casedate asc", ClientGUID)
            aCommand.CommandText = command
            With aCommand
                .Connection.Open()
                Dim result = .ExecuteScalar
                ' The result is already fetched, so the connection can be closed before the result
                ' is converted.
                .Connection.Close()

                If IsNothing(result) Then
                    Return DateTime.MinValue
                Else
                    Return CDate(result)
                End If
            End With
        End Using
    End Function

    ''' <summary>
    ''' Runs the same query as GetNextAppointmentDate but formats the result for display: the day
    ''' name, the short date and the short time, each in the current culture and joined with ", ".
    ''' With no booking it returns the text "No Booking Made".
    ''' </summary>
    Public Shared Function GetNextAppointmentDateTime(ClientGUID As Guid) As String

        Using aCommand As IDbCommand = getDBCommand()
            Dim command As String
            aCommand.CommandType = CommandType.Text
            command = String.Format("select top 1 CaseDate from Appointments_ where ClientID = '{0}' and CaseDate > getdate() order by casedate asc", ClientGUID)
            aCommand.CommandText = command
            With aCommand
                .Connection.Open()
                Dim result = .ExecuteScalar
                .Connection.Close()

                If IsNothing(result) Then
                    Return "No Booking Made"
                Else
                    Return String.Format("{0:dddd}, {1}, {2:t}", CDate(result), CDate(result).ToShortDateString, CDate(result))
                End If
            End With
        End Using
    End Function

    ''' <summary>
    ''' Local counterpart of getNetworkDBVersion: 0 when the DBVER row is missing or NULL, and -1
    ''' when the query fails.
    ''' </summary>
    Public Shared Function getLocalDBVersion() As Integer

        Dim strCommand As String
        Using aCommand As IDbCommand = GetLocalDBCommand()
            Try
                aCommand.CommandType = CommandType.Text
                strCommand = "select isnull(KeyValue,0) from dbinfo_ where KeyName = 'DBVER'"
                aCommand.CommandText = strCommand
                aCommand.Connection.Open()
                Return CInt(aCommand.ExecuteScalar)
            Catch ex As Exception
                Return -1
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Asks the local server for its instance name through the admin connection and prefixes
    ''' "MSSQL$", the Windows service name form used by named instances; "INST1" gives
    ''' "MSSQL$INST1". A default instance returns NULL, so CStr throws and the result is an empty
    ''' string, the same as for any connection failure.
    ''' </summary>
    Public Shared Function getInstanceName() As String
        Dim aCommand As IDbCommand
        aCommand = getAdminCommandForLocalSQLServer()
        Try
            aCommand.CommandText = "select serverproperty('InstanceName')"
            aCommand.Connection.Open()
            getInstanceName = CStr(aCommand.ExecuteScalar)
            aCommand.Connection.Close()
            getInstanceName = "MSSQL$" & getInstanceName
        Catch ex As Exception
            getInstanceName = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' True when the DBVER query runs, even if dbinfo_ has no DBVER row. False on any connection or
    ''' query error.
    ''' </summary>
    Public Shared Function canConnectToLocalDatabase() As Boolean
        Using acommand As IDbCommand = GetLocalDBCommand()
            Try
                acommand.CommandType = CommandType.Text
                acommand.CommandText = "select isnull(KeyValue,0) as DBVER from dbinfo_ where KeyName='DBVER'"
                acommand.Connection.Open()
                acommand.ExecuteScalar()
                Return True
            Catch ex As Exception
                Return False
            Finally
                acommand.Connection.Close()
            End Try
        End Using
    End Function

    ''' <summary>
    ''' Drops the local Appointments_ table and its trigger, stamps dbinfo_ with the time of the
    ''' drop under APPTTABLECREATED, then clears the sync tracking data of 14 tables on the same
    ''' open connection. The drop fails if Appointments_ does not exist, and that error is rethrown
    ''' before any tracking data is touched.
    ''' </summary>
    Public Shared Sub DeleteAppointmentsTable()
        Using aCommand As IDbCommand = GetLocalDBCommand()
            Try
                With aCommand

                    .Connection.Open()
                    .CommandText = "drop table Appointments_"
                    .ExecuteNonQuery()
                    .CommandText = "drop trigger if exists Appointments_IUD"
                    .ExecuteNonQuery()

                    ' Inserts or updates the timestamp in yyyyMMdd_HHmmss form, using local time;
                    ' a drop at 14:05:09 gives a value ending in _140509.
                    .CommandText = String.Format("if exists (select * from dbinfo_ where KeyName = 'APPTTABLECREATED') update dbinfo_ set KeyValue = '{0}' where KeyName = 'APPTTABLECREATED' else insert into dbinfo_ (KeyName, KeyValue) values ('APPTTABLECREATED', '{0}')", Format(Now, "yyyyMMdd_HHmmss"))
                    .ExecuteNonQuery()
                End With
                ' ResetTableReplication needs the connection still open, so these calls sit inside
                ' the Try, before the Finally closes it.
                ResetTableReplication(aCommand, "Clients_")
                ResetTableReplication(aCommand, "ClientNotes_")
                ResetTableReplication(aCommand, "Locations_")
                ResetTableReplication(aCommand, "Providers_")
                ResetTableReplication(aCommand, "Nurses_")
                ResetTableReplication(aCommand, "Surgeons_")
                ResetTableReplication(aCommand, "ConsultTypes_")
                ResetTableReplication(aCommand, "ProcedureTypes_")
                ResetTableReplication(aCommand, "Nationalities_")
                ResetTableReplication(aCommand, "RegistrationFees_")
                ResetTableReplication(aCommand, "PanelCodes_")
                ResetTableReplication(aCommand, "ProcedureCodes_")
                ResetTableReplication(aCommand, "Referrals_")
                ResetTableReplication(aCommand, "Appointments_")
            Catch ex As Exception
                Throw
            Finally
                If aCommand.Connection.State = ConnectionState.Open Then

                    aCommand.Connection.Close()
                End If
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Empties, without dropping them, the twelve per-table sync tables in the maelstrom schema
    ''' that exist for tableName; the object_id check skips missing ones. For Appointments_ it first
    ''' also empties AppointmentsDeleted_ and that table's tracking table. The command's connection
    ''' must already be open, and tableName goes into the SQL text as given.
    ''' </summary>
    Private Shared Sub ResetTableReplication(aCommand As IDbCommand, tableName As String)
        With aCommand
            If tableName = "Appointments_" Then
                .CommandText = "if object_id(N'dbo.AppointmentsDeleted_') is not null delete from dbo.AppointmentsDeleted_"
                .ExecuteNonQuery()
                .CommandText = "if object_id(N'maelstrom.[AppointmentsDeleted__tracking]') is not null delete from maelstrom.[AppointmentsDeleted__tracking]"
                .ExecuteNonQuery()
            End If
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_tracking]') is not null delete from maelstrom.[{0}_tracking]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_tombstones]') is not null delete from maelstrom.[{0}_tombstones]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_conflicts]') is not null delete from maelstrom.[{0}_conflicts]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_anchors]') is not null delete from maelstrom.[{0}_anchors]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_generations]') is not null delete from maelstrom.[{0}_generations]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_hosts]') is not null delete from maelstrom.[{0}_hosts]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_batches]') is not null delete from maelstrom.[{0}_batches]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_changes]') is not null delete from maelstrom.[{0}_changes]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_errors]') is not null delete from maelstrom.[{0}_errors]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_locks]') is not null delete from maelstrom.[{0}_locks]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_scopes]') is not null delete from maelstrom.[{0}_scopes]", tableName)
            .ExecuteNonQuery()
            .CommandText = String.Format("if object_id(N'maelstrom.[{0}_state]') is not null delete from maelstrom.[{0}_state]", tableName)
            .ExecuteNonQuery()
        End With
    End Sub

    ''' <summary>
    ''' Resets saved screen layouts. It removes the Layouts subtree under the user hive, ignoring a
    ''' missing key, and deletes the two layout files in the user's folder. For UserFileLocation
    ''' "D:\Files" and UserID 7 the files are D:\Files\7\MainFormLayout.xml and
    ''' D:\Files\7\SchedulerLayout.xml. The registry path is fixed and does not follow
    ''' RegistryBase_User.
    ''' </summary>
    Public Shared Sub ResetLayouts(ByVal UserFileLocation As String, UserID As Integer)
        Dim NormalFileLocation As String
        Try
            My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\Anaesl\Layouts")
        Catch ex As Exception
        End Try
        Dim userFolder As String = String.Format("{0}\{1}", UserFileLocation, UserID)
        NormalFileLocation = Path.Combine(userFolder, "MainFormLayout.xml")
        If (My.Computer.FileSystem.FileExists(NormalFileLocation) = True) Then
            My.Computer.FileSystem.DeleteFile(NormalFileLocation)
        End If
        NormalFileLocation = Path.Combine(userFolder, "SchedulerLayout.xml")
        If (My.Computer.FileSystem.FileExists(NormalFileLocation) = True) Then
            My.Computer.FileSystem.DeleteFile(NormalFileLocation)
        End If

    End Sub

    ''' <summary>
    ''' Reads LastUserID from the userSettings section, stores it in mUserID and returns it. When
    ''' the setting is absent the user ID is 1, and text that is not a whole number makes CInt
    ''' throw.
    ''' </summary>
    Public Shared Function GetUserID() As Integer

        Dim SettingsSection As ClientSettingsSection 'The main contianer that holds all the settings
        Dim SettingsResult As SettingElement 'The Value of the option specified in string format

        SettingsSection = CType(System.Configuration.ConfigurationManager.GetSection("userSettings/CalteBex.My.MySettings"), ClientSettingsSection)
        SettingsResult = SettingsSection.Settings.Get("LastUserID")

        If IsNothing(SettingsResult) = False AndAlso IsNothing(SettingsResult.Value.ValueXml.InnerText) = False Then
            mUserID = CInt(SettingsResult.Value.ValueXml.InnerText)
        Else
            mUserID = 1
        End If

        Return mUserID

    End Function

    ''' <summary>
    ''' Returns the next invoice number across all locations, or 1 when the lookup throws for any
    ''' reason.
    ''' </summary>
    Public Shared Function GetNextInvoiceID() As Integer
        Try
            Return GetNextInvoiceIDFromDB()
        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try

    End Function

    ''' <summary>
    ''' Runs a max-plus-one query through a new UnitOfWork on XpoDefault.DataLayer, so that data
    ''' layer must already point at the intended database. isnull makes an empty table give 1, and a
    ''' highest InvoiceID of 41 gives 42. The IsNumeric check falls back to 1 for a non-numeric
    ''' scalar.
    ''' </summary>
    Private Shared Function GetNextInvoiceIDFromDB() As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        asResult = xuow.ExecuteScalar("select isnull(max(InvoiceID), 0) + 1 from Invoices_")

        If Not IsNumeric(asResult) Then

            Return 1   'There is no Invoice id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Same scheme as GetNextInvoiceID, applied to the Payments_ table.
    ''' </summary>
    Public Shared Function GetNextPaymentID() As Integer
        Try
            Return GetNextPaymentIDFromDB()

        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try
    End Function

    Private Shared Function GetNextPaymentIDFromDB() As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        asResult = xuow.ExecuteScalar("select isnull(max(PaymentID), 0) + 1 from Payments_")
        If Not IsNumeric(asResult) Then

            Return 1   'There is no Payment id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Per-location invoice numbering. The maximum is taken only over rows with this LocationID, so
    ''' different locations can get the same number, and a location with no invoices gets 1.
    ''' </summary>
    Public Shared Function GetNextInvoiceIDByLocationID(LocationID As Integer) As Integer
        Try
            Return GetNextInvoiceIDByLocationFromDB(LocationID)

        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try
    End Function

    Private Shared Function GetNextInvoiceIDByLocationFromDB(LocationID As Integer) As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        ' LocationID is an Integer, so CStr turns 12, for example, into "where LocationID = 12".
        asResult = xuow.ExecuteScalar("select isnull(max(InvoiceID), 0) + 1 from Invoices_ where LocationID = " & CStr(LocationID))
        If Not IsNumeric(asResult) Then

            Return 1   'There is no Invoice id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Per-location counterpart for payments, following the same rules as invoices.
    ''' </summary>
    Public Shared Function GetNextPaymentIDByLocationID(LocationID As Integer) As Integer
        Try
            Return GetNextPaymentIDByLocationFromDB(LocationID)

        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try
    End Function

    Private Shared Function GetNextPaymentIDByLocationFromDB(LocationID As Integer) As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        asResult = xuow.ExecuteScalar("select isnull(max(PaymentID), 0) + 1 from Payments_ where LocationID = " & CStr(LocationID))

        If Not IsNumeric(asResult) Then

            Return 1   'There is no Payment id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Same scheme for the Refunds_ table, across all locations.
    ''' </summary>
    Public Shared Function GetNextRefundID() As Integer
        Try
            Return GetNextRefundIDFromDB()

        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try
    End Function

    Private Shared Function GetNextRefundIDFromDB() As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        asResult = xuow.ExecuteScalar("select isnull(max(RefundID), 0) + 1 from Refunds_")
        If Not IsNumeric(asResult) Then

            Return 1   'There is no Refund id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Per-location counterpart for refunds.
    ''' </summary>
    Public Shared Function GetNextRefundIDByLocationID(LocationID As Integer) As Integer
        Try
            Return GetNextRefundIDByLocationFromDB(LocationID)

        Catch ex As Exception
            Return 1  'This ID is used in the filename and MUST be unique.
        End Try
    End Function

    Private Shared Function GetNextRefundIDByLocationFromDB(LocationID As Integer) As Integer

        Dim xuow As New UnitOfWork(XpoDefault.DataLayer)
        Dim asResult As Object
        asResult = xuow.ExecuteScalar("select isnull(max(RefundID), 0) + 1 from Refunds_ where LocationID = " & CStr(LocationID))

        If Not IsNumeric(asResult) Then

            Return 1   'There is no Refund id, so I want to start with 1

        Else

            Return CInt(asResult)

        End If

    End Function

    ''' <summary>
    ''' Reads the Invoice_Numbering_Per_Location option case-insensitively. "yes" or "no" set the
    ''' cached flag, and any other text leaves the previous value in place. A missing option gives
    ''' Nothing, whose ToLower throws; like any other error, this sets False.
    ''' </summary>
    Public Shared Function GetInvoiceNumberingPerLocation() As Boolean

        Dim acommand As IDbCommand
        acommand = getDBCommand()
        Try
            acommand.CommandText = "select OptionValue from options_ where OptionKey='Invoice_Numbering_Per_Location'"
            With acommand
                .Connection.Open()
                Dim OptionValue = CStr(.ExecuteScalar).ToLower()

                If OptionValue = "no" Then
                    mInvoiceNumberingPerLocation = False
                ElseIf OptionValue = "yes" Then
                    mInvoiceNumberingPerLocation = True
                End If

            End With
        Catch ex As Exception
            mInvoiceNumberingPerLocation = False
        Finally
            acommand.Connection.Close()
        End Try
        Return mInvoiceNumberingPerLocation
    End Function

    ''' <summary>
    ''' Display names for the sync include flags. Descriptions and Values are parallel arrays, so an
    ''' entry added to one needs its partner at the same index in the other.
    ''' </summary>
    Public Class GoogleSyncIncludesMetaData

        Public Shared Descriptions() As String = {
            "None",
            "Phones",
            "Client Email",
            "Consult Notes",
            "Consult Type",
            "Referral Scripts"
        }
        Public Shared Values() As GoogleSyncIncludes = {
            GoogleSyncIncludes.None,
            GoogleSyncIncludes.Phones,
            GoogleSyncIncludes.Email,
            GoogleSyncIncludes.ApptNotes,
            GoogleSyncIncludes.ConsultType,
            GoogleSyncIncludes.ReferralQty
        }

        ''' <summary>
        ''' Looks up a single flag by its index in Values. A combined value such as Phones Or Email
        ''' (3) is not in the array, so IndexOf returns -1 and Descriptions(-1) throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Public Shared Function GetDescription(enumValue As GoogleSyncIncludes) As String
            Dim enumValuePosition As Integer
            enumValuePosition = Array.IndexOf(Of GoogleSyncIncludes)(Values, enumValue)

            Return Descriptions(enumValuePosition)
        End Function

    End Class

    ''' <summary>
    ''' Each member is a distinct power of two, so values combine with Or (Phones Or ConsultType is
    ''' 9) and And tests a single bit.
    ''' </summary>
    <Flags()>
    Public Enum GoogleSyncIncludes As Integer

        None = 0
        Phones = 1
        Email = 2
        ApptNotes = 4
        ConsultType = 8
        ReferralQty = 16

    End Enum
End Class

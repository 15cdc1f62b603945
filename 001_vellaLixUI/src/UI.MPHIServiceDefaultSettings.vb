' Holds the HI service connection and vendor settings, read once from database options into a
' single shared instance. Instance creates the object on first call and returns that same object
' afterwards. The protected constructor loads every setting with an empty-string default. Because
' of that, a missing service address or batch limit makes the constructor throw rather than
' produce an empty value.
Imports vellaLix.Data

Namespace vellaLix.UI

    ''' <summary>
    ''' Host location for the common settings to vendor info for HI service.
    ''' </summary>
    Public Class MPHIServiceDefaultSettings
        Implements IHIServiceSettings

        ''' <summary>
        ''' Stays Nothing until Instance is first called; later calls reuse it.
        ''' </summary>
        Private Shared _instance As MPHIServiceDefaultSettings

        Public Shared Function Instance() As MPHIServiceDefaultSettings
            If _instance Is Nothing Then
                _instance = New MPHIServiceDefaultSettings()
            End If
            Return _instance
        End Function

        ''' <summary>
        ''' Protected, so outside code reaches the settings through Instance or a derived class.
        ''' </summary>
        Protected Sub New()
            'can be overwritten to populate certain defaults
            'at inilialisation
            Me.HealthIdentifierQualifier = CalteBex.Config.getDBOptionValue("HIService_HIQualifier", "").ToString()
            Me.HPIIQualifier = CalteBex.Config.getDBOptionValue("HIService_HPIIQualifier", "").ToString()
            Me.HPIOQualifier = CalteBex.Config.getDBOptionValue("HIService_HPIOQualifier", "").ToString()
            Me.VendorQualifier = CalteBex.Config.getDBOptionValue("HIService_VendorQualifier", "").ToString()
            Me.VendorID = CalteBex.Config.getDBOptionValue("HIService_VendorID", "").ToString()
            Me.ProductPlatform = CalteBex.Config.getDBOptionValue("HIService_ProductPlatform", "").ToString()
            Me.ProductName = CalteBex.Config.getDBOptionValue("HIService_ProductName", "").ToString()
            Me.ProductVersion = CalteBex.Config.getDBOptionValue("HIService_ProductVersion", "").ToString()
            ' A missing option yields "", and the Uri constructor throws on an empty string, so
            ' this setting must be present.
            Me.ServiceAddress = New Uri(CalteBex.Config.getDBOptionValue("HIService_ServiceAddress", "").ToString())
            ' Integer.Parse throws on the empty default, so a missing or non-numeric batch limit
            ' stops construction here.
            Me.MaxRequestsBatchSync = Integer.Parse(CalteBex.Config.getDBOptionValue("HIService_MaxRequestsBatchSync", ""))
            ' Fixed in code, not read from options.
            Me.MaxLengthClientName = 40
        End Sub

        Public Property HealthIdentifierQualifier As String Implements IHIServiceSettings.HealthIdentifierQualifier

        Public Property HPIIQualifier As String Implements IHIServiceSettings.HPIIQualifier

        Public Property HPIOQualifier As String Implements IHIServiceSettings.HPIOQualifier

        Public Property ProductName As String Implements IHIServiceSettings.ProductName

        Public Property ProductPlatform As String Implements IHIServiceSettings.ProductPlatform

        Public Property ProductVersion As String Implements IHIServiceSettings.ProductVersion

        Public Property ServiceAddress As Uri Implements IHIServiceSettings.ServiceAddress

        Public Property VendorID As String Implements IHIServiceSettings.VendorID

        Public Property VendorQualifier As String Implements IHIServiceSettings.VendorQualifier

#Region "Batch Sync Settings"

        Public Property MaxRequestsBatchSync As Integer Implements IHIServiceSettings.MaxRequestsBatchSync

#End Region

        Public Property MaxLengthClientName As Integer Implements IHIServiceSettings.MaxLengthClientName
    End Class

End Namespace

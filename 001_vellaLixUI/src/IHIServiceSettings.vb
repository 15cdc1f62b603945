' Describes the settings a health identifier service client reads: qualifiers, vendor and product
' identity, the service endpoint, and limits on batch size and client name length.
Namespace vellaLix.UI
Public Interface IHIServiceSettings

    Property HPIIQualifier As String
    Property HPIOQualifier As String
    Property VendorID As String
    Property VendorQualifier As String
    Property ProductPlatform As String
    Property ProductName As String
    Property ProductVersion As String
    Property HealthIdentifierQualifier As String
    Property ServiceAddress As Uri
    Property MaxRequestsBatchSync As Integer
    Property MaxLengthClientName As Integer
End Interface
End Namespace

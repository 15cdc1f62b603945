' Property-only data classes with no behavior. RootObject pairs an AuthGroup with a Vendor, and
' the remaining classes lie outside the ClaimingComAu namespace.
Namespace ClaimingComAu
Public Class RootObject
    Public Property authGroup As AuthGroup
    Public Property vendor As Vendor
End Class
End Namespace

Public Class assessmentNote
    Public Property assessor As String
    Public Property code As String
    Public Property note As String
End Class

Public Class benefit
    Public Property assessor As String
    Public Property benefitPaid As Decimal
End Class

Public Class flags
    Public Property hospitalInd As Boolean
    Public Property serviceType As String
    Public Property accountPaid As Boolean
    Public Property dateOfLodgement As String
    Public Property timeOfLodgement As Integer
    Public Property admission As admission
    Public Property certifiedInd As String
End Class

Public Class admission
    Public Property admissiondate As String
    Public Property dischargeDate As String
End Class

Public Class dental
    Public Property jaw As String
    Public Property tooth As Integer
    Public Property numberOfTeeth As String
End Class

''' <summary>
''' Visual Basic names are case-insensitive, so this global provider and ClaimingComAu.Provider are
''' told apart only by namespace.
''' </summary>
Public Class provider
    Public Property payee As String
    Public Property servicing As String
End Class

Public Class request
    ''' <summary>
    ''' Brackets escape the Date keyword so the property can be named date.
    ''' </summary>
    Public Property [date] As String
    ''' <summary>
    ''' This provider is a plain string, not the provider class above.
    ''' </summary>
    Public Property provider As String
    Public Property providerType As String
    Public Property requestType As String
    Public Property overrideCode As String
End Class

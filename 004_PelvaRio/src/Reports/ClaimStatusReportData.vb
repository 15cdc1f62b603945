' Describes the shape of a claim status record as classes nested in ClaimStatusReportData, which
' XPO's NonPersistent attribute keeps out of the database mapping. RootObject is the top level. It
' refers to the sibling nested Flags, Item, Location, Patient, Provider and Referral types, and
' Patient in turn uses Dva and Name. There are no methods; the classes only carry values.
Namespace Reports
<DevExpress.Xpo.NonPersistent>
Public Class ClaimStatusReportData
    Public Class RootObject

        Public Property claimId As Integer
        Public Property flags As Flags
        Public Property items As List(Of Item)
        Public Property location As Location
        Public Property medicareClaimId As String
        Public Property patient As Patient
        ''' <summary>
        ''' Resolves to the nested Provider with payee and servicing, not the namespace-level
        ''' Reports.Provider.
        ''' </summary>
        Public Property provider As Provider
        Public Property referral As Referral
        Public Property status As String
        ''' <summary>
        ''' Unlike ClaimResult, where the time is text, here timeReceived is a number.
        ''' </summary>
        Public Property timeReceived As Integer
        ''' <summary>
        ''' Typed Object, so whatever value it is given is kept without conversion.
        ''' </summary>
        Public Property timeSubmitted As Object
        Public Property transactionId As String
        Public Property type As String
    End Class

    Public Class Flags
        Public Property dateOfLodgement As String
        Public Property serviceType As String
    End Class

    ''' <summary>
    ''' Being nested, this Item does not clash with PelvaRio.Reports.Item.
    ''' </summary>
    Public Class Item
        Public Property MedicareServiceId As String
        Public Property MedicareVoucherId As String
        Public Property chargeAmount As Double
        ''' <summary>
        ''' Bracketed because Date is a reserved word in Visual Basic.
        ''' </summary>
        Public Property [date] As String
        Public Property itemNumber As String
    End Class

    Public Class Location
        Public Property name As String
        Public Property type As String
    End Class

    Public Class Dva
        Public Property number As String
    End Class

    Public Class Name
        Public Property family As String
        Public Property first As String
    End Class

    Public Class Patient
        Public Property dateOfBirth As String
        ''' <summary>
        ''' Links to the nested Dva type, which holds only a number.
        ''' </summary>
        Public Property dva As Dva
        Public Property gender As String
        Public Property name As Name
    End Class

    Public Class Provider
        Public Property payee As String
        Public Property servicing As String
    End Class

    Public Class Referral
        Public Property [date] As String
        Public Property periodType As String
        Public Property provider As String
        Public Property providerType As String
    End Class
End Class
End Namespace

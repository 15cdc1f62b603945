''' <summary>
''' Referral details; [date] is bracketed because Date is a Visual Basic keyword.
''' </summary>
Public Class referral
    Public Property [date] As String
    Public Property provider As String
    Public Property periodType As String
    Public Property period As Integer
    Public Property providerType As String
    Public Property overrideCode As String
End Class

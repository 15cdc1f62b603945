Partial Public Class dva
    ''' <summary>
    ''' The DVA card type (entitlement) sent for verification and returned by it
    ''' </summary>
    Public Property entitlement As String
End Class

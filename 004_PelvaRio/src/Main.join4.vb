Partial Public Class Main
    ''' <summary>
    ''' Verifies the patient as OPV does, sending the DVA card type as the entitlement when the
    ''' request carries a DVA card and a card type is given.
    ''' </summary>
    Public Shared Function OPV(ByVal _opv As OPV, ByVal entitlement As String) As ClaimingResults.OPVResult
        If Not IsNothing(_opv.patient.dva) AndAlso Not String.IsNullOrEmpty(entitlement) Then
            _opv.patient.dva.entitlement = entitlement
        End If
        Return OPV(_opv)
    End Function
End Class

''' <summary>
''' Exposes rgrpYesNo's edit value as a String, reading Nothing as String.Empty so callers need no
''' null check; writes pass straight through.
''' </summary>
Public Class rbYesNoUnknown
    Public Property EditValue() As String
        Get
            If Not IsNothing(rgrpYesNo.EditValue) Then
                Return rgrpYesNo.EditValue
            Else
                Return String.Empty
            End If
        End Get
        Set(ByVal value As String)
            rgrpYesNo.EditValue = value
        End Set
    End Property
End Class

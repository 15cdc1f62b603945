''' <summary>
''' Exposes the radio group's selection as an integer EditValue and raises ScoreChanged whenever
''' that selection changes.
''' </summary>
Public Class EP_3210
    Private Sub RadioGroup_EditValueChanged(sender As Object, e As EventArgs)
        RaiseEvent ScoreChanged()
    End Sub
    Public Event ScoreChanged()
    Private Sub EP_3210_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Subscribed only at Load, so changes made before the control loads raise no ScoreChanged.
        AddHandler Me.RadioGroup1.EditValueChanged, AddressOf RadioGroup_EditValueChanged
    End Sub
    Public Property EditValue As Integer
        Get
            Return Me.RadioGroup1.EditValue
        End Get
        Set(value As Integer)
            Me.RadioGroup1.EditValue = value
        End Set
    End Property

End Class

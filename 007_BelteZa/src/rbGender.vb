' Exposes the gender radio group's value as EditValue, passing reads and writes straight through.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class rbGender
    Public Property EditValue() As Object
        Get
            Return Me.rgrpGender.EditValue
        End Get
        Set(ByVal value As Object)
            Me.rgrpGender.EditValue = value
        End Set
    End Property
End Class

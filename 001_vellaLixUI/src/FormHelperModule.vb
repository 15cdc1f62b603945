' Validation helpers that put a critical error on a DevExpress editor through the given
' DXErrorProvider, or clear it with an empty message. Because each call either sets or clears the
' error, calling it again after an edit removes a stale error.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace vellaLix.UI
    Friend Module FormHelperModule

        Public Sub Validate_NotContainsRule(ByVal control As BaseEdit, ByVal dxErrorProvider1 As DXErrorProvider)
            ' Only the literal "{0}" is looked for: "MP_{0}" passes and "MP_" fails.
            If Not control.Text.Contains("{0}") Then
                dxErrorProvider1.SetError(control, "Invalid input - Numeric placeholder missing. Please insert a ""{0}"" where you want the ID counter to appear. (e.g. MP_{0})", ErrorType.Critical)
            Else
                dxErrorProvider1.SetError(control, "")
            End If
        End Sub

        Public Sub Validate_EmptyStringRule(ByVal control As BaseEdit, ByVal dxErrorProvider1 As DXErrorProvider)
            ' Text that is only whitespace counts as empty, since "  " trims to length 0.
            If control.EditValue Is Nothing OrElse control.EditValue.ToString().Trim().Length = 0 Then
                dxErrorProvider1.SetError(control, "This field can't be empty", ErrorType.Critical)
            Else
                dxErrorProvider1.SetError(control, "")
            End If
        End Sub

    End Module
End Namespace

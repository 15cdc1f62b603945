''' <summary>
''' Medicare's rule for patient names: letters, apostrophes, hyphens and spaces only, and no space
''' next to a hyphen or apostrophe. The name must be given.
''' </summary>
Public Class NameValidationRule
    Inherits DevExpress.XtraEditors.DXErrorProvider.ValidationRule

    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim name As String = If(IsNothing(value) OrElse IsDBNull(value), "", value.ToString())
        If name.Trim() = "" Then Return False
        Return IsValidName(name)
    End Function

    Friend Shared Function IsValidName(ByVal name As String) As Boolean
        If Not System.Text.RegularExpressions.Regex.IsMatch(name, "^[A-Za-z' -]+$") Then Return False
        Return Not System.Text.RegularExpressions.Regex.IsMatch(name, "[ ][-']|[-'][ ]")
    End Function
End Class

''' <summary>
''' The same rule for a name that may be left empty (the preferred name).
''' </summary>
Public Class NameCanBeNullValidationRule
    Inherits DevExpress.XtraEditors.DXErrorProvider.ValidationRule

    Public Overrides Function Validate(ByVal control As Control, ByVal value As Object) As Boolean
        Dim name As String = If(IsNothing(value) OrElse IsDBNull(value), "", value.ToString())
        If name = "" Then Return True
        Return NameValidationRule.IsValidName(name)
    End Function
End Class

Namespace vellaLix.UI

''' <summary>
''' The names and texts of the consultation's custom field editors, as ClientView builds them: an editor
''' is named prefix, index and suffix (CNumeric3SpinEdit), and carries LastApptNA until the last
''' appointment's value is shown.
''' </summary>
Public Module Common
    Public Const CText As String = "CText"
    Public Const CNumeric As String = "CNumeric"
    Public Const [CBool] As String = "CBool"
    Public Const MemoEdit As String = "MemoEdit"
    Public Const SpinEdit As String = "SpinEdit"
    Public Const CheckEdit As String = "CheckEdit"
    Public Const LastApptNA As String = "Last Appt: No Data Available"
End Module

End Namespace

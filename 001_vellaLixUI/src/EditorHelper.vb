Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Shared set-up of the editors the views fill from persistent lists.
''' </summary>
Public Module EditorHelper

    ''' <summary>
    ''' Prepares a lookup for its list: the field shown, the field kept as EditValue ("This" keeps the
    ''' persistent object itself) and the text shown when nothing is chosen.
    ''' </summary>
    Public Sub InitLookUpEdit(editor As LookUpEdit, displayMember As String, valueMember As String, nullText As String)
        With editor.Properties
            .DisplayMember = displayMember
            .ValueMember = valueMember
            .NullText = nullText
        End With
    End Sub

End Module
End Namespace

Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' Whether the field takes several items of its list, and whether it is filled in per
    ''' consultation, as the custom list fields grid edits them.
    ''' </summary>
    Partial Public Class CustomListField
        Private fMultiSelect As Boolean
        Public Property MultiSelect() As Boolean
            Get
                Return fMultiSelect
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("MultiSelect", fMultiSelect, value)
            End Set
        End Property
        Private fPerConsult As Boolean
        Public Property PerConsult() As Boolean
            Get
                Return fPerConsult
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("PerConsult", fPerConsult, value)
            End Set
        End Property
    End Class
End Namespace

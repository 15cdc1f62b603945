Namespace vellaLix.UI
''' <summary>
''' The memo editor of ClientView's custom history and consultation memo fields: a MemoEdit whose
''' ReadOnly state is set directly, as the client record's lock and permissions ask.
''' </summary>
Public Class ClientViewMemoEdit
    Inherits DevExpress.XtraEditors.MemoEdit

    ''' <summary>
    ''' True while the memo may not be edited.
    ''' </summary>
    Public Shadows Property [ReadOnly] As Boolean
        Get
            Return Me.Properties.ReadOnly
        End Get
        Set(value As Boolean)
            Me.Properties.ReadOnly = value
        End Set
    End Property

End Class
End Namespace

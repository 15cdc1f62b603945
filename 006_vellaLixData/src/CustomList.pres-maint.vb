Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The list's description, shown and edited in the custom lists grid and offered in the List
    ''' column of the item and field grids.
    ''' </summary>
    Partial Public Class CustomList
        Private fCustomListDescription As String
        <Size(100)>
        Public Property CustomListDescription() As String
            Get
                Return fCustomListDescription
            End Get
            Set(ByVal value As String)
                SetPropertyValue("CustomListDescription", fCustomListDescription, value)
            End Set
        End Property
    End Class
End Namespace

Imports DevExpress.Xpo

Namespace vellaLix.Data
    ''' <summary>
    ''' The item's name as the custom list items grid edits it.
    ''' </summary>
    Partial Public Class CustomListItem
        Private fItemName As String
        <Size(100)>
        Public Property ItemName() As String
            Get
                Return fItemName
            End Get
            Set(ByVal value As String)
                SetPropertyValue("ItemName", fItemName, value)
            End Set
        End Property
    End Class
End Namespace

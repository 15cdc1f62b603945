' Contract for a view holding the XPO collection of snippet categories.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ISnippetCategory
    Property SnippetCategoryList() As XPCollection(Of SnippetCategory)
End Interface

' Template maintenance contracts. Snippets get a full grid editing set and a write-only category
' lookup; task templates get a user ID and a delete call. Document templates get a contact type
' lookup.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ISnippets
    Property SnippetsList As XPCollection(Of Snippets)
    WriteOnly Property SnippetCategoryList As XPCollection(Of SnippetCategory)
    Sub AddNew()
    Sub ApplyChanges()
    Sub Cancel()
    Sub DeleteRecord()
    Sub ExcelExport(ByVal fileLocation As String)
    Sub PrintGrid()
    Sub ShowRelatedRecords()
    Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean
    Function IsValid() As Boolean
End Interface

Public Interface ITaskTemplate
    Property TaskTemplateList() As XPCollection(Of TaskTemplate)
    ReadOnly Property UserID As Integer
    Sub DeleteRecord()
End Interface

Public Interface ITemplates
    WriteOnly Property ContactTypeList As XPCollection(Of ContactTypes)
    ''' <summary>
    ''' Holds one Template in addition to the TemplateList collection.
    ''' </summary>
    Property Template() As Templates
    Property TemplateList As XPCollection(Of Templates)
End Interface

' Category expenses grid contract: the presenter supplies the collection; the view adds,
' validates, applies or cancels edits, deletes records, exports to Excel and prints.
Imports vellaLix.Data
Imports DevExpress.Xpo

Public Interface ICategoryExpenses

    Property CategoryExpensesList As XPCollection(Of CategoryExpenses)
    Sub AddNew()
    Sub ApplyChanges()
    Function IsValid() As Boolean
    Sub Cancel()
    Sub ExcelExport(fileLocation As String)
    Sub PrintGrid()
    Function CanDeleteRecord(RecordID As Guid) As Boolean
    Sub DeleteRecord()
    Function HasChanges() As Boolean
    Sub ShowRelatedRecords()

End Interface

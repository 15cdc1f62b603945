Namespace vellaLix.UI
''' <summary>
''' One problem found in a row of a client import file, as ClientImportErrors lists it: the client,
''' the field and what is wrong (for a missing suburb the text "Suburb|Postcode").
''' </summary>
Public Class GridErrors
    Public Property ClientName As String
    Public Property FieldName As String
    Public Property FieldError As String
End Class
End Namespace

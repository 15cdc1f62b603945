''' <summary>
''' Declares a class with an empty body: no properties, fields or methods here.
''' </summary>
Public Class rbYesNo

End Class

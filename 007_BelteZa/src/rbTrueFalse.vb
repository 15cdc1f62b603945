''' <summary>
''' Declares a class whose body here holds no properties, fields or methods.
''' </summary>
Public Class rbTrueFalse

End Class

''' <summary>
''' Maps Booleans to "Y"/"N" and back, and reformats date strings. Only an exact uppercase "Y" reads
''' as True; "y", Nothing and anything else give False. The date and time functions parse with
''' CDate, which throws on unparseable text. They return year-month-day with two-digit month and
''' day, or 24-hour hours and minutes.
''' </summary>
Module Converters
    Public Function BoolConverter(ByVal value As Boolean) As String
        Select Case value
            Case True
                Return "Y"
            Case Else
                Return "N"
        End Select
    End Function
    Public Function BoolConverterReverse(ByVal value As String) As Boolean
        Select Case value
            Case "Y"
                Return True
            Case Else
                Return False
        End Select
    End Function
    Public Function DateConverter(ByVal value As String) As String
        Return Format(CDate(value), "yyyy-MM-dd")
    End Function
    Public Function TimeConverter(ByVal value As String) As String
        Return Format(CDate(value), "HH:mm")
    End Function

End Module

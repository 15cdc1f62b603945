Namespace vellaLix.UI
''' <summary>Exception raised when the client of an appointment is changed.
''' The change method, the initial value, the new value and the stack trace are kept in the exception's Data,
''' so that they show up in the error report.
''' 
''' To invoke:
''' 
''' Throw New AppointmentClientChangedException("Old Value", "New Value", Environment.StackTrace, "Change Method")
''' </summary>
Public Class AppointmentClientChangedException
    Inherits Exception
    Private _myData As IDictionary
    ''' <summary>Returns the values describing the change, set when the exception is created.</summary>
    Public Overrides ReadOnly Property Data As IDictionary
        Get
            ' Replaces the base Data, so later additions land here too; the typed dictionary
            ' rejects a non-String key or value with ArgumentException.
            Return myData
        End Get
    End Property

    Public ReadOnly Property myData As IDictionary
        Get
            Return _myData
        End Get
    End Property
    Public Sub New(prevValue As String, value As String, stackTrace As String, changeMethod As String)
        _myData = New Dictionary(Of String, String)

        ' Nothing arguments are stored as Nothing; the four keys are fixed, so Add meets no
        ' duplicate.
        myData.Add("ChangeMethod", changeMethod)
        myData.Add("InitValue", prevValue)
        myData.Add("NewValue", value)
        myData.Add("Stack", stackTrace)
    End Sub

End Class
End Namespace

Namespace vellaLix.UI
''' <summary>
''' Edits the formatted text of a label: the text with its formatting (RTF) and as plain text, and
''' merge fields such as "{Suburb}" put in where the caret is.
''' </summary>
Public Class FormatEditControl

    ''' <summary>
    ''' The text with its formatting, as RTF. A value that is not RTF is taken as plain text.
    ''' </summary>
    Public Property FormattedText As String
        Get
            Return TextEditor.RtfText
        End Get
        Set(value As String)
            If value IsNot Nothing AndAlso value.TrimStart.StartsWith("{\rtf", StringComparison.Ordinal) Then
                TextEditor.RtfText = value
            Else
                TextEditor.Text = If(value, String.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' The text without formatting. An empty value leaves the text as it is, so that the
    ''' designer's empty PlainText does not clear a FormattedText set before it.
    ''' </summary>
    Public Property PlainText As String
        Get
            Return TextEditor.Text
        End Get
        Set(value As String)
            If Not String.IsNullOrEmpty(value) Then TextEditor.Text = value
        End Set
    End Property

    Public Sub InsertTextAtCurrentPosition(ByVal text As String)
        TextEditor.Document.InsertText(TextEditor.Document.CaretPosition, text)
    End Sub

End Class
End Namespace

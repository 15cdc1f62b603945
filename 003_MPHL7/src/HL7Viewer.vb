''' <summary>
''' Shows a received HL7 message: the text of its observations (the letter), and the raw message
''' segments below it.
''' </summary>
Public Class HL7Viewer
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly _filePath As String
    Friend WithEvents txtDocument As System.Windows.Forms.TextBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox

    Public Sub New(filePath As String)
        _filePath = filePath
        Me.Text = IO.Path.GetFileName(filePath)
        Me.Size = New Size(800, 600)
        txtMessage = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .WordWrap = False, .Dock = DockStyle.Bottom, .Height = 150}
        txtDocument = New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
        Me.Controls.Add(txtDocument)
        Me.Controls.Add(txtMessage)
        LoadMessage()
    End Sub

    Private Sub LoadMessage()
        Dim raw As String = IO.File.ReadAllText(_filePath)
        Dim segments = raw.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        txtMessage.Text = String.Join(vbCrLf, segments)
        Dim doc As New System.Text.StringBuilder
        For Each seg In segments
            Dim fields = seg.Split("|"c)
            ' OBX-5 of a text (FT/TX/ST) observation holds the letter's text.
            If fields(0) = "OBX" AndAlso fields.Length > 5 AndAlso (fields(2) = "FT" OrElse fields(2) = "TX" OrElse fields(2) = "ST") Then
                doc.AppendLine(Unescape(fields(5)))
            End If
        Next
        txtDocument.Text = doc.ToString
    End Sub

    ''' <summary>
    ''' HL7 escapes back to text: \.br\ and \X000d\ line breaks, \F\ \S\ \R\ \T\ \E\ delimiters.
    ''' </summary>
    Private Shared Function Unescape(value As String) As String
        Return value.Replace("\.br\", vbCrLf).Replace("\X000d\", vbCrLf).Replace("\X0D\", vbCrLf) _
            .Replace("\F\", "|").Replace("\S\", "^").Replace("\R\", "~").Replace("\T\", "&").Replace("\E\", "\")
    End Function

End Class

Imports System.Reflection
Imports System.Windows.Forms

' Answers the modal dialogs (message boxes, dialogs shown with ShowDialog) that the program's code
' opens while a test runs it under Xvfb, as a user would click, and records what each said.
Public Module Dialogs

    ' Runs action; each modal window it opens is closed with answer. Returns the caption and text
    ' of every message box and the name of every other dialog, in order.
    Public Function Answer(action As Action, Optional answerWith As DialogResult = DialogResult.OK) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal AndAlso w.Visible).ToList()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    seen.Add(If(text Is Nothing, f.Name, f.Text & ": " & CStr(text.GetValue(f))))
                    f.DialogResult = answerWith
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
            closer.Dispose()
        End Try
        Return seen
    End Function

End Module

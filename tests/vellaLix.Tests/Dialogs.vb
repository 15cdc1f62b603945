Imports System.Reflection
Imports System.Windows.Forms

' Answers the modal dialogs (message boxes, dialogs shown with ShowDialog) that the program's code
' opens while a test runs it under Xvfb, as a user would click, and records what each said.
Public Module Dialogs

    ' Runs action; each modal window it opens is closed with answer. Returns the caption and text
    ' of every message box and the name of every other dialog, in order. With drive, each dialog
    ' that is no message box is first given to drive (once), which works it through its controls.
    Public Function Answer(action As Action, Optional answerWith As DialogResult = DialogResult.OK, Optional drive As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim driven As New HashSet(Of Form), busy As New HashSet(Of Form), failed As Exception = Nothing
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal AndAlso w.Visible).ToList()
                    Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    If busy.Contains(f) Then Continue For
                    If text Is Nothing AndAlso drive IsNot Nothing AndAlso driven.Add(f) Then
                        seen.Add(f.Name)
                        busy.Add(f)
                        ' Run after this tick, so that the timer answers the dialogs drive opens.
                        Dim dialog = f
                        f.BeginInvoke(Sub()
                                          Try
                                              drive(dialog)
                                          Catch ex As Exception
                                              failed = ex
                                              dialog.DialogResult = DialogResult.Cancel
                                          End Try
                                          busy.Remove(dialog)
                                      End Sub)
                        Continue For
                    End If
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
        If failed IsNot Nothing Then Throw failed
        Return seen
    End Function

End Module

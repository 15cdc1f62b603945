' Loads the settings control when the form opens and lets the user pick a file or folder for a
' property grid editor. Each browse handler seeds its dialog with the editor's current text. On
' OK, it writes the chosen path back into the editor and posts it to the grid.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class TestSettingsForm

    Private Sub TestSettingsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The message appears only when LoadSettings returns True; otherwise nothing is shown.
        If MpSettings1.LoadSettings Then
            MsgBox("OK")
        End If
    End Sub

    Private Sub FileNavigator_ButtonClick(sender As System.Object, e As ButtonPressedEventArgs) Handles FileNavigator.ButtonClick
        Using dlg As New System.Windows.Forms.OpenFileDialog
            With dlg
                .Multiselect = False
                .FileName = DirectCast(sender, ButtonEdit).Text
                ' The editor's Tag picks the filter: "repx" lists report templates, and any other
                ' Tag, including none, lists images.
                Select Case Convert.ToString(DirectCast(sender, ButtonEdit).Tag)
                    Case "repx"
                        .Filter = "Invoice/Payment Templates (*.REPX)|*.REPX"
                    Case Else
                        .Filter = "Image files (*.PNG;*.JPG;*.GIF;*.BMP)|*.PNG;*.JPG;*.GIF;*.BMP"
                End Select

                .Title = "Please select a file..."
                .SupportMultiDottedExtensions = False
                .ShowReadOnly = False
                .ShowHelp = False
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    DirectCast(sender, ButtonEdit).EditValue = .FileName
                    ' Setting EditValue changes only the editor, so UpdateFocusedRecord is needed
                    ' to store the path in the grid's focused record.
                    PropertyGridControl1.UpdateFocusedRecord()
                End If
            End With
        End Using
    End Sub

    Private Sub FolderNavigator_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles FolderNavigator.ButtonClick
        Using dlg As New System.Windows.Forms.FolderBrowserDialog
            With dlg
                .Description = "Select a folder"
                .ShowNewFolderButton = True
                ' Starting from the current text reopens the browser at the folder already set.
                .SelectedPath = DirectCast(sender, ButtonEdit).Text
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    DirectCast(sender, ButtonEdit).EditValue = .SelectedPath
                    PropertyGridControl1.UpdateFocusedRecord()
                End If
            End With
        End Using
    End Sub

End Class
End Namespace

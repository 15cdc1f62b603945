' Lets the user pick one body chart image from the configured folder and returns its path in
' SelectedBodyChart. On load, an empty folder cancels the dialog and a single image is returned at
' once. Callers should read SelectedBodyChart only after an OK result.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace vellaLix.UI
Public Class SelectBodyChart
    Private Const extensionList = ".jpg;.jpeg;.png;.bmp;"
    Private _SelectedBodyChart As String
    Public Property SelectedBodyChart() As String
        Get
            Return _SelectedBodyChart
        End Get
        Set(value As String)
            _SelectedBodyChart = value
        End Set
    End Property

    Private Sub SelectBodyChart_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.bpa
        For Each imageFile In My.Computer.FileSystem.GetFiles(My.Application.MPS.BodyChartFolder)
            Dim fileDetails = My.Computer.FileSystem.GetFileInfo(imageFile)
            ' The lower-cased extension is looked up in the list, so "photo.PNG" gives ".png" and
            ' is listed.
            If extensionList.Contains(fileDetails.Extension.ToLower()) Then
                ' The item's value is the path from GetFiles, and the file name is the text shown.
                chkFileList.Items.Add(imageFile, fileDetails.Name, CheckState.Unchecked, True)
            End If
        Next
        If chkFileList.Items.Count = 0 Then
            XtraMessageBox.Show("No Body Chart Images can be found.  Please select a default Image in Options > Client Details", "No Image Found", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
        Else
            ' The default chart is matched against the item values, which are the paths.
            chkFileList.SelectedValue = My.Application.MPS.DefaultBodyChart
            If chkFileList.Items.Count = 1 Then
                chkFileList.SelectedIndex = 0
                chkFileList.Items(0).CheckState = CheckState.Checked
                Me.SelectedBodyChart = chkFileList.SelectedValue
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub chkFileList_DoubleClick(sender As Object, e As EventArgs) Handles chkFileList.DoubleClick
        SelectAndClose()
    End Sub

    ''' <summary>
    ''' Double-click and OK both come here. The highlighted entry is used, not the checked state.
    ''' </summary>
    Private Sub SelectAndClose()
        Me.SelectedBodyChart = chkFileList.SelectedValue
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        SelectAndClose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
End Namespace

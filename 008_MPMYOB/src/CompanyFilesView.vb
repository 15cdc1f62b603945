' Modal picker for the company file that the export writes to. The constructor builds its controls
' in code and lists the server's files straight away. Choosing a file enables OK, and OK or a
' double-click copies that file's Id and name into the shared settings and saves them. _files is
' the list's data source, so a list index is also an index into _files.
Imports vellaLix.MPPresenter

''' <summary>
''' Lists the company files of the MYOB server that the settings name (MYOBUri); OK keeps the
''' chosen one in the settings (MYOBFileID, MYOBFileName) and saves them.
''' </summary>
Public Class CompanyFilesView
    Inherits DevExpress.XtraEditors.XtraForm

    Private ReadOnly _mPS As MPSettings
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    ''' <summary>
    ''' Bound to the list; it stays an empty array when listing fails.
    ''' </summary>
    Private _files As MYOB.AccountRight.SDK.Contracts.CompanyFile() = {}

    Public Sub New(MPS As MPSettings)
        _mPS = MPS
        Me.Text = "MYOB Company Files"
        Me.Size = New Size(480, 360)
        Me.StartPosition = FormStartPosition.CenterParent
        lstFiles = New ListBox With {.Dock = DockStyle.Fill, .DisplayMember = "Name"}
        lblMessage = New Label With {.Dock = DockStyle.Top, .Height = 40}
        ' Right-to-left flow puts Cancel, added first, at the far right with OK beside it.
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
        btnCancel = New DevExpress.XtraEditors.SimpleButton With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        btnOK = New DevExpress.XtraEditors.SimpleButton With {.Text = "OK", .Enabled = False}
        buttons.Controls.Add(btnCancel)
        buttons.Controls.Add(btnOK)
        ' Docking is laid out from the last-added control back, so the label and button bar take
        ' their edges before the list fills what remains.
        Me.Controls.Add(lstFiles)
        Me.Controls.Add(lblMessage)
        Me.Controls.Add(buttons)
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        LoadFiles()
    End Sub

    Private Sub LoadFiles()
        Try
            Dim config As New MYOB.AccountRight.SDK.ApiConfiguration(_mPS.MYOBUri)
            _files = New MYOB.AccountRight.SDK.Services.CompanyFileService(config).GetRange()
            lstFiles.DataSource = _files
            lblMessage.Text = If(_files.Length = 0, "No company files found at " & _mPS.MYOBUri, "Select the company file to export to:")
            ' Preselects the file already saved in the settings by comparing Id text without
            ' regard to case; that selection also enables OK through SelectedIndexChanged.
            Dim current = Array.FindIndex(_files, Function(f) f.Id.ToString.Equals(_mPS.MYOBFileID, StringComparison.OrdinalIgnoreCase))
            If current >= 0 Then lstFiles.SelectedIndex = current
        Catch ex As MYOB.AccountRight.SDK.ApiCommunicationException
            lblMessage.Text = ex.Message
        End Try
    End Sub

    Private Sub lstFiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFiles.SelectedIndexChanged
        btnOK.Enabled = lstFiles.SelectedIndex >= 0
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click, lstFiles.DoubleClick
        ' Guards a double-click when nothing is selected.
        If lstFiles.SelectedIndex < 0 Then Return
        Dim file = _files(lstFiles.SelectedIndex)
        _mPS.MYOBFileID = file.Id.ToString
        _mPS.MYOBFileName = file.Name
        _mPS.SaveSettings()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class

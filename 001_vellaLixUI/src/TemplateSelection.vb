' Dialog that lists the .repx report files in the configured invoice template folder as radio
' choices and hands back the chosen name through SelectedTemplate. The constructor fills the list
' right after InitializeComponent, the OK button copies the selected item's description, and Load
' fits the window height to the layout.
Imports System.IO
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Public Class TemplateSelection

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        Me.Icon = My.Resources.bpa
        ' Add any initialization after the InitializeComponent() call.
        GetInvoiceList()

    End Sub

    ''' <summary>
    ''' Stays Nothing after Cancel, or after OK with no selection, so callers must check it once the
    ''' dialog closes.
    ''' </summary>
    Public Property SelectedTemplate As String

    Dim TemplateLocation As String
    Private Sub GetInvoiceList()
        LoadImageList()
    End Sub

    Private Sub LoadImageList()
        TemplateLocation = My.MyApplication.MPS.InvoiceTemplateLocation
        If Directory.Exists(TemplateLocation) Then

            Dim hold As Integer = 0
            Dim filelist() As String = Directory.GetFiles(TemplateLocation)
            For Each fileName As String In filelist
                ' The suffix test is case-sensitive, so a file named "x.REPX" is not listed.
                If fileName.EndsWith("repx") Then
                    Dim fileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(fileName)
                    Dim invoice As DevExpress.XtraEditors.Controls.RadioGroupItem
                    ' Drops the last five characters (".repx"), so "Standard.repx" becomes
                    ' "Standard". The value is hold, a zero-based count of matched files only.
                    invoice = New DevExpress.XtraEditors.Controls.RadioGroupItem(hold, Strings.Left(fileInfo.Name, Len(fileInfo.Name) - 5))
                    Me.rgrpInvoiceList.Properties.Items.Add(invoice)
                    hold = hold + 1
                End If
            Next

        Else

            XtraMessageBox.Show("Template location not found - please go to Options > Preferences and select the location of your Bp Allied templates (normally installed in 'Public Documents\vellaLix'", "Templates not found", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If Not (IsDBNull(Me.rgrpInvoiceList.SelectedIndex)) Then

            ' SelectedIndex is -1 when nothing is picked, which leaves SelectedTemplate unset.
            If rgrpInvoiceList.SelectedIndex >= 0 Then

                SelectedTemplate = Me.rgrpInvoiceList.Properties.Items.Item(Me.rgrpInvoiceList.SelectedIndex).Description

            End If

        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub InvoiceSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caps the height at screen height minus 150, so on a 1080-pixel screen a 1000-pixel
        ' layout shrinks to 930. The width is kept.
        Dim maxHeight As Integer = My.Computer.Screen.Bounds.Height - 150
        Dim newHeight As Integer = Me.LayoutControl1.Root.MinSize.Height
        If newHeight > maxHeight Then
            newHeight = maxHeight
        End If
        Me.ClientSize = New Size(Me.ClientSize.Width, newHeight)
    End Sub
End Class
End Namespace

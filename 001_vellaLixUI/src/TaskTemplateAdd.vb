Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
''' <summary>
''' Adds a task template (or edits the one given) in the caller's unit of work; the caller commits it.
''' </summary>
Public Class TaskTemplateAdd

    Private _session As UnitOfWork
    Private _taskTemplate As Data.TaskTemplate

    Public Sub New(session As UnitOfWork, taskTemplate As Data.TaskTemplate)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _session = session
        _taskTemplate = taskTemplate
        If _taskTemplate IsNot Nothing Then
            txtName.Text = _taskTemplate.Name
            txtMessage.Text = _taskTemplate.DefaultMessage
            speDelay.Value = _taskTemplate.DefaultDelay
        End If
    End Sub

    Public ReadOnly Property TaskTemplate As Data.TaskTemplate
        Get
            Return _taskTemplate
        End Get
    End Property

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If txtName.Text.Trim = "" Then
            XtraMessageBox.Show("Please enter a name for the template.", "Task Template", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If _taskTemplate Is Nothing Then _taskTemplate = New Data.TaskTemplate(_session)
        _taskTemplate.Name = txtName.Text.Trim
        _taskTemplate.DefaultMessage = txtMessage.Text
        _taskTemplate.DefaultDelay = CInt(speDelay.Value)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace

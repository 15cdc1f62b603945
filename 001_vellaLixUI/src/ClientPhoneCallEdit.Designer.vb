Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientPhoneCallEdit
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblClient = New DevExpress.XtraEditors.LabelControl()
        Me.ddClientList = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblElapsed = New DevExpress.XtraEditors.LabelControl()
        Me.btnStartStop = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCallNotes = New DevExpress.XtraEditors.MemoEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.tmrCall = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCallNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblClient
        '
        Me.lblClient.Location = New System.Drawing.Point(12, 15)
        Me.lblClient.Name = "lblClient"
        Me.lblClient.Size = New System.Drawing.Size(60, 13)
        Me.lblClient.TabIndex = 0
        Me.lblClient.Text = "Client"
        '
        'ddClientList
        '
        Me.ddClientList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddClientList.Location = New System.Drawing.Point(80, 12)
        Me.ddClientList.Name = "ddClientList"
        Me.ddClientList.Size = New System.Drawing.Size(328, 20)
        Me.ddClientList.TabIndex = 1
        '
        'lblElapsed
        '
        Me.lblElapsed.Location = New System.Drawing.Point(12, 42)
        Me.lblElapsed.Name = "lblElapsed"
        Me.lblElapsed.Size = New System.Drawing.Size(100, 13)
        Me.lblElapsed.TabIndex = 2
        Me.lblElapsed.Text = "00m:00s"
        '
        'btnStartStop
        '
        Me.btnStartStop.Location = New System.Drawing.Point(333, 38)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStartStop.TabIndex = 3
        Me.btnStartStop.Text = "Start Call"
        '
        'txtCallNotes
        '
        Me.txtCallNotes.Location = New System.Drawing.Point(12, 70)
        Me.txtCallNotes.Name = "txtCallNotes"
        Me.txtCallNotes.Size = New System.Drawing.Size(396, 190)
        Me.txtCallNotes.TabIndex = 4
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(252, 268)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 268)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'tmrCall
        '
        Me.tmrCall.Interval = 1000
        '
        'ClientPhoneCallEdit
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 300)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtCallNotes)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.lblElapsed)
        Me.Controls.Add(Me.ddClientList)
        Me.Controls.Add(Me.lblClient)
        Me.Name = "ClientPhoneCallEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Phone Call/Other Message"
        CType(Me.ddClientList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCallNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblClient As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ddClientList As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblElapsed As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnStartStop As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtCallNotes As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tmrCall As System.Windows.Forms.Timer
End Class
End Namespace

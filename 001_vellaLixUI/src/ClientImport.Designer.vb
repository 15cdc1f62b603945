Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientImport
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
        Me.lblFile = New DevExpress.XtraEditors.LabelControl()
        Me.beFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.btnImport = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfo = New DevExpress.XtraEditors.LabelControl()
        Me.grdImport = New DevExpress.XtraGrid.GridControl()
        Me.gvImport = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.beFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFile
        '
        Me.lblFile.Location = New System.Drawing.Point(12, 15)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(60, 13)
        Me.lblFile.TabIndex = 0
        Me.lblFile.Text = "CSV file"
        '
        'beFile
        '
        Me.beFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beFile.Location = New System.Drawing.Point(80, 12)
        Me.beFile.Name = "beFile"
        Me.beFile.Size = New System.Drawing.Size(450, 20)
        Me.beFile.TabIndex = 1
        '
        'btnImport
        '
        Me.btnImport.Location = New System.Drawing.Point(540, 10)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(85, 23)
        Me.btnImport.TabIndex = 2
        Me.btnImport.Text = "Import"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(630, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 40)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(776, 13)
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "Columns: Title, FirstName, LastName, DateOfBirth, Gender, AddressLine1, AddressLine2, Suburb, Postcode, HomePhone, WorkPhone, MobilePhone, Email, MedicareNo"
        '
        'grdImport
        '
        Me.grdImport.MainView = Me.gvImport
        Me.grdImport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvImport})
        Me.grdImport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdImport.Location = New System.Drawing.Point(12, 60)
        Me.grdImport.Name = "grdImport"
        Me.grdImport.Size = New System.Drawing.Size(776, 428)
        Me.grdImport.TabIndex = 5
        '
        'gvImport
        '
        Me.gvImport.GridControl = Me.grdImport
        Me.gvImport.Name = "gvImport"
        Me.gvImport.OptionsBehavior.Editable = False
        Me.gvImport.OptionsView.ShowGroupPanel = False
        '
        'ClientImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 500)
        Me.Controls.Add(Me.grdImport)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.beFile)
        Me.Controls.Add(Me.lblFile)
        Me.Name = "ClientImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultLocation
        Me.Text = "Client Import"
        CType(Me.beFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFile As DevExpress.XtraEditors.LabelControl
    Friend WithEvents beFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdImport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvImport As DevExpress.XtraGrid.Views.Grid.GridView
End Class
End Namespace

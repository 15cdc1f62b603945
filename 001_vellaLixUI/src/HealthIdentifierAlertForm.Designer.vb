Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HealthIdentifierAlertForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridClientInfo = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateOfBirth = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGender = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicareNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicareReferenceNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFundMemberID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthIdentifier = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LabelBlurb = New System.Windows.Forms.Label()
        Me.LabelBlurbHeader = New System.Windows.Forms.Label()
        CType(Me.GridClientInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridClientInfo
        '
        Me.GridClientInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GridClientInfo.Location = New System.Drawing.Point(0, 122)
        Me.GridClientInfo.MainView = Me.GridView1
        Me.GridClientInfo.Name = "GridClientInfo"
        Me.GridClientInfo.Size = New System.Drawing.Size(649, 165)
        Me.GridClientInfo.TabIndex = 1
        Me.GridClientInfo.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientGUID, Me.colFirstName, Me.colLastName, Me.colDateOfBirth, Me.colGender, Me.colMedicareNo, Me.colMedicareReferenceNumber, Me.colHealthFundMemberID, Me.colHealthIdentifier})
        Me.GridView1.GridControl = Me.GridClientInfo
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsFind.AllowFindPanel = False
        Me.GridView1.OptionsLayout.Columns.AddNewColumns = False
        Me.GridView1.OptionsLayout.Columns.RemoveOldColumns = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client GUID"
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "First Name"
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 0
        '
        'colLastName
        '
        Me.colLastName.Caption = "Last Name"
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 1
        '
        'colDateOfBirth
        '
        Me.colDateOfBirth.Caption = "Date of Birth"
        Me.colDateOfBirth.FieldName = "DateOfBirth"
        Me.colDateOfBirth.Name = "colDateOfBirth"
        Me.colDateOfBirth.Visible = True
        Me.colDateOfBirth.VisibleIndex = 2
        '
        'colGender
        '
        Me.colGender.Caption = "Gender"
        Me.colGender.FieldName = "Gender"
        Me.colGender.Name = "colGender"
        Me.colGender.Visible = True
        Me.colGender.VisibleIndex = 3
        '
        'colMedicareNo
        '
        Me.colMedicareNo.Caption = "Medicare No"
        Me.colMedicareNo.FieldName = "MedicareNo"
        Me.colMedicareNo.Name = "colMedicareNo"
        Me.colMedicareNo.Visible = True
        Me.colMedicareNo.VisibleIndex = 4
        '
        'colMedicareReferenceNumber
        '
        Me.colMedicareReferenceNumber.Caption = "Medicare IRN"
        Me.colMedicareReferenceNumber.FieldName = "MedicareReferenceNumber"
        Me.colMedicareReferenceNumber.Name = "colMedicareReferenceNumber"
        Me.colMedicareReferenceNumber.Visible = True
        Me.colMedicareReferenceNumber.VisibleIndex = 5
        '
        'colHealthFundMemberID
        '
        Me.colHealthFundMemberID.Caption = "DVA Number"
        Me.colHealthFundMemberID.FieldName = "HealthFundMemberID"
        Me.colHealthFundMemberID.Name = "colHealthFundMemberID"
        Me.colHealthFundMemberID.Visible = True
        Me.colHealthFundMemberID.VisibleIndex = 6
        '
        'colHealthIdentifier
        '
        Me.colHealthIdentifier.Caption = "Health Identifier (IHI)"
        Me.colHealthIdentifier.FieldName = "HealthIdentifier"
        Me.colHealthIdentifier.Name = "colHealthIdentifier"
        Me.colHealthIdentifier.Visible = True
        Me.colHealthIdentifier.VisibleIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Alert
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 73)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'LabelBlurb
        '
        Me.LabelBlurb.Location = New System.Drawing.Point(82, 36)
        Me.LabelBlurb.Name = "LabelBlurb"
        Me.LabelBlurb.Size = New System.Drawing.Size(434, 73)
        Me.LabelBlurb.TabIndex = 4
        Me.LabelBlurb.Text = "Label1"
        '
        'LabelBlurbHeader
        '
        Me.LabelBlurbHeader.AutoSize = True
        Me.LabelBlurbHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBlurbHeader.Location = New System.Drawing.Point(82, 12)
        Me.LabelBlurbHeader.Name = "LabelBlurbHeader"
        Me.LabelBlurbHeader.Size = New System.Drawing.Size(45, 13)
        Me.LabelBlurbHeader.TabIndex = 5
        Me.LabelBlurbHeader.Text = "Label1"
        '
        'HealthIdentifierAlertForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 287)
        Me.Controls.Add(Me.LabelBlurbHeader)
        Me.Controls.Add(Me.LabelBlurb)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GridClientInfo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HealthIdentifierAlertForm"
        Me.Text = "Health Identifier Alert"
        CType(Me.GridClientInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridClientInfo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateOfBirth As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colGender As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicareNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMedicareReferenceNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundMemberID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthIdentifier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LabelBlurb As Label
    Friend WithEvents LabelBlurbHeader As Label
End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HealthFundView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.colSystem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.HealthFundBindingSource = New System.Windows.Forms.BindingSource()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colHealthFundGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHealthFund = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colHealthFundID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHFDigits = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colCSCSettlement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEnabled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBankName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthFundBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'colSystem
        '
        Me.colSystem.Caption = "System"
        Me.colSystem.FieldName = "System"
        Me.colSystem.Name = "colSystem"
        Me.colSystem.OptionsColumn.AllowEdit = False
        Me.colSystem.Visible = True
        Me.colSystem.VisibleIndex = 5
        Me.colSystem.Width = 95
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.HealthFundBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.RepositoryItemTextEdit3})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(408, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colHealthFundGUID, Me.colHealthFund, Me.colHealthFundID, Me.colHFDigits, Me.colCSCSettlement, Me.colEnabled, Me.colSystem})
        StyleFormatCondition1.Appearance.BackColor = System.Drawing.Color.Silver
        StyleFormatCondition1.Appearance.Options.UseBackColor = True
        StyleFormatCondition1.ApplyToRow = True
        StyleFormatCondition1.Column = Me.colSystem
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Equal
        StyleFormatCondition1.Value1 = True
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        '
        'colHealthFundGUID
        '
        Me.colHealthFundGUID.Caption = "HealthFundGUID"
        Me.colHealthFundGUID.FieldName = "HealthFundGUID"
        Me.colHealthFundGUID.Name = "colHealthFundGUID"
        '
        'colHealthFund
        '
        Me.colHealthFund.Caption = "Health Fund"
        Me.colHealthFund.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.colHealthFund.FieldName = "HealthFund_"
        Me.colHealthFund.Name = "colHealthFund"
        Me.colHealthFund.Visible = True
        Me.colHealthFund.VisibleIndex = 0
        Me.colHealthFund.Width = 220
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.MaxLength = 50
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'colHealthFundID
        '
        Me.colHealthFundID.Caption = "HealthFund ID"
        Me.colHealthFundID.ColumnEdit = Me.RepositoryItemTextEdit3
        Me.colHealthFundID.FieldName = "HealthFundID"
        Me.colHealthFundID.Name = "colHealthFundID"
        Me.colHealthFundID.Visible = True
        Me.colHealthFundID.VisibleIndex = 1
        '
        'colHFDigits
        '
        Me.colHFDigits.Caption = "HealthFund Digits"
        Me.colHFDigits.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.colHFDigits.FieldName = "HFDigits"
        Me.colHFDigits.Name = "colHFDigits"
        Me.colHFDigits.OptionsColumn.AllowSize = False
        Me.colHFDigits.Visible = True
        Me.colHFDigits.VisibleIndex = 2
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Mask.EditMask = "0000"
        Me.RepositoryItemTextEdit2.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit2.MaxLength = 4
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'colCSCSettlement
        '
        Me.colCSCSettlement.Caption = "CSC Settlement"
        Me.colCSCSettlement.FieldName = "CSCSettlement"
        Me.colCSCSettlement.Name = "colCSCSettlement"
        Me.colCSCSettlement.Visible = True
        Me.colCSCSettlement.VisibleIndex = 3
        '
        'colEnabled
        '
        Me.colEnabled.Caption = "Enabled"
        Me.colEnabled.FieldName = "Enabled"
        Me.colEnabled.Name = "colEnabled"
        Me.colEnabled.Visible = True
        Me.colEnabled.VisibleIndex = 4
        '
        'colBankID
        '
        Me.colBankID.Caption = "BankID"
        Me.colBankID.FieldName = "BankID"
        Me.colBankID.Name = "colBankID"
        '
        'colBankName
        '
        Me.colBankName.Caption = "Bank Name"
        Me.colBankName.FieldName = "BankName"
        Me.colBankName.Name = "colBankName"
        Me.colBankName.Visible = True
        Me.colBankName.VisibleIndex = 0
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RepositoryItemTextEdit3.Mask.EditMask = "PHF00000"
        Me.RepositoryItemTextEdit3.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEdit3.MaxLength = 8
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'HealthFundView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "HealthFundView"
        Me.Size = New System.Drawing.Size(408, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthFundBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colBankID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBankName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HealthFundBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colHealthFundGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFund As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colEnabled As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSystem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHealthFundID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHFDigits As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCSCSettlement As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
End Namespace

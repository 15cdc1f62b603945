Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientAccessGrid
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.grdPermitted = New DevExpress.XtraGrid.GridControl()
        Me.gvPermitted = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientAccessGUID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrimaryPractitioner1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkPrimary = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colConsultations1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHistory1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDemographics1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocuments = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colManualUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.grdPermitted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPermitted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPermitted
        '
        Me.grdPermitted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPermitted.Location = New System.Drawing.Point(0, 0)
        Me.grdPermitted.MainView = Me.gvPermitted
        Me.grdPermitted.MinimumSize = New System.Drawing.Size(240, 293)
        Me.grdPermitted.Name = "grdPermitted"
        Me.grdPermitted.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkPrimary})
        Me.grdPermitted.ShowOnlyPredefinedDetails = True
        Me.grdPermitted.Size = New System.Drawing.Size(738, 466)
        Me.grdPermitted.TabIndex = 5
        Me.grdPermitted.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPermitted})
        '
        'gvPermitted
        '
        Me.gvPermitted.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientAccessGUID1, Me.colUserID1, Me.colPrimaryPractitioner1, Me.colConsultations1, Me.colHistory1, Me.colDemographics1, Me.colDocuments, Me.colManualUpdate})
        Me.gvPermitted.GridControl = Me.grdPermitted
        Me.gvPermitted.Name = "gvPermitted"
        Me.gvPermitted.OptionsView.ShowGroupPanel = False
        Me.gvPermitted.OptionsView.ShowIndicator = False
        '
        'colClientAccessGUID1
        '
        Me.colClientAccessGUID1.Caption = "ClientAccessGUID"
        Me.colClientAccessGUID1.FieldName = "ClientAccessGUID"
        Me.colClientAccessGUID1.Name = "colClientAccessGUID1"
        '
        'colUserID1
        '
        Me.colUserID1.Caption = "User"
        Me.colUserID1.FieldName = "User.UserID"
        Me.colUserID1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colUserID1.Name = "colUserID1"
        Me.colUserID1.OptionsColumn.AllowEdit = False
        Me.colUserID1.Visible = True
        Me.colUserID1.VisibleIndex = 0
        Me.colUserID1.Width = 187
        '
        'colPrimaryPractitioner1
        '
        Me.colPrimaryPractitioner1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrimaryPractitioner1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrimaryPractitioner1.Caption = "Primary"
        Me.colPrimaryPractitioner1.ColumnEdit = Me.chkPrimary
        Me.colPrimaryPractitioner1.FieldName = "PrimaryPractitioner"
        Me.colPrimaryPractitioner1.Image = My.Resources.Resources.information
        Me.colPrimaryPractitioner1.Name = "colPrimaryPractitioner1"
        Me.colPrimaryPractitioner1.ToolTip = "Primary Practitioner"
        Me.colPrimaryPractitioner1.Visible = True
        Me.colPrimaryPractitioner1.VisibleIndex = 1
        Me.colPrimaryPractitioner1.Width = 93
        '
        'chkPrimary
        '
        Me.chkPrimary.AutoHeight = False
        Me.chkPrimary.Name = "chkPrimary"
        '
        'colConsultations1
        '
        Me.colConsultations1.Caption = "Consultations"
        Me.colConsultations1.FieldName = "Consultations"
        Me.colConsultations1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colConsultations1.Image = My.Resources.Resources.information
        Me.colConsultations1.Name = "colConsultations1"
        Me.colConsultations1.Visible = True
        Me.colConsultations1.VisibleIndex = 2
        Me.colConsultations1.Width = 112
        '
        'colHistory1
        '
        Me.colHistory1.Caption = "History"
        Me.colHistory1.FieldName = "History"
        Me.colHistory1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colHistory1.Image = My.Resources.Resources.information
        Me.colHistory1.Name = "colHistory1"
        Me.colHistory1.Visible = True
        Me.colHistory1.VisibleIndex = 3
        Me.colHistory1.Width = 112
        '
        'colDemographics1
        '
        Me.colDemographics1.Caption = "Demographics"
        Me.colDemographics1.FieldName = "Demographics"
        Me.colDemographics1.FilterMode = DevExpress.XtraGrid.ColumnFilterMode.DisplayText
        Me.colDemographics1.Image = My.Resources.Resources.information
        Me.colDemographics1.Name = "colDemographics1"
        Me.colDemographics1.Visible = True
        Me.colDemographics1.VisibleIndex = 5
        Me.colDemographics1.Width = 112
        '
        'colDocuments
        '
        Me.colDocuments.Caption = "Documents/Emails"
        Me.colDocuments.FieldName = "Documents"
        Me.colDocuments.Image = My.Resources.Resources.information
        Me.colDocuments.Name = "colDocuments"
        Me.colDocuments.Visible = True
        Me.colDocuments.VisibleIndex = 4
        Me.colDocuments.Width = 120
        '
        'colManualUpdate
        '
        Me.colManualUpdate.Caption = "ManualUpdate"
        Me.colManualUpdate.FieldName = "ManualUpdate"
        Me.colManualUpdate.Name = "colManualUpdate"
        Me.colManualUpdate.OptionsColumn.ShowInCustomizationForm = False
        '
        'ClientAccessGrid
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdPermitted)
        Me.Name = "ClientAccessGrid"
        Me.Size = New System.Drawing.Size(738, 466)
        CType(Me.grdPermitted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPermitted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdPermitted As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPermitted As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientAccessGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrimaryPractitioner1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPrimary As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colConsultations1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHistory1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDemographics1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDocuments As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colManualUpdate As DevExpress.XtraGrid.Columns.GridColumn

End Class
End Namespace

Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AccountView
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
        Me.components = New System.ComponentModel.Container()
        Me.MaintenanceGridControl = New DevExpress.XtraGrid.GridControl()
        Me.AccountBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAccountID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountAbbreviation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddConsultColour = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.ddItemSellPrice = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repoNameTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repoAbbrevationTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repoDescriptionTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddConsultColour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddItemSellPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoNameTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoAbbrevationTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoDescriptionTE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MaintenanceGridControl
        '
        Me.MaintenanceGridControl.DataSource = Me.AccountBindingSource
        Me.MaintenanceGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaintenanceGridControl.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceGridControl.MainView = Me.GridView1
        Me.MaintenanceGridControl.Name = "MaintenanceGridControl"
        Me.MaintenanceGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddItemSellPrice, Me.ddConsultColour, Me.repoNameTE, Me.repoAbbrevationTE, Me.repoDescriptionTE})
        Me.MaintenanceGridControl.Size = New System.Drawing.Size(585, 341)
        Me.MaintenanceGridControl.TabIndex = 1
        Me.MaintenanceGridControl.UseEmbeddedNavigator = True
        Me.MaintenanceGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'AccountBindingSource
        '
        Me.AccountBindingSource.DataMember = "Account"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAccountID, Me.colAccountName, Me.colAccountAbbreviation, Me.colAccountDescription, Me.colAccountTypeID, Me.colAccountColour})
        Me.GridView1.GridControl = Me.MaintenanceGridControl
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colAccountID
        '
        Me.colAccountID.Caption = "Account ID"
        Me.colAccountID.FieldName = "AccountGUID"
        Me.colAccountID.Name = "colAccountID"
        '
        'colAccountName
        '
        Me.colAccountName.Caption = "Product Category"
        Me.colAccountName.ColumnEdit = Me.repoNameTE
        Me.colAccountName.FieldName = "AccountName"
        Me.colAccountName.Name = "colAccountName"
        Me.colAccountName.Visible = True
        Me.colAccountName.VisibleIndex = 0
        '
        'colAccountAbbreviation
        '
        Me.colAccountAbbreviation.Caption = "Category/Account Code"
        Me.colAccountAbbreviation.ColumnEdit = Me.repoAbbrevationTE
        Me.colAccountAbbreviation.FieldName = "AccountAbbreviation"
        Me.colAccountAbbreviation.Name = "colAccountAbbreviation"
        Me.colAccountAbbreviation.ToolTip = "Used as Account Code in Accounting packages such as MYOB"
        Me.colAccountAbbreviation.Visible = True
        Me.colAccountAbbreviation.VisibleIndex = 1
        '
        'colAccountDescription
        '
        Me.colAccountDescription.Caption = "Category Description"
        Me.colAccountDescription.ColumnEdit = Me.repoDescriptionTE
        Me.colAccountDescription.FieldName = "AccountDescription"
        Me.colAccountDescription.Name = "colAccountDescription"
        Me.colAccountDescription.Visible = True
        Me.colAccountDescription.VisibleIndex = 2
        '
        'colAccountTypeID
        '
        Me.colAccountTypeID.Caption = "Account Type ID"
        Me.colAccountTypeID.FieldName = "AccountTypeID"
        Me.colAccountTypeID.Name = "colAccountTypeID"
        '
        'colAccountColour
        '
        Me.colAccountColour.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccountColour.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAccountColour.Caption = "Colour"
        Me.colAccountColour.ColumnEdit = Me.ddConsultColour
        Me.colAccountColour.FieldName = "AccountColour"
        Me.colAccountColour.Name = "colAccountColour"
        Me.colAccountColour.ToolTip = "Colour used in drop down lists to define a Category (eg. Appointment Edit screen" &
    ")"
        Me.colAccountColour.Visible = True
        Me.colAccountColour.VisibleIndex = 3
        '
        'ddConsultColour
        '
        Me.ddConsultColour.AutoHeight = False
        Me.ddConsultColour.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddConsultColour.ColorAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddConsultColour.Name = "ddConsultColour"
        Me.ddConsultColour.StoreColorAsInteger = True
        Me.ddConsultColour.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        '
        'ddItemSellPrice
        '
        Me.ddItemSellPrice.AutoHeight = False
        Me.ddItemSellPrice.Mask.EditMask = "c"
        Me.ddItemSellPrice.Mask.UseMaskAsDisplayFormat = True
        Me.ddItemSellPrice.Name = "ddItemSellPrice"
        '
        'repoNameTE
        '
        Me.repoNameTE.AutoHeight = False
        Me.repoNameTE.MaxLength = 50
        Me.repoNameTE.Name = "repoNameTE"
        '
        'repoAbbrevationTE
        '
        Me.repoAbbrevationTE.AutoHeight = False
        Me.repoAbbrevationTE.MaxLength = 10
        Me.repoAbbrevationTE.Name = "repoAbbrevationTE"
        '
        'repoDescriptionTE
        '
        Me.repoDescriptionTE.AutoHeight = False
        Me.repoDescriptionTE.MaxLength = 255
        Me.repoDescriptionTE.Name = "repoDescriptionTE"
        '
        'AccountView
        '
        Me.Controls.Add(Me.MaintenanceGridControl)
        Me.Name = "AccountView"
        Me.Size = New System.Drawing.Size(585, 341)
        CType(Me.MaintenanceGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddConsultColour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddItemSellPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoNameTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoAbbrevationTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoDescriptionTE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaintenanceGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ddItemSellPrice As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ddConsultColour As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents AccountBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents colAccountID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountAbbreviation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccountColour As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repoNameTE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoAbbrevationTE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repoDescriptionTE As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
End Namespace

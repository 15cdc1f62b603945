Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ClientAccessView
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btOK = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnNotPermitted = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPermitted = New DevExpress.XtraEditors.SimpleButton()
        Me.grdNotPermitted = New DevExpress.XtraGrid.GridControl()
        Me.gvNotPermitted = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientAccessGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrimaryPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultations = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHistory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDemographics = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SplitterItem2 = New DevExpress.XtraLayout.SplitterItem()
        Me.colClientAccessGUID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrimaryPractitioner1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkPrimary = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colConsultations1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colHistory1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDemographics1 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.grdNotPermitted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvNotPermitted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrimary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnCancel)
        Me.LayoutControl1.Controls.Add(Me.btOK)
        Me.LayoutControl1.Controls.Add(Me.PanelControl1)
        Me.LayoutControl1.Controls.Add(Me.grdNotPermitted)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1137, 230, 539, 463)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(972, 534)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.My.Resources.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(785, 500)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(175, 22)
        Me.btnCancel.StyleController = Me.LayoutControl1
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'btOK
        '
        Me.btOK.Image = Global.My.Resources.Resources.ok_16
        Me.btOK.Location = New System.Drawing.Point(611, 500)
        Me.btOK.Name = "btOK"
        Me.btOK.Size = New System.Drawing.Size(170, 22)
        Me.btOK.StyleController = Me.LayoutControl1
        Me.btOK.TabIndex = 7
        Me.btOK.Text = "&OK"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.btnNotPermitted)
        Me.PanelControl1.Controls.Add(Me.btnPermitted)
        Me.PanelControl1.Location = New System.Drawing.Point(212, 12)
        Me.PanelControl1.MinimumSize = New System.Drawing.Size(50, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(78, 484)
        Me.PanelControl1.TabIndex = 6
        '
        'btnNotPermitted
        '
        Me.btnNotPermitted.Location = New System.Drawing.Point(14, 152)
        Me.btnNotPermitted.Name = "btnNotPermitted"
        Me.btnNotPermitted.Size = New System.Drawing.Size(46, 23)
        Me.btnNotPermitted.TabIndex = 0
        Me.btnNotPermitted.Text = "<"
        '
        'btnPermitted
        '
        Me.btnPermitted.Location = New System.Drawing.Point(14, 109)
        Me.btnPermitted.Name = "btnPermitted"
        Me.btnPermitted.Size = New System.Drawing.Size(46, 23)
        Me.btnPermitted.TabIndex = 0
        Me.btnPermitted.Text = ">"
        '
        'grdNotPermitted
        '
        Me.grdNotPermitted.Location = New System.Drawing.Point(12, 28)
        Me.grdNotPermitted.MainView = Me.gvNotPermitted
        Me.grdNotPermitted.MinimumSize = New System.Drawing.Size(100, 293)
        Me.grdNotPermitted.Name = "grdNotPermitted"
        Me.grdNotPermitted.ShowOnlyPredefinedDetails = True
        Me.grdNotPermitted.Size = New System.Drawing.Size(191, 468)
        Me.grdNotPermitted.TabIndex = 4
        Me.grdNotPermitted.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvNotPermitted})
        '
        'gvNotPermitted
        '
        Me.gvNotPermitted.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientAccessGUID, Me.colUserID, Me.colPrimaryPractitioner, Me.colConsultations, Me.colHistory, Me.colDemographics})
        Me.gvNotPermitted.GridControl = Me.grdNotPermitted
        Me.gvNotPermitted.Name = "gvNotPermitted"
        Me.gvNotPermitted.OptionsView.ShowGroupPanel = False
        Me.gvNotPermitted.OptionsView.ShowIndicator = False
        '
        'colClientAccessGUID
        '
        Me.colClientAccessGUID.Caption = "ClientAccessGUID"
        Me.colClientAccessGUID.Name = "colClientAccessGUID"
        '
        'colUserID
        '
        Me.colUserID.Caption = "User"
        Me.colUserID.FieldName = "User.UserID"
        Me.colUserID.Name = "colUserID"
        Me.colUserID.OptionsColumn.AllowEdit = False
        Me.colUserID.Visible = True
        Me.colUserID.VisibleIndex = 0
        '
        'colPrimaryPractitioner
        '
        Me.colPrimaryPractitioner.Caption = "PrimaryPractitioner"
        Me.colPrimaryPractitioner.FieldName = "PrimaryPractitioner"
        Me.colPrimaryPractitioner.Name = "colPrimaryPractitioner"
        '
        'colConsultations
        '
        Me.colConsultations.Caption = "Consultations"
        Me.colConsultations.Name = "colConsultations"
        '
        'colHistory
        '
        Me.colHistory.Caption = "History"
        Me.colHistory.Name = "colHistory"
        '
        'colDemographics
        '
        Me.colDemographics.Caption = "Demographics"
        Me.colDemographics.Name = "colDemographics"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.SplitterItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 534)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.grdNotPermitted
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(100, 313)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 488)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Not permitted"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.PanelControl1
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(82, 0)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(82, 5)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(82, 488)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Location = New System.Drawing.Point(282, 0)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(104, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(670, 488)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "Permitted"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(66, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btOK
        Me.LayoutControlItem4.Location = New System.Drawing.Point(599, 488)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnCancel
        Me.LayoutControlItem5.Location = New System.Drawing.Point(773, 488)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(179, 26)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 488)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(599, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SplitterItem2
        '
        Me.SplitterItem2.AllowHotTrack = True
        Me.SplitterItem2.Location = New System.Drawing.Point(195, 0)
        Me.SplitterItem2.Name = "SplitterItem2"
        Me.SplitterItem2.Size = New System.Drawing.Size(5, 488)
        '
        'colClientAccessGUID1
        '
        Me.colClientAccessGUID1.Name = "colClientAccessGUID1"
        '
        'colPrimaryPractitioner1
        '
        Me.colPrimaryPractitioner1.Name = "colPrimaryPractitioner1"
        '
        'chkPrimary
        '
        Me.chkPrimary.Name = "chkPrimary"
        '
        'colConsultations1
        '
        Me.colConsultations1.Name = "colConsultations1"
        '
        'colHistory1
        '
        Me.colHistory1.Name = "colHistory1"
        '
        'colDemographics1
        '
        Me.colDemographics1.Name = "colDemographics1"
        '
        'ClientAccessView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 534)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientAccessView"
        Me.Text = "Client Details Access (Clinical Notes etc)"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.grdNotPermitted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvNotPermitted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrimary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNotPermitted As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPermitted As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colClientAccessGUID1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrimaryPractitioner1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPrimary As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colConsultations1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents grdNotPermitted As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvNotPermitted As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientAccessGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrimaryPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsultations As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colHistory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDemographics As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHistory1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDemographics1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem2 As DevExpress.XtraLayout.SplitterItem
End Class
End Namespace

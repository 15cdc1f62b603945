Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BaseMaintenance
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseMaintenance))
        Me.pnlFooter = New DevExpress.XtraEditors.PanelControl()
        Me.btnRelatedRecords = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.DataNavigator1 = New DevExpress.XtraEditors.DataNavigator()
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlHeader = New DevExpress.XtraEditors.PanelControl()
        Me.chkAutofilter = New DevExpress.XtraEditors.CheckEdit()
        Me.icoMaintenance = New DevExpress.XtraEditors.PictureEdit()
        Me.lblDescription = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl()
        Me.MaintenanceItemsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFooter.SuspendLayout()
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        CType(Me.chkAutofilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icoMaintenance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenanceItemsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnRelatedRecords)
        Me.pnlFooter.Controls.Add(Me.SimpleButton2)
        Me.pnlFooter.Controls.Add(Me.btnExcel)
        Me.pnlFooter.Controls.Add(Me.DataNavigator1)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.btnApply)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 367)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(654, 40)
        Me.pnlFooter.TabIndex = 0
        '
        'btnRelatedRecords
        '
        Me.btnRelatedRecords.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRelatedRecords.Image = My.Resources.link_16
        Me.btnRelatedRecords.Location = New System.Drawing.Point(288, 6)
        Me.btnRelatedRecords.Name = "btnRelatedRecords"
        Me.btnRelatedRecords.Size = New System.Drawing.Size(110, 23)
        ToolTipTitleItem1.Appearance.Image = My.Resources.link_16
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.link_16
        ToolTipTitleItem1.Text = "Linked Records"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Select a record from the list and Click this button to show all the records in th" & _
    "e system that are linked."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnRelatedRecords.SuperTip = SuperToolTip1
        Me.btnRelatedRecords.TabIndex = 4
        Me.btnRelatedRecords.Text = "Linked records"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Image = My.Resources.printer_16
        Me.SimpleButton2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton2.Location = New System.Drawing.Point(3, 7)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 3
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.excel16
        Me.btnExcel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnExcel.Location = New System.Drawing.Point(87, 7)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(78, 23)
        Me.btnExcel.TabIndex = 2
        '
        'DataNavigator1
        '
        Me.DataNavigator1.Buttons.EndEdit.Visible = False
        Me.DataNavigator1.Buttons.NextPage.Visible = False
        Me.DataNavigator1.Buttons.PrevPage.Visible = False
        Me.DataNavigator1.Location = New System.Drawing.Point(6, 6)
        Me.DataNavigator1.Name = "DataNavigator1"
        Me.DataNavigator1.Size = New System.Drawing.Size(192, 24)
        Me.DataNavigator1.TabIndex = 1
        Me.DataNavigator1.Text = "DataNavigator1"
        Me.DataNavigator1.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Image = My.Resources.ok_16
        Me.btnOK.Location = New System.Drawing.Point(404, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Image = My.Resources.cancel_16
        Me.btnCancel.Location = New System.Drawing.Point(485, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(566, 6)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 23)
        Me.btnApply.TabIndex = 0
        Me.btnApply.Text = "&Apply"
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.chkAutofilter)
        Me.pnlHeader.Controls.Add(Me.icoMaintenance)
        Me.pnlHeader.Controls.Add(Me.lblDescription)
        Me.pnlHeader.Controls.Add(Me.lblTitle)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(654, 41)
        Me.pnlHeader.TabIndex = 1
        '
        'chkAutofilter
        '
        Me.chkAutofilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutofilter.Location = New System.Drawing.Point(483, 11)
        Me.chkAutofilter.Name = "chkAutofilter"
        Me.chkAutofilter.Properties.Caption = "Show Filter Row"
        Me.chkAutofilter.Size = New System.Drawing.Size(133, 21)
        Me.chkAutofilter.TabIndex = 3
        '
        'icoMaintenance
        '
        Me.icoMaintenance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.icoMaintenance.Location = New System.Drawing.Point(622, 5)
        Me.icoMaintenance.Name = "icoMaintenance"
        Me.icoMaintenance.Properties.ReadOnly = True
        Me.icoMaintenance.Properties.ShowMenu = False
        Me.icoMaintenance.Size = New System.Drawing.Size(27, 27)
        Me.icoMaintenance.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(212, 14)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(141, 13)
        Me.lblDescription.TabIndex = 1
        Me.lblDescription.Text = "Descriptive Text goes here..."
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(6, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(35, 23)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title"
        '
        'PanelControl1
        '
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 41)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(654, 326)
        Me.PanelControl1.TabIndex = 2
        '
        'BaseMaintenance
        '
        Me.ClientSize = New System.Drawing.Size(654, 407)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.pnlFooter)
        Me.Name = "BaseMaintenance"
        Me.Text = "Maintenance"
        CType(Me.pnlFooter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFooter.ResumeLayout(False)
        CType(Me.pnlHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        CType(Me.chkAutofilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icoMaintenance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenanceItemsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Public WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Public WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Public WithEvents pnlFooter As DevExpress.XtraEditors.PanelControl
    Public WithEvents pnlHeader As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaintenanceItemsBindingSource As System.Windows.Forms.BindingSource
    Public WithEvents DataNavigator1 As DevExpress.XtraEditors.DataNavigator
    Friend WithEvents icoMaintenance As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRelatedRecords As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAutofilter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
End Class
End Namespace

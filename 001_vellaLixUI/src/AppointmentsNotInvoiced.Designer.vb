Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentsNotInvoiced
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
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.lblFrom = New DevExpress.XtraEditors.LabelControl()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.lblTo = New DevExpress.XtraEditors.LabelControl()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnGo = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grdAppointments = New DevExpress.XtraGrid.GridControl()
        Me.gvAppointments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentStartTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItem = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.grdAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblFrom)
        Me.pnlTop.Controls.Add(Me.dteFrom)
        Me.pnlTop.Controls.Add(Me.lblTo)
        Me.pnlTop.Controls.Add(Me.dteTo)
        Me.pnlTop.Controls.Add(Me.btnGo)
        Me.pnlTop.Controls.Add(Me.btnPrintPreview)
        Me.pnlTop.Controls.Add(Me.btnPrint)
        Me.pnlTop.Controls.Add(Me.btnExcel)
        Me.pnlTop.Controls.Add(Me.btnClose)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(797, 40)
        Me.pnlTop.TabIndex = 0
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(8, 12)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 13)
        Me.lblFrom.Text = "From"
        Me.lblFrom.TabIndex = 0
        '
        'dteFrom
        '
        Me.dteFrom.Location = New System.Drawing.Point(48, 9)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteFrom.Size = New System.Drawing.Size(100, 20)
        Me.dteFrom.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(153, 12)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.Text = "To"
        Me.lblTo.TabIndex = 2
        '
        'dteTo
        '
        Me.dteTo.Location = New System.Drawing.Point(183, 9)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteTo.Size = New System.Drawing.Size(100, 20)
        Me.dteTo.TabIndex = 3
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(288, 8)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(85, 23)
        Me.btnGo.TabIndex = 4
        Me.btnGo.Text = "Go"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(378, 8)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(85, 23)
        Me.btnPrintPreview.TabIndex = 5
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(468, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(85, 23)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(558, 8)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(85, 23)
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "Excel"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(648, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        '
        'grdAppointments
        '
        Me.grdAppointments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAppointments.Location = New System.Drawing.Point(0, 40)
        Me.grdAppointments.MainView = Me.gvAppointments
        Me.grdAppointments.Name = "grdAppointments"
        Me.grdAppointments.Size = New System.Drawing.Size(797, 399)
        Me.grdAppointments.TabIndex = 1
        Me.grdAppointments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAppointments})
        '
        'gvAppointments
        '
        Me.gvAppointments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientName, Me.colAppointmentStartTime, Me.colPractitioner, Me.colItem})
        Me.gvAppointments.GridControl = Me.grdAppointments
        Me.gvAppointments.Name = "gvAppointments"
        Me.gvAppointments.OptionsBehavior.Editable = False
        Me.gvAppointments.OptionsView.ShowGroupPanel = False
        Me.gvAppointments.ViewCaption = "Appointments Not Invoiced"
        '
        'colClientName
        '
        Me.colClientName.Caption = "Client"
        Me.colClientName.FieldName = "ClientName"
        Me.colClientName.Name = "colClientName"
        Me.colClientName.Visible = True
        Me.colClientName.VisibleIndex = 0
        '
        'colAppointmentStartTime
        '
        Me.colAppointmentStartTime.Caption = "Appointment"
        Me.colAppointmentStartTime.FieldName = "AppointmentStartTime"
        Me.colAppointmentStartTime.Name = "colAppointmentStartTime"
        Me.colAppointmentStartTime.Visible = True
        Me.colAppointmentStartTime.VisibleIndex = 1
        '
        'colPractitioner
        '
        Me.colPractitioner.Caption = "Practitioner"
        Me.colPractitioner.FieldName = "Practitioner"
        Me.colPractitioner.Name = "colPractitioner"
        Me.colPractitioner.Visible = True
        Me.colPractitioner.VisibleIndex = 2
        '
        'colItem
        '
        Me.colItem.Caption = "Item"
        Me.colItem.FieldName = "Item"
        Me.colItem.Name = "colItem"
        Me.colItem.Visible = True
        Me.colItem.VisibleIndex = 3
        '
        'AppointmentsNotInvoiced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 439)
        Me.Controls.Add(Me.grdAppointments)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "AppointmentsNotInvoiced"
        Me.Text = "Appointments Not Invoiced"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.grdAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFrom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteFrom As DevExpress.XtraEditors.DateEdit
    Friend WithEvents lblTo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dteTo As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnGo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdAppointments As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAppointments As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colClientName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAppointmentStartTime As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colItem As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

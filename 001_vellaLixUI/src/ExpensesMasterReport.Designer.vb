Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpensesMasterReport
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
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.grdExpenses = New DevExpress.XtraGrid.GridControl()
        Me.gvExpenses = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colCategoryExpense = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIsCapital = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.grdExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvExpenses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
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
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(8, 8)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(85, 23)
        Me.btnPrintPreview.TabIndex = 0
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(98, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(85, 23)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(188, 8)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(85, 23)
        Me.btnExcel.TabIndex = 2
        Me.btnExcel.Text = "Excel"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(278, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        '
        'grdExpenses
        '
        Me.grdExpenses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdExpenses.Location = New System.Drawing.Point(0, 40)
        Me.grdExpenses.MainView = Me.gvExpenses
        Me.grdExpenses.Name = "grdExpenses"
        Me.grdExpenses.Size = New System.Drawing.Size(797, 399)
        Me.grdExpenses.TabIndex = 1
        Me.grdExpenses.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvExpenses})
        '
        'gvExpenses
        '
        Me.gvExpenses.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCategoryExpense, Me.colIsCapital})
        Me.gvExpenses.GridControl = Me.grdExpenses
        Me.gvExpenses.Name = "gvExpenses"
        Me.gvExpenses.OptionsBehavior.Editable = False
        Me.gvExpenses.OptionsView.ShowGroupPanel = False
        Me.gvExpenses.ViewCaption = "Expenses Master Report"
        '
        'colCategoryExpense
        '
        Me.colCategoryExpense.Caption = "Expense Category"
        Me.colCategoryExpense.FieldName = "CategoryExpense"
        Me.colCategoryExpense.Name = "colCategoryExpense"
        Me.colCategoryExpense.Visible = True
        Me.colCategoryExpense.VisibleIndex = 0
        '
        'colIsCapital
        '
        Me.colIsCapital.Caption = "Capital"
        Me.colIsCapital.FieldName = "IsCapital"
        Me.colIsCapital.Name = "colIsCapital"
        Me.colIsCapital.Visible = True
        Me.colIsCapital.VisibleIndex = 1
        '
        'ExpensesMasterReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(797, 439)
        Me.Controls.Add(Me.grdExpenses)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "ExpensesMasterReport"
        Me.Text = "Expenses Master Report"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.grdExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvExpenses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnPrintPreview As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdExpenses As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvExpenses As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colCategoryExpense As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIsCapital As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

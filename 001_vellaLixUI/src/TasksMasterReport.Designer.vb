Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TasksMasterReport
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
        Me.grdReport = New DevExpress.XtraGrid.GridControl()
        Me.gvReport = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colTaskGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFirstName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTemplateName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserIDs = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateCompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.grdReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvReport, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.pnlTop.Size = New System.Drawing.Size(900, 40)
        Me.pnlTop.TabIndex = 0
        '
        'lblFrom
        '
        Me.lblFrom.Location = New System.Drawing.Point(10, 13)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 13)
        Me.lblFrom.TabIndex = 0
        Me.lblFrom.Text = "From"
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(48, 9)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Size = New System.Drawing.Size(100, 20)
        Me.dteFrom.TabIndex = 1
        '
        'lblTo
        '
        Me.lblTo.Location = New System.Drawing.Point(156, 13)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.TabIndex = 2
        Me.lblTo.Text = "To"
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(184, 9)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Size = New System.Drawing.Size(100, 20)
        Me.dteTo.TabIndex = 3
        '
        'btnGo
        '
        Me.btnGo.Location = New System.Drawing.Point(292, 9)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(75, 23)
        Me.btnGo.TabIndex = 4
        Me.btnGo.Text = "Go"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(375, 9)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(90, 23)
        Me.btnPrintPreview.TabIndex = 5
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(473, 9)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"
        '
        'btnExcel
        '
        Me.btnExcel.Location = New System.Drawing.Point(556, 9)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(75, 23)
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "Excel"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(639, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        '
        'grdReport
        '
        Me.grdReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReport.Location = New System.Drawing.Point(0, 40)
        Me.grdReport.MainView = Me.gvReport
        Me.grdReport.Name = "grdReport"
        Me.grdReport.Size = New System.Drawing.Size(900, 460)
        Me.grdReport.TabIndex = 1
        Me.grdReport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvReport})
        '
        'gvReport
        '
        Me.gvReport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskGUID, Me.colClientGUID, Me.colDateDue, Me.colLastName, Me.colFirstName, Me.colTemplateName, Me.colMessage, Me.colUserIDs, Me.colDateCreated, Me.colCompleted, Me.colDateCompleted})
        Me.gvReport.GridControl = Me.grdReport
        Me.gvReport.Name = "gvReport"
        Me.gvReport.OptionsBehavior.Editable = False
        Me.gvReport.OptionsView.ShowFooter = True
        '
        'colTaskGUID
        '
        Me.colTaskGUID.Caption = "Task GUID"
        Me.colTaskGUID.FieldName = "TaskGUID"
        Me.colTaskGUID.Name = "colTaskGUID"
        Me.colTaskGUID.Visible = False
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client GUID"
        Me.colClientGUID.FieldName = "ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.Visible = False
        '
        'colDateDue
        '
        Me.colDateDue.Caption = "Due"
        Me.colDateDue.DisplayFormat.FormatString = "d"
        Me.colDateDue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateDue.FieldName = "DateDue"
        Me.colDateDue.Name = "colDateDue"
        Me.colDateDue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "DateDue", "Count: {0}")})
        Me.colDateDue.Visible = True
        Me.colDateDue.VisibleIndex = 0
        '
        'colLastName
        '
        Me.colLastName.Caption = "Last Name"
        Me.colLastName.FieldName = "LastName"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.Visible = True
        Me.colLastName.VisibleIndex = 1
        '
        'colFirstName
        '
        Me.colFirstName.Caption = "First Name"
        Me.colFirstName.FieldName = "FirstName"
        Me.colFirstName.Name = "colFirstName"
        Me.colFirstName.Visible = True
        Me.colFirstName.VisibleIndex = 2
        '
        'colTemplateName
        '
        Me.colTemplateName.Caption = "Template"
        Me.colTemplateName.FieldName = "TemplateName"
        Me.colTemplateName.Name = "colTemplateName"
        Me.colTemplateName.Visible = True
        Me.colTemplateName.VisibleIndex = 3
        '
        'colMessage
        '
        Me.colMessage.Caption = "Message"
        Me.colMessage.FieldName = "Message"
        Me.colMessage.Name = "colMessage"
        Me.colMessage.Visible = True
        Me.colMessage.VisibleIndex = 4
        '
        'colUserIDs
        '
        Me.colUserIDs.Caption = "Assigned Users"
        Me.colUserIDs.FieldName = "UserIDs"
        Me.colUserIDs.Name = "colUserIDs"
        Me.colUserIDs.Visible = True
        Me.colUserIDs.VisibleIndex = 5
        '
        'colDateCreated
        '
        Me.colDateCreated.Caption = "Created"
        Me.colDateCreated.DisplayFormat.FormatString = "d"
        Me.colDateCreated.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateCreated.FieldName = "DateCreated"
        Me.colDateCreated.Name = "colDateCreated"
        Me.colDateCreated.Visible = True
        Me.colDateCreated.VisibleIndex = 6
        '
        'colCompleted
        '
        Me.colCompleted.Caption = "Completed"
        Me.colCompleted.FieldName = "Completed"
        Me.colCompleted.Name = "colCompleted"
        Me.colCompleted.Visible = True
        Me.colCompleted.VisibleIndex = 7
        '
        'colDateCompleted
        '
        Me.colDateCompleted.Caption = "Date Completed"
        Me.colDateCompleted.DisplayFormat.FormatString = "d"
        Me.colDateCompleted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colDateCompleted.FieldName = "DateCompleted"
        Me.colDateCompleted.Name = "colDateCompleted"
        Me.colDateCompleted.Visible = True
        Me.colDateCompleted.VisibleIndex = 8
        '
        'TasksMasterReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.grdReport)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "TasksMasterReport"
        Me.Text = "Tasks - Master Report"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        CType(Me.grdReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReport, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grdReport As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvReport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colTaskGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colClientGUID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateDue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFirstName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTemplateName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMessage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colUserIDs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateCreated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCompleted As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDateCompleted As DevExpress.XtraGrid.Columns.GridColumn
End Class
End Namespace

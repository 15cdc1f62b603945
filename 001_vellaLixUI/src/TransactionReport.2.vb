' Transaction report form that takes a date range, a report kind and a show-deleted flag, then has
' the TransactionsPresenter fill one of three grid views. LoadData checks the dates with
' ValidateInputs, swaps the grid's MainView to match the radio choice and calls the matching
' presenter fill method. The ITransactions properties are how the presenter reads the dates and
' hands over clients, payment types and the result DataSet. Layouts of five grid views are
' restored from the registry on Load and saved on closing under the same keys. A tooltip handler
' shows full payment text for one column.
Imports vellaLix.MPPresenter
Imports DevExpress.XtraScheduler
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security.Policy
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.UI
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Skins
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraCharts
Imports vellaLix.Data
Imports DevExpress.XtraScheduler.Keyboard
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraLayout


Namespace vellaLix.UI
Partial Public Class TransactionReport
    Inherits DevExpress.XtraEditors.XtraForm
    Implements MPPresenter.ITransactions

#Region "Methods"


    Private Sub LoadData()
        ' presenter is only created in the Load handler, so nothing runs before the form has
        ' loaded. ValidateInputs shows its own message box when it returns False.
        If presenter IsNot Nothing AndAlso ValidateInputs() Then
            ' The original cursor is kept so the Finally block can put it back even if a fill call
            ' throws.
            Dim curCurror = Cursor.Current
            Try
                Cursor.Current = Cursors.WaitCursor
                MainForm.ShowNewWaitDialog("Generating report...")

                ' Only 0, 1 and 2 are handled. Any other value changes neither the view nor the
                ' data, though the wait dialog still opens and closes.
                Select Case CType(rbTransactionDate.EditValue, Integer)
                    Case 0
                        'Invoices
                        grdTransactions.MainView = gvInvoices
                        presenter.FillInvoicesList(chkShowDeleted.Checked)
                    Case 1
                        'Payments
                        grdTransactions.MainView = gvPayments
                        presenter.FillPaymentsList(chkShowDeleted.Checked)
                    Case 2
                        'Extended Transaction List
                        grdTransactions.MainView = gvExtendedTransactionList
                        presenter.FillExtendedInvoicesPaymentsList(chkShowDeleted.Checked)
                End Select

            Finally
                ' This is in Finally so the wait dialog never stays open after a failed fill.
                MainForm.HideNewWaitDialog()
                Cursor.Current = curCurror
            End Try

        End If
    End Sub

#End Region

#Region "Properties"

    Public Property FromDate As String Implements MPPresenter.ITransactions.FromDate
        Get
            ' Only the date part is returned, so any time held by the editor is dropped.
            Return Format(dteFrom.DateTime, "yyyy-MM-dd")
        End Get
        Set(value As String)
            ' CDate parses with the current culture, and a string it cannot parse throws
            ' InvalidCastException.
            dteFrom.DateTime = CDate(value)
        End Set
    End Property

    Public Property ToDate As String Implements MPPresenter.ITransactions.ToDate
        Get
            Return Format(dteTo.DateTime, "yyyy-MM-dd")
        End Get
        Set(value As String)
            ' Adding 86399 seconds moves a midnight value to 23:59:59 of the same day, so the
            ' range covers that whole day. The getter still returns only the date.
            dteTo.DateTime = DateAdd(DateInterval.Second, 86399, CDate(value))
        End Set
    End Property

    Private Function ValidateInputs() As Boolean

        ' The 'To' date is checked first, so when both are missing only the 'To' message appears.
        If String.IsNullOrEmpty(ToDate) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.",
                                                       MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        If String.IsNullOrEmpty(FromDate) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.",
                                                       MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' Both sides are compared as whole dates, so a range that starts and ends on the same day
        ' passes. Only a 'To' before 'From' is rejected.
        If CType(ToDate, Date) < CType(FromDate, Date) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("'From' date must be prior to the 'To' date",
                                                       "Invalid Date Selected.", MessageBoxButtons.OK,
                                                       MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Private Sub btnLoad_Click(sender As Object, e As EventArgs) Handles btnLoad.Click
        LoadData()
    End Sub
    ''' <summary>
    ''' Sets Client Lookup to ClientList
    ''' </summary>
    Public WriteOnly Property ClientList() As ICollection(Of Data.UserVisibleClientList) Implements ITransactions.ClientList
        Set(value As ICollection(Of Data.UserVisibleClientList))
            Dim showLastFirst As Boolean = True
            With ddClientNames
                .DataSource = value
                ' The ClientNameLastFirst setting decides which name column shows and which one
                ' the lookup displays. Since showLastFirst is always True, only the setting
                ' matters.
                If My.MyApplication.MPS.ClientNameLastFirst Then
                    If showLastFirst Then
                        .Columns("ClientLastFirstName").Visible = True
                        .Columns("ClientFirstLastName").Visible = False
                        .DisplayMember = "ClientLastFirstName"
                    End If
                Else
                    .Columns("ClientLastFirstName").Visible = False
                    .Columns("ClientFirstLastName").Visible = True
                    .DisplayMember = "ClientFirstLastName"
                End If

                ' The lookup value is the client GUID, taken from the field's property name rather
                ' than a literal.
                .ValueMember = Client.Fields.ClientGUID.PropertyName
                .SortColumnIndex = 0
                .ShowHeader = False
            End With

        End Set
    End Property

    Public WriteOnly Property PaymentMethodList As XPCollection(Of Data.PaymentTypes) Implements ITransactions.PaymentMethodList
        Set(value As XPCollection(Of Data.PaymentTypes))
            With ddPaymentTypes
                .DataSource = value
                .DisplayMember = "PaymentType"
                .ValueMember = "PaymentTypeGUID"
                ' The first column of the payment type list is hidden, leaving the name shown
                ' through DisplayMember.
                .Columns(0).Visible = False
                .ShowHeader = False
            End With
        End Set
    End Property
    ''' <summary>
    ''' Gets or sets the Grid DataSource
    ''' </summary>
    Public Property TransactionList As DataSet Implements ITransactions.TransactionList
        Get
            ' Returns Nothing when no source is set, and throws if the source is not a DataSet.
            Return CType(grdTransactions.DataSource, DataSet)
        End Get
        Set(value As DataSet)
            grdTransactions.DataSource = value
            ' The grid binds to the first table. A Nothing or table-less set leaves the previous
            ' DataMember in place.
            If value IsNot Nothing AndAlso value.Tables.Count > 0 Then
                grdTransactions.DataMember = value.Tables(0).TableName
            End If
        End Set
    End Property

#End Region

    Private Sub TransactionReport_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When reset is True the layouts are not saved, so the next Load restores whatever was
        ' stored before. The keys must match the ones used in the Load handler.
        If Not reset Then
            gvInvoices.SaveLayoutToRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoices")
            gvPayments.SaveLayoutToRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvPayments")
            gvInvoicePayments.SaveLayoutToRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoicePayments")
            gvPaymentInvoices.SaveLayoutToRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvPaymentInvoices")
            gvExtendedTransactionList.SaveLayoutToRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvExtendedTransactionList")
        End If
    End Sub

    Private Sub TransactionSummary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.bpa

        ' Creating the presenter here is what lets LoadData run at all.
        presenter = New TransactionsPresenter(Me)
        Me.PractitionerList = My.MyApplication.FullUserList
        ' The default range is the last seven days through today. The editors are set directly, so
        ' the ToDate setter's 23:59:59 shift is not applied here.
        dteFrom.DateTime = DateAdd(DateInterval.Day, -7, Date.Today)
        dteTo.DateTime = Date.Today

        ' The grid is initialised first so its views exist before their layouts are restored.
        grdTransactions.ForceInitialize()
        gvInvoices.RestoreLayoutFromRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoices")
        gvPayments.RestoreLayoutFromRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvPayments")
        gvInvoicePayments.RestoreLayoutFromRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoicePayments")
        gvPaymentInvoices.RestoreLayoutFromRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvPaymentInvoices")
        gvExtendedTransactionList.RestoreLayoutFromRegistry("Software\symeLin\vellaLix\layouts\TransactionReport\gvExtendedTransactionList")
        MainForm.GridShowFindPanelAndDisableFilters(Me.grdTransactions)
    End Sub

#Region " TooltipController to show full Payment Name  "

    Private Sub toolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ttc.GetActiveObjectInfo

        ' This only runs when no tooltip has been supplied yet and the pointer is over the
        ' transactions grid. It works on whichever view is focused.
        If e.Info Is Nothing AndAlso e.SelectedControl Is grdTransactions Then
            Dim View As GridView = TryCast(grdTransactions.FocusedView, GridView)
            Dim info As GridHitInfo = View.CalcHitInfo(e.ControlMousePosition)
            If info.InRowCell AndAlso info.Column.Name = "colPaymentID3" Then
                Dim lastPayment = Convert.ToString(View.GetRowCellDisplayText(info.RowHandle, info.Column))
                ' A new tooltip object is built only when the pointer moves to another row or
                ' column. Otherwise the cached lastinfo is reused.
                If lastRowHandle <> info.RowHandle OrElse (Not Object.Equals(lastcolumn, info.Column)) Then
                    lastcolumn = info.Column
                    lastRowHandle = info.RowHandle
                    Dim text As String = ""
                    ' The marker "Multiple*" is replaced by an explanation. Any other cell shows
                    ' its own display text.
                    If lastPayment = "Multiple*" Then
                        text = "There are multiple Payments associated with this Invoice - Expand the row to view the details"
                        ' The CellToolTipInfo identifies the cell, so the tooltip changes as the
                        ' pointer crosses cells.
                        lastinfo = New DevExpress.Utils.ToolTipControlInfo(New GridToolTipInfo(View, New CellToolTipInfo(info.RowHandle, info.Column, "Text")), text)
                    Else
                        lastinfo = New DevExpress.Utils.ToolTipControlInfo(New GridToolTipInfo(View, New CellToolTipInfo(info.RowHandle, info.Column, "Text")), lastPayment.ToString)
                    End If
                End If
                e.Info = lastinfo
            End If
        End If
    End Sub

#End Region

End Class
End Namespace

' A grid maintenance view for snippet records, filled by the SnippetsPresenter built in the
' constructor through the SnippetsList and SnippetCategoryList setters and saved through
' presenter.Update. Edits flow from GridView1 through SnippetsBindingSource into the XPO
' collection. ApplyChanges first copies each row's RTF into the plain-text column, then commits
' the pending edit and hands off to the presenter. The Delete key and the navigator's Remove
' button both route to DeleteRecord, and the layout captured at Load is restored when a stored
' layout needs upgrading.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports vellaLix.UI.BaseMaintenance
Imports vellaLix.MPPresenter

Namespace vellaLix.UI
Public Class SnippetsView
    Implements MPPresenter.ISnippets, IMaintenanceControlGrid
    Private _baseMaintenance As MPPresenter.IBaseMaintenance
    Private presenter As SnippetsPresenter
    ''' <summary>
    ''' Holds the grid layout as it stood at Load; LayoutUpgrade reads it back, so it has to be
    ''' filled before that event fires.
    ''' </summary>
    Private _defaultLayout As System.IO.MemoryStream
    
    ''' <summary>
    ''' Backing collection for SnippetsList; DeleteRecord looks snippets up in it by key.
    ''' </summary>
    Private Property SnippetList As DevExpress.Xpo.XPCollection(Of Data.Snippets)
    ''' <summary>
    ''' Field names used to read the focused row's key and its description text.
    ''' </summary>
    Private Const IDField As String = "SnippetGUID"
    Private Const FieldName As String = "SnippetDescription"
    ''' <summary>
    ''' Appearance painted onto category cells that have no value, applied in RowCellStyle.
    ''' </summary>
    Private appError As New DevExpress.Utils.AppearanceDefault(Color.White, Color.LightCoral, Color.Empty, Color.Red, System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal)

    Public Sub New(ByVal BaseMaintenance As MPPresenter.IBaseMaintenance)

        ' This call is required by the designer.
        InitializeComponent()

        ' Runs after InitializeComponent because it works on the grid view the designer creates.
        Call ShowFindPanelAndDisableFilters(MaintenanceGrid)

        ' Add any initialization after the InitializeComponent() call.
        presenter = New SnippetsPresenter(Me)
        ' Kept so ShowRelatedRecords can pass its request to the hosting maintenance screen.
        _baseMaintenance = BaseMaintenance
       
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Append.Hint = "Add"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.CancelEdit.Hint = "Cancel Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Edit.Hint = "Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.EndEdit.Hint = "End Edit"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.First.Hint = "First"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Last.Hint = "Last"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Next.Hint = "Next"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.NextPage.Hint = "Next Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Prev.Hint = "Previous"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.PrevPage.Hint = "Previous Page"
        MaintenanceGridControl.EmbeddedNavigator.Buttons.Remove.Hint = "Remove"

    End Sub

    Public Property SnippetsList As DevExpress.Xpo.XPCollection(Of Data.Snippets) Implements ISnippets.SnippetsList
        Get
            Return SnippetList
        End Get
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Snippets))
            ' Binding is suspended while the collection is swapped, so the grid only sees the
            ' finished data source; columns are then best-fitted to the new rows.
            With SnippetsBindingSource
                .SuspendBinding()
                SnippetList = value
                .DataSource = SnippetList
                .ResumeBinding()

                GridView1.BestFitColumns()
            End With
        End Set
    End Property

    Public WriteOnly Property SnippetCategoryList As DevExpress.Xpo.XPCollection(Of Data.SnippetCategory) Implements ISnippets.SnippetCategoryList
        Set(ByVal value As DevExpress.Xpo.XPCollection(Of Data.SnippetCategory))
            ' Becomes the item source of the category lookup editor in the grid.
            ddSnippetCategory.DataSource = value
        End Set
    End Property

    Public Sub AddNew() Implements ISnippets.AddNew, IMaintenanceControlGrid.AddNew
        ' Adding through the binding source puts the new row into the bound collection.
        SnippetsBindingSource.AddNew()
    End Sub

    Public Sub ApplyChanges() Implements ISnippets.ApplyChanges, IMaintenanceControlGrid.ApplyChanges
        If IsValid() Then

            With GridView1
                ' A temporary RichTextEdit turns each row's RTF into plain text for the text
                ' column, keeping both in step. For example, an RTF cell showing bold "Hello"
                ' stores "Hello". The editor is disposed on every pass.
                For n = 0 To .DataRowCount - 1
                    Dim rtf As New DevExpress.XtraEditors.RichTextEdit()
                    rtf.EditValue = .GetRowCellValue(n, colSnippetsRTF)
                    Dim txt As String = rtf.Properties.ConvertEditValueToPlainText(rtf.EditValue)
                    .SetRowCellValue(n, colSnippetsText, txt)
                    rtf.Dispose()
                Next
            End With

            ' Commits any cell still being edited, so the presenter saves the last typed value.
            SnippetsBindingSource.EndEdit()
            presenter.Update()
        End If

    End Sub

    Public Function IsValid() As Boolean Implements ISnippets.IsValid, IMaintenanceControlGrid.IsValid
        Return True
    End Function

    Public Sub Cancel() Implements ISnippets.Cancel, IMaintenanceControlGrid.Cancel
        ' Discards only the pending edit held by the binding source.
        SnippetsBindingSource.CancelEdit()
    End Sub

    Public Sub ExcelExport(ByVal fileLocation As String) Implements ISnippets.ExcelExport, IMaintenanceControlGrid.ExcelExport
        ' The export title carries today's date in yyyyMMdd form.
        Call MainForm.ExportReportToExcel(GridView1, String.Format("Data Maintenance - Snippets ({0})", Format(Date.Now(), "yyyyMMdd")), Nothing)
    End Sub

    Public Sub PrintGrid() Implements ISnippets.PrintGrid, IMaintenanceControlGrid.PrintGrid
        ' The preview opens only when a printer is available; otherwise the user gets a message
        ' instead.
        If MaintenanceGridControl.IsPrintingAvailable Then
            MaintenanceGridControl.ShowPrintPreview()
        Else
            XtraMessageBox.Show("Unable to print list - Please check that a printer is installed and turned on", "Printing Unavailable", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        End If

    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call DeleteRecord()
            ' Marking the key handled stops the grid from also acting on Delete.
            e.Handled = True
        End If
    End Sub

    Public Function CanDeleteRecord(ByVal RecordID As Guid) As Boolean Implements ISnippets.CanDeleteRecord
        ' The referential-integrity check for the snippets table decides whether this key may be
        ' removed.
        Return New MPPresenter.MaintenanceReferentialIntegrity().OKToDelete(MPPresenter.ApplicationEnums.MaintenanceTables.SnippetsTbl, RecordID)
    End Function

    Public Sub DeleteRecord() Implements ISnippets.DeleteRecord, IMaintenanceControlGrid.DeleteRecord
        ' Display a Confirmation message.
        Dim Response As DialogResult = XtraMessageBox.Show("Delete Record?", "Confirm Delete", MessageBoxButtons.OKCancel)
        ' Choosing Cancel leaves the grid and the collection untouched.
        If Response = Windows.Forms.DialogResult.OK Then
            Dim ID As Guid = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns.Item(IDField)), Guid)
            Dim Description As String = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns.Item(FieldName)), String)
            ' The focused row's key is looked up in the bound collection; if no snippet matches,
            ' nothing is deleted.
            Dim Snippet As Data.Snippets = SnippetList.Lookup(ID)
            If Snippet IsNot Nothing Then Snippet.Delete()
        End If
    End Sub

    Private Sub MaintenanceGridControl_EmbeddedNavigator_ButtonClick(sender As Object, e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles MaintenanceGridControl.EmbeddedNavigator.ButtonClick
        ' Only the Remove button is intercepted, so the other navigator buttons keep their default
        ' behaviour.
        If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.Remove Then
            Call DeleteRecord()
            e.Handled = True
        End If
    End Sub

    Function HasChanges() As Boolean Implements IMaintenanceControlGrid.HasChanges
        ' Ending the edit first makes a cell that is still open count as a change tracked by the
        ' unit of work.
        SnippetsBindingSource.EndEdit()
        Return presenter.uOW.TrackingChanges
    End Function

    Public Sub ShowRelatedRecords() Implements ISnippets.ShowRelatedRecords, IMaintenanceControlGrid.ShowRelatedRecords
        Dim ID As Guid = Guid.Empty
        Dim Description As String = String.Empty
        Call GetRecord(ID, Description)
        ' Passes the focused key and its displayed description to the host, with the flag set to
        ' False.
        _baseMaintenance.ShowRelatedRecords(MPPresenter.ApplicationEnums.MaintenanceTables.SnippetsTbl, ID, Description, False)
    End Sub

    Private Sub GetRecord(ByRef RecordID As Guid, ByRef RecordName As String)
        RecordID = CType(GridView1.GetFocusedRowCellValue(GridView1.Columns.Item(IDField)), Guid)
        ' The name is the cell's display text, meaning the formatted value the user sees.
        RecordName = GridView1.GetFocusedRowCellDisplayText(GridView1.Columns.Item(FieldName))
    End Sub

    ReadOnly Property MaintenanceGrid As DevExpress.XtraGrid.Views.Grid.GridView Implements IMaintenanceControlGrid.MaintenanceGrid
        Get
            Return GridView1
        End Get
    End Property

    ''' <summary>
    ''' Besides toggling the filter row, this restyles the rows and clears any active filter.
    ''' </summary>
    Public Sub SetAutoFilterRow(ByVal ShowAutoFilterRow As Boolean) Implements IMaintenanceControlGrid.SetAutoFilterRow
        GridView1.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
        GridView1.Appearance.Row.BackColor = Color.PowderBlue
        GridView1.Appearance.Row.Options.UseBackColor = True
        GridView1.OptionsView.EnableAppearanceEvenRow = True
        GridView1.OptionsView.EnableAppearanceOddRow = True
        GridView1.ActiveFilter.Clear()
    End Sub

    Private Sub GridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanging
    End Sub

    Private Sub GridView1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles GridView1.LayoutUpgrade
        ' SaveLayoutToStream leaves the position at the end, so the stream is rewound before it is
        ' read.
        _defaultLayout.Position = 0
        GridView1.RestoreLayoutFromStream(_defaultLayout)
    End Sub

    Private Sub SnippetsView_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Captures the layout after the designer settings have been applied, giving a default to
        ' fall back on.
        _defaultLayout = New System.IO.MemoryStream
        GridView1.SaveLayoutToStream(_defaultLayout)
    End Sub

    Private Sub GridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' Highlights snippets that have no category so they are easy to spot before saving.
        If e.Column.Name = "colSnippetCategory" Then
            If IsNothing(e.CellValue) Then
                DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, appError)
            End If
        End If
    End Sub
End Class
End Namespace

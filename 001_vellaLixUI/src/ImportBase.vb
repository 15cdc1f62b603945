' Runs a fee-schedule import for one import type through an IUpdater chosen in the constructor,
' adding confirmation prompts, a wait dialog on the main form and import-history lookups around
' it. Process looks up MBSImportHistory for the updater's latest file and this type, downloads and
' imports through the updater, and then offers to update products and services once the file's
' month has started. UpdateProductsServices runs only that second step. GetHistoryInfo summarises
' the most recent import. The updater's progress messages reach the wait dialog through
' ProgressUpdate, which Process and UpdateProductsServices attach just before they call the
' updater.
Imports PelvaRio
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Namespace vellaLix.UI
Public Class ImportBase
    Implements IDisposable

    Private caption As String
    ''' <summary>
    ''' Looked up by name among the open forms when the instance is created; every wait-dialog call
    ''' goes through this reference.
    ''' </summary>
    Private mainfrm As MainForm = My.Application.OpenForms("MainForm")
    ''' <summary>
    ''' Chosen by import type in the constructor; the latest file name, the import itself and the
    ''' item update all come from it.
    ''' </summary>
    Private Updater As IUpdater
    ''' <summary>
    ''' Used as the ImportType filter on history queries and inside the user-facing messages.
    ''' </summary>
    Private _importType As String

    Public Sub New(ImportType As String)


        _importType = ImportType
        ' Both updaters get the same FTP site and credentials from the application settings; only
        ' the updater class differs.
        Select Case ImportType
            Case "MBS"
                Updater = New MBSUpdater(My.Application.MPS.FTPSiteAddress, My.Application.MPS.FTPUsername, My.Application.MPS.FTPPassword)


            Case "DVA"
                Updater = New DVAUpdater(My.Application.MPS.FTPSiteAddress, My.Application.MPS.FTPUsername, My.Application.MPS.FTPPassword)

            Case Else

        End Select
        ' For example, "DVA" gives the caption "DVA Update", which titles every message box this
        ' class shows.
        caption = $"{ImportType} Update"
    End Sub

    Public Sub Process()

        Dim _Result As ImportResult

        Dim latestfile As String = Updater.LatestFile
        ' A history row whose FileDate equals the latest file name for this import type means that
        ' file was already imported, so a re-import needs the user's confirmation.
        Dim _Hist As XPCollection(Of Data.MBSImportHistory) = New XPCollection(Of Data.MBSImportHistory)(New UnitOfWork(XpoDefault.DataLayer),
                      Data.MBSImportHistory.Fields.FileDate = latestfile And Data.MBSImportHistory.Fields.ImportType = _importType)
        If _Hist IsNot Nothing AndAlso _Hist.Count > 0 Then
            If XtraMessageBox.Show($"Latest file {latestfile} already imported.{vbCrLf}{vbCrLf}Import again now?", caption, MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then
                Return
            End If
        End If


        If XtraMessageBox.Show("This process will connect to the internet, download the latest import file." & vbCrLf & "Continue?", caption, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) <> DialogResult.OK Then
            Return
        End If
        Dim Importmsg As String = ""
        Dim fDate As String = ""
        Try


            ' The dialog is shown before the handler is attached; each ProgressUpdated message
            ' then replaces its text.
            mainfrm.ShowNewWaitDialog("Starting update...")
            AddHandler Updater.ProgressUpdated, AddressOf ProgressUpdate
            _Result = Updater.Process()
            ' Hidden here so the error box in Catch is not covered; Finally hides it again on both
            ' paths.
            mainfrm.HideNewWaitDialog()
            ' Captured inside the Try so the results messages below can report the line count and
            ' the file date.
            Importmsg = String.Format("Items Imported:  {0}{1}", Updater.ImportedLines, vbCrLf)
            fDate = Updater.FileDate
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Error during update", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return

        Finally
            mainfrm.HideNewWaitDialog()
        End Try

        ' ImportResult.None is treated as success; any other value is shown by name as a failure.
        If _Result = ImportResult.None Then

            ' The month start comes from the file name: its last four characters are the year, and
            ' the trimmed rest is parsed as a full month name ("MMMM") in the current culture,
            ' giving day 1 of that month. If that day is today or earlier, the user is offered the
            ' update now; otherwise they are told the date to update on or after.
            If Date.Compare(New Date(Convert.ToInt32(Strings.Right(Updater.LatestFile, 4)), Date.ParseExact(Updater.LatestFile.Substring(0, Updater.LatestFile.Length - 4).Trim, "MMMM", System.Globalization.CultureInfo.CurrentCulture).Month, 1), Date.Today) <= 0 Then 'deal with file where date of import is a future date

                If XtraMessageBox.Show($"Import completed successfully{vbCrLf}{Importmsg}{vbCrLf}" &
                                         $"Do you wish to update your products and services with the {fDate} {_importType} Scheduled Fees? Proceeding this will affect your online claiming, please do not proceed if these fee's are yet to take affect.",
                                         caption, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                    ' The handler from the import is still attached, so progress during
                    ' UpdateItems reopens the wait dialog; it is hidden before the count is shown.
                    Dim res As Integer = Updater.UpdateItems
                    mainfrm.HideNewWaitDialog()
                    XtraMessageBox.Show($"{res.ToString} Products & Services Updated", caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                XtraMessageBox.Show($"Import completed successfully{vbCrLf}{Importmsg}{vbCrLf}Please update your products and services with the {fDate} {_importType} Scheduled Fees on or after {New Date(Convert.ToInt32(Strings.Right(Updater.LatestFile, 4)), Date.ParseExact(Updater.LatestFile.Substring(0, Updater.LatestFile.Length - 4).Trim, "MMMM", System.Globalization.CultureInfo.CurrentCulture).Month, 1).ToShortDateString}.", caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            XtraMessageBox.Show($"Import failed - System returned message {_Result.ToString}", caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Handles ProgressUpdated by showing the message in the main form's wait dialog.
    ''' </summary>
    Private Sub ProgressUpdate(message As String)
        mainfrm.ShowNewWaitDialog(message)
    End Sub

    Public Function GetHistoryInfo() As String

        Dim histmsg As String = "No previous Import found"
        Dim _UOW As New UnitOfWork(XpoDefault.DataLayer)
        ' Rows whose FileDate contains "Updated" are excluded, and the sort puts the newest
        ' FileImported first, so _Hist(0) is the latest import of this type.
        Dim _Hist As XPCollection(Of Data.MBSImportHistory) = New XPCollection(Of Data.MBSImportHistory)(_UOW, CriteriaOperator.Parse("FileDate Not Like '%Updated%'") And CriteriaOperator.Parse("ImportType = ?", _importType), {New SortProperty(Data.MBSImportHistory.Fields.FileImported, DevExpress.Xpo.DB.SortingDirection.Descending)})
        If Not IsNothing(_Hist) AndAlso _Hist.Count > 0 Then
            ' ImportedByUser is used as the key to load the Users record in the same unit of work
            ' to get the person's name.
            Dim Importper As String = _UOW.GetObjectByKey(Of Data.Users)(_Hist(0).ImportedByUser).UserFirstLastName
            histmsg = $"Last Import was the ""{_Hist(0).FileDate}"" file on {Format(_Hist(0).FileImported, "dd/MM/yy h:mm tt")} by {Importper}"

            ' ItemsUpdated left at Date.MinValue means products and services were never updated
            ' from this import, so the second line is added only when it was set.
            If Not _Hist(0).ItemsUpdated.Equals(Date.MinValue) Then
                Dim UpdatedPer As String = _UOW.GetObjectByKey(Of Data.Users)(_Hist(0).UpdatedByUser).UserFirstLastName
                histmsg &= $"{vbCrLf}Last Product & Services update was on {Format(_Hist(0).ItemsUpdated, "dd/MM/yy h:mm tt")} by {UpdatedPer}"
            End If
        End If
        Return histmsg
    End Function

    Public Sub UpdateProductsServices()
        Try
            Dim latestfile As String = Updater.LatestFile
            Dim _Hist As XPCollection(Of Data.MBSImportHistory) = New XPCollection(Of Data.MBSImportHistory)(New UnitOfWork(XpoDefault.DataLayer), Data.MBSImportHistory.Fields.FileDate = latestfile And Data.MBSImportHistory.Fields.ImportType = _importType)
            Dim message As String = ""
            ' Same month-start derivation as in Process, based on the updater's latest file name.
            Dim FileDate As Date = New Date(Convert.ToInt32(Strings.Right(Updater.LatestFile, 4)), Date.ParseExact(Updater.LatestFile.Substring(0, Updater.LatestFile.Length - 4).Trim, "MMMM", System.Globalization.CultureInfo.CurrentCulture).Month, 1)
            ' Three cases follow: file imported and month started asks only if items were already
            ' updated; file imported but month not started informs and stops; file never imported
            ' warns that the old data will be used and asks.
            If Not _Hist Is Nothing AndAlso _Hist.Count > 0 Then
                If Date.Compare(FileDate, Date.Today) <= 0 Then 'deal with file where date of import is a future date
                    If Not _Hist(0).ItemsUpdated.Equals(Date.MinValue) Then message = $"Products & Services already updated with Latest file: {latestfile}.{vbCrLf}{vbCrLf}Update again now?"
                Else
                    message = $"Please update your products and services with the {Updater.LatestFile} MBS Scheduled Fees on or after {New Date(Convert.ToInt32(Strings.Right(Updater.LatestFile, 4)), Date.ParseExact(Updater.LatestFile.Substring(0, Updater.LatestFile.Length - 4).Trim, "MMMM", System.Globalization.CultureInfo.CurrentCulture).Month, 1).ToShortDateString}."
                    XtraMessageBox.Show(message, caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If
            Else
                message = $"First get the latest Import File: {latestfile}, then Update Products & Services.{vbCrLf}{vbCrLf}Update using old file again now?"
            End If
            ' An empty message means no prompt is needed, so the update goes ahead without asking.
            If message <> "" AndAlso XtraMessageBox.Show(message, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Information) <> DialogResult.Yes Then Return

            AddHandler Updater.ProgressUpdated, AddressOf ProgressUpdate
            Dim res As Integer = Updater.UpdateItems
            mainfrm.HideNewWaitDialog()
            XtraMessageBox.Show($"Products & Services updated: {res}", caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' The update may have opened the wait dialog through ProgressUpdate before failing, so
            ' it is closed before the error is shown.
            mainfrm.HideNewWaitDialog()
            XtraMessageBox.Show(ex.Message, "Error updating Products & Services", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' Forwards to Dispose(True), which only marks the instance as disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
    End Sub
#End Region


End Class
End Namespace

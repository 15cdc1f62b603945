' Provides an options page that loads document-related settings from the shared
' My.MyApplication.MPS object into DevExpress editors and writes them back when the page is saved
' or applied. LoadSettings and SaveSettings map the same settings in both directions, with
' conversions on save such as the sync time being turned into "HH:mm" text. On load, the date
' format combo is filled with day-first or month-first patterns to suit the current culture, and a
' label beside it previews the chosen pattern against today's date. Each location editor's button
' opens a folder browser and only fills in the editor.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Data.Linq
Imports System.Windows.Forms

Imports vellaLix.MPPresenter
Imports System.Globalization


Namespace vellaLix.UI
Public Class Options_Documents
    Implements vellaLix.MPPresenter.IOptionsBase, MPPresenter.IOptions_Documents

    ''' <summary>
    ''' Built in the constructor with this form as its view, which is why the page implements the
    ''' presenter's interfaces.
    ''' </summary>
    Private presenter As MPPresenter.Options_DocumentsPresenter

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Created after InitializeComponent, so the view handed to the presenter already has all
        ' its editors built.
        presenter = New MPPresenter.Options_DocumentsPresenter(Me)

    End Sub

    ''' <summary>
    ''' Copies each stored setting into its editor's EditValue, so the editors show the current
    ''' values before the user changes anything.
    ''' </summary>
    Public Sub LoadSettings() Implements MPPresenter.IOptions_Documents.LoadSettings

        With My.MyApplication.MPS

            txtDocumentStorageLocal.EditValue = .LocalDocumentFolder
            txtDocumentStorageNetwork.EditValue = .RemoteDocumentPath
            txtDefaultFileSaveLocation.EditValue = .DefaultFileSaveLocation
            chkUploadFilesOnly.EditValue = .FileUploadOnly
            cbPreferredDocType.EditValue = .PreferredDocType
            cbePreferredExcelSaveType.EditValue = .PreferredExcelSaveType

            chkSyncDocs.EditValue = .DailyDocSync
            tmeSyncDocs.EditValue = .DailyDocSyncTime

            txtTemplateLocation.EditValue = .TemplateLocation

            cbeDefaultDateFormat.EditValue = .DefaultDateFormat

            txtTemplateLocation.EditValue = .TemplateLocation

            txtSpellCheckDictionaryLocation.EditValue = .DictionaryLocation

        End With

    End Sub

    ''' <summary>
    ''' Reverses LoadSettings, converting each EditValue to the setting's type; a null EditValue
    ''' passed through CStr becomes an empty string.
    ''' </summary>
    Public Sub SaveSettings() Implements MPPresenter.IOptions_Documents.SaveSettings

        With My.MyApplication.MPS

            .LocalDocumentFolder = CStr(txtDocumentStorageLocal.EditValue)
            .RemoteDocumentPath = CStr(txtDocumentStorageNetwork.EditValue)
            .DefaultFileSaveLocation = CStr(txtDefaultFileSaveLocation.EditValue)
            .FileUploadOnly = CType(chkUploadFilesOnly.EditValue, Boolean)
            .PreferredDocType = CStr(cbPreferredDocType.EditValue)
            .PreferredExcelSaveType = CStr(cbePreferredExcelSaveType.EditValue)
            .DailyDocSync = CBool(chkSyncDocs.EditValue)
            ' The time editor's value is stored as 24-hour text, so a chosen time of 2:30 PM is
            ' saved as "14:30".
            .DailyDocSyncTime = Format(CDate(tmeSyncDocs.EditValue), "HH:mm")

            .TemplateLocation = CStr(txtTemplateLocation.EditValue)

            .DefaultDateFormat = CStr(cbeDefaultDateFormat.EditValue)

            .TemplateLocation = CStr(txtTemplateLocation.EditValue)

            .DictionaryLocation = CStr(txtSpellCheckDictionaryLocation.EditValue)

        End With

    End Sub

    ''' <summary>
    ''' Sets the save location and date format from the editors' display text, then calls
    ''' SaveSettings, which writes every setting from the EditValues.
    ''' </summary>
    Public Function ApplyChanges() As Boolean Implements IOptionsBase.ApplyChanges

        My.MyApplication.MPS.DefaultFileSaveLocation = txtDefaultFileSaveLocation.Text
        My.MyApplication.MPS.DefaultDateFormat = cbeDefaultDateFormat.Text

        SaveSettings()

    End Function

    ''' <summary>
    ''' Chooses the list by the order of the culture's short date pattern. A day-first pattern such
    ''' as "dd/MM/yyyy" starts with "d" and gets the 11 day-first formats. A month-first pattern
    ''' such as "M/d/yyyy" gets the 10 month-first ones.
    ''' </summary>
    Private Sub PopulateDefaultFormatList()

        If CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern.StartsWith("d") Then

            With cbeDefaultDateFormat.Properties
                .Items.Add("d/M/yyyy")
                .Items.Add("d/MM/yyyy")
                .Items.Add("dd/MM/yyyy")
                .Items.Add("MM/dd/yyyy")
                .Items.Add("ddd, d MMM yyyy")
                .Items.Add("dddd, d MMMM yyyy")
                .Items.Add("d/M/yy")
                .Items.Add("d/MM/yy")
                .Items.Add("dd/MM/yy")
                .Items.Add("ddd, d MMM yy")
                .Items.Add("dddd, d MMMM yy")
            End With

        Else

            With cbeDefaultDateFormat.Properties
                .Items.Add("M/d/yyyy")
                .Items.Add("MM/d/yyyy")
                .Items.Add("MM/dd/yyyy")
                .Items.Add("ddd, MMM d, yyyy")
                .Items.Add("dddd, MMMM d, yyyy")
                .Items.Add("M/d/yy")
                .Items.Add("MM/d/yy")
                .Items.Add("MM/dd/yy")
                .Items.Add("ddd, MMM d, yy")
                .Items.Add("dddd, MMMM d, yy")
            End With

        End If

    End Sub

    ''' <summary>
    ''' Builds a composite format on the fly by inserting the combo's text as the format specifier.
    ''' With "dd/MM/yyyy" the string becomes "(e.g.     {0:dd/MM/yyyy})", so the label shows today's
    ''' date with a two-digit day and month and a four-digit year.
    ''' </summary>
    Private Sub cbeDefaultDateFormat_EditValueChanged(sender As Object, e As EventArgs) Handles cbeDefaultDateFormat.EditValueChanged

        labelDateFormatExample.Text = String.Format("(e.g.     {0:" & CType(sender, ComboBoxEdit).Text & "})", Date.Today)

    End Sub

    ''' <summary>
    ''' Fills the format list when the form loads, after the constructor has run.
    ''' </summary>
    Private Sub Options_Documents_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        PopulateDefaultFormatList()

    End Sub

#Region " Locations "

    ''' <summary>
    ''' Each location button handler follows the same pattern: show a folder browser, copy the path
    ''' only on OK, and leave the editor unchanged if the user cancels.
    ''' </summary>
    Private Sub txtSpellcheckDictionaryLocation_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtSpellCheckDictionaryLocation.ButtonClick

        Dim folder As New System.Windows.Forms.FolderBrowserDialog

        With folder
            .Description = "Select the Dictionary files location... (...\Dict\)"

            Select Case .ShowDialog

                Case DialogResult.OK
                    txtSpellCheckDictionaryLocation.EditValue = .SelectedPath
                    'NB: Dont bother checking on the local path now - the user may set this up and do this part later

            End Select

        End With

        ' The dialog is disposed once the result has been read, because a new one is created on
        ' every button click.
        folder.Dispose()

    End Sub

    Private Sub txtDefaultFileSaveLocation_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDefaultFileSaveLocation.ButtonClick

        Dim folder As New System.Windows.Forms.FolderBrowserDialog

        With folder
            .Description = "Select the Default file Save location..."

            Select Case .ShowDialog

                Case DialogResult.OK
                    txtDefaultFileSaveLocation.EditValue = .SelectedPath
                    'NB: Dont bother checking on the local path now - the user may set this up and do this part later

            End Select

        End With

        folder.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the local document storage folder; as with the other handlers, the chosen path is not
    ''' checked here.
    ''' </summary>
    Private Sub txtDocumentStorageLocal_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDocumentStorageLocal.ButtonClick

        Dim folder As New System.Windows.Forms.FolderBrowserDialog

        With folder
            .Description = "Select the Local Client Document Storage location..."

            Select Case .ShowDialog

                Case DialogResult.OK
                    txtDocumentStorageLocal.EditValue = .SelectedPath
                    'NB: Dont bother checking on the local path now - the user may set this up and do this part later

            End Select

        End With

        folder.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the network storage path. The path is accepted without checking whether it can be
    ''' reached, because the credentials are unknown at this point.
    ''' </summary>
    Private Sub txtDocumentStorageNetwork_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtDocumentStorageNetwork.ButtonClick

        Dim folder As New System.Windows.Forms.FolderBrowserDialog

        With folder

            .Description = "Select the Network Client Document Storage location..."

            Select Case .ShowDialog

                Case DialogResult.OK
                    txtDocumentStorageNetwork.EditValue = .SelectedPath
                    'NB: Dont bother checking on the network with unknown credentials at this time

            End Select

        End With

        folder.Dispose()

    End Sub

    ''' <summary>
    ''' Sets the template folder using the same OK-only flow, and SaveSettings stores it as
    ''' TemplateLocation.
    ''' </summary>
    Private Sub txtTemplateLocation_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles txtTemplateLocation.ButtonClick

        Dim folder As New System.Windows.Forms.FolderBrowserDialog

        With folder

            .Description = "Select the Letter Editor Template location..."

            Select Case .ShowDialog

                Case DialogResult.OK
                    txtTemplateLocation.EditValue = .SelectedPath
                    'NB: Dont bother checking on the network with unknown credentials at this time

            End Select

        End With

        folder.Dispose()

    End Sub

#End Region

End Class
End Namespace

' Declares the fields and constants of the main ribbon window, which also acts as the view for the
' main presenter, the sync view, the calendar interface and the ITyro interface named in its
' Implements clauses. Its fields hold state for its members: progress flags, scheduled start times
' for appointment checks and full syncs, the loaded location collection and a cached balance
' string.
Imports System.ServiceModel
Imports System.IO
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraTreeList.Nodes
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraReports
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views

Imports DevExpress.XtraEditors.Repository
Imports System.Threading
Imports DevExpress.Xpo

Namespace vellaLix.UI
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
    Partial Public Class MainForm
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm
        Implements vellaLix.MPPresenter.IMain
        Implements MPSync.ISyncView
        Implements MPGCal.IGCal
        Implements TelriRa.ITyro

        Private _tAdapter As TelriRa.EFTPOS

        Private Const mrClientsFileName As String = "MRUClients.ini"
        Private Const mrTransactionsFileName As String = "MRUTransactions.ini"
        ''' <summary>
        ''' Holds a full registry path with its HKEY_CURRENT_USER hive prefix, so any layout stored
        ''' under it is kept per Windows user rather than per machine.
        ''' </summary>
        Private Const regKeyMainClientTab As String = "HKEY_CURRENT_USER\Software\symeLin\vellaLix\layouts\MainClientTab"

        ''' <summary>
        ''' Shared, so one appointment book view is held at type level and is visible to every
        ''' instance of the form.
        ''' </summary>
        Public Shared ApptBook As AppointmentBookView


        Private _dateNavigatorProcessing As Boolean
        Private _googleSyncInProgress As Boolean
        Private _isSyncInstalled As Boolean
        Private _mPSync As MPSync.Main
        Private _nextApptCheckStartTime As Date
        Private _nextFullSyncStartTime As Date

        Private lastApptCheckStartTime As System.DateTime
        Private lastFullSyncStartTime As System.DateTime

        Private UpdateCheckResult As Integer
        ''' <summary>
        ''' Friend rather than Private, so other types in the same assembly can read and set it.
        ''' </summary>
        Friend IdleDuration As Double

        Private RefreshAppointmentBook As Boolean

        Private presenter As vellaLix.MPPresenter.MainPresenter

        Private _CheckingNotes As Boolean

        ''' <summary>
        ''' Shared like ApptBook, so a single notifier is held for the type rather than one per form
        ''' instance.
        ''' </summary>
        Private Shared apptRefreshRequiredNotifier As vellaLix.MPPresenter.AppointmentRefreshRequiredNotifier
        Private frmActiveEditor As TemplateEditorDX
        Private _locationList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.Locations)
        Private _mysmsBalance As String
        Private _alertFormShowing As Boolean

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Friend WithEvents pgegrpAuditLog As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents colCancelled As DevExpress.XtraGrid.Columns.GridColumn
    End Class
End Namespace

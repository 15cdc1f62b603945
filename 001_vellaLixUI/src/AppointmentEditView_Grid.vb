' Declares part of a DevExpress form for editing a scheduler appointment, and the form implements
' the IAppointmentEdit contract. Layout items and editors are declared WithEvents, so handlers
' elsewhere in the partial class can bind to them through Handles clauses. Private fields hold the
' per-edit state: the presenter, the host appointment book, the appointment being edited, referral
' visit counts, the original status and several behaviour flags. Dispose releases the designer's
' component container before base disposal.
#Region " Imports "

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Handlers
Imports System.ComponentModel
Imports vellaLix.MPPresenter
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports vellaLix.Data

#End Region

Namespace vellaLix.UI

    Partial Public Class AppointmentEditView_Grid
        Inherits DevExpress.XtraEditors.XtraForm
        Implements IAppointmentEdit

        'Form overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The container is disposed only on an explicit Dispose call (disposing True), not
            ' during finalization. The Nothing check covers a form whose designer never created
            ' the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' The base call runs in both the explicit and finalizer paths, so the form's own
            ' window resources are always released after the components.
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' Each editor below is a designer-created field, and WithEvents lets any method in this
        ''' partial class handle its events by name.
        ''' </summary>
        Friend WithEvents chkSendEmailReminder As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents chkSendSMSReminder As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents chkSMSRemindersSent As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents chkSendConfirmationLetter As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents chkConfirmationLetterSent As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents meNotesCasual As DevExpress.XtraEditors.MemoEdit
        Friend WithEvents EmptySpaceItem18 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents lcgReferrals As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents lciTypeSelectionGroup As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents lcgAppointmentType As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents esiOR As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
        Friend WithEvents lcgNotesForCasualType As DevExpress.XtraLayout.LayoutControlGroup
        Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
        ''' <summary>
        ''' AppointmentLabelEdit and AppointmentStatusEdit, a few lines below, are DevExpress
        ''' scheduler editors that offer the label and status choices of an appointment.
        ''' </summary>
        Friend WithEvents edLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
        ''' <summary>
        ''' DXErrorProvider shows an error icon and message next to any editor it is given an error
        ''' for.
        ''' </summary>
        Friend WithEvents DxErrorProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider
        Friend WithEvents txtProviderNo As DevExpress.XtraEditors.TextEdit
        Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
        Friend WithEvents edStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
        Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem

#Region "Fields"

        ''' <summary>
        ''' The presenter field is not ReadOnly, so code in this class can replace it after
        ''' construction.
        ''' </summary>
        Private presenter As AppointmentEditPresenter

        Private _noOfReferralVisits As Int32
        Private _originalStatus As Int32

        ''' <summary>
        ''' Because it is ReadOnly, the appointment book can be assigned only in a constructor and
        ''' stays fixed for the life of the form.
        ''' </summary>
        Private ReadOnly _parentForm As IAppointmentBook

        Private _qtyOfReferralVisitsUsed As Int32

        Private openRecurrenceForm As Boolean

        Private suspendUpdateCount As Integer

        Private _newAppointment As Boolean

        Private DisableClose As Boolean

#End Region

#Region " Properties "

        Private _referralGuid As Guid
        ''' <summary>
        ''' This holds a DevExpress scheduler Appointment, the type the scheduler uses for its
        ''' appointments.
        ''' </summary>
        Private _apt As DevExpress.XtraScheduler.Appointment

#End Region

        Private _schedular As MPSchedulerControl

        ''' <summary>
        ''' XPDataView is a DevExpress XPO in-memory view over rows, and it is bindable to editors.
        ''' </summary>
        Private dpConsultationItems As DevExpress.Xpo.XPDataView

        ''' <summary>
        ''' Both flags default to False until set.
        ''' </summary>
        Private _allowApptConflicts As Boolean
        Private _ClientAdded As Boolean

    End Class
End Namespace

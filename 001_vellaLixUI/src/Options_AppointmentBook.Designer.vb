Namespace vellaLix.UI
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options_AppointmentBook
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.btnNotificationSound = New DevExpress.XtraEditors.ButtonEdit()
        Me.chkNotifySound = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowAppointmentBookOnStartup = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowPostDatedAppointments = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowApptConflicts = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowAllDayAppointmentsInTimeCells = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllowAppointmentChangeConfirmation = New DevExpress.XtraEditors.CheckEdit()
        Me.ceShowHolidaysInAppointmentBook = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowCalendarButtons = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowApptBookNavBars = New DevExpress.XtraEditors.CheckEdit()
        Me.ConsultTypeColoursCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowAppointmentNotes = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowClientPhonesInApptBook = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowIconsInApptBook = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowOutstandingBalance = New DevExpress.XtraEditors.CheckEdit()
        Me.chkShowReferralCount = New DevExpress.XtraEditors.CheckEdit()
        Me.AppointmentDefaultDuration = New DevExpress.XtraEditors.SpinEdit()
        Me.cboTimeScale = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkTimeScaleShowMinutes = New DevExpress.XtraEditors.CheckEdit()
        Me.ddCancelledAppointmentColor = New DevExpress.XtraEditors.ColorEdit()
        Me.StatusGridLookUpEdit = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PracticeHoursStartTime = New DevExpress.XtraEditors.TimeEdit()
        Me.chkPracticeHrsOnly = New DevExpress.XtraEditors.CheckEdit()
        Me.PracticeHoursEndTime = New DevExpress.XtraEditors.TimeEdit()
        Me.chkWorkWeekIncSaturday = New DevExpress.XtraEditors.CheckEdit()
        Me.chkWorkWeekIncSunday = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciAllowAppointmentChangeConfirmation = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem57 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem71 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem35 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem50 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddStatusDefault = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RepositoryItemColorEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemColorEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.btnNotificationSound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotifySound.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAppointmentBookOnStartup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowPostDatedAppointments.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowApptConflicts.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAllDayAppointmentsInTimeCells.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowAppointmentChangeConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceShowHolidaysInAppointmentBook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowCalendarButtons.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowApptBookNavBars.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConsultTypeColoursCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowAppointmentNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowClientPhonesInApptBook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowIconsInApptBook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowOutstandingBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShowReferralCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentDefaultDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTimeScale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTimeScaleShowMinutes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddCancelledAppointmentColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusGridLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PracticeHoursStartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPracticeHrsOnly.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PracticeHoursEndTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWorkWeekIncSaturday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWorkWeekIncSunday.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAllowAppointmentChangeConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddStatusDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.btnNotificationSound)
        Me.LayoutControl1.Controls.Add(Me.chkNotifySound)
        Me.LayoutControl1.Controls.Add(Me.chkShowAppointmentBookOnStartup)
        Me.LayoutControl1.Controls.Add(Me.chkAllowPostDatedAppointments)
        Me.LayoutControl1.Controls.Add(Me.chkAllowApptConflicts)
        Me.LayoutControl1.Controls.Add(Me.chkShowAllDayAppointmentsInTimeCells)
        Me.LayoutControl1.Controls.Add(Me.chkAllowAppointmentChangeConfirmation)
        Me.LayoutControl1.Controls.Add(Me.ceShowHolidaysInAppointmentBook)
        Me.LayoutControl1.Controls.Add(Me.chkShowCalendarButtons)
        Me.LayoutControl1.Controls.Add(Me.chkShowApptBookNavBars)
        Me.LayoutControl1.Controls.Add(Me.ConsultTypeColoursCheckBox)
        Me.LayoutControl1.Controls.Add(Me.chkShowAppointmentNotes)
        Me.LayoutControl1.Controls.Add(Me.chkShowClientPhonesInApptBook)
        Me.LayoutControl1.Controls.Add(Me.chkShowIconsInApptBook)
        Me.LayoutControl1.Controls.Add(Me.chkShowOutstandingBalance)
        Me.LayoutControl1.Controls.Add(Me.chkShowReferralCount)
        Me.LayoutControl1.Controls.Add(Me.AppointmentDefaultDuration)
        Me.LayoutControl1.Controls.Add(Me.cboTimeScale)
        Me.LayoutControl1.Controls.Add(Me.chkTimeScaleShowMinutes)
        Me.LayoutControl1.Controls.Add(Me.ddCancelledAppointmentColor)
        Me.LayoutControl1.Controls.Add(Me.StatusGridLookUpEdit)
        Me.LayoutControl1.Controls.Add(Me.PracticeHoursStartTime)
        Me.LayoutControl1.Controls.Add(Me.chkPracticeHrsOnly)
        Me.LayoutControl1.Controls.Add(Me.PracticeHoursEndTime)
        Me.LayoutControl1.Controls.Add(Me.chkWorkWeekIncSaturday)
        Me.LayoutControl1.Controls.Add(Me.chkWorkWeekIncSunday)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1388, 452, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(660, 707)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'btnNotificationSound
        '
        Me.btnNotificationSound.EditValue = "C:\Program Files\vellaLix\notify.wav"
        Me.btnNotificationSound.Location = New System.Drawing.Point(332, 638)
        Me.btnNotificationSound.Name = "btnNotificationSound"
        Me.btnNotificationSound.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnNotificationSound.Size = New System.Drawing.Size(309, 20)
        Me.btnNotificationSound.StyleController = Me.LayoutControl1
        Me.btnNotificationSound.TabIndex = 37
        '
        'chkNotifySound
        '
        Me.chkNotifySound.Location = New System.Drawing.Point(19, 638)
        Me.chkNotifySound.Name = "chkNotifySound"
        Me.chkNotifySound.Properties.Caption = "Play sound on Popup"
        Me.chkNotifySound.Size = New System.Drawing.Size(309, 19)
        Me.chkNotifySound.StyleController = Me.LayoutControl1
        Me.chkNotifySound.TabIndex = 21
        Me.chkNotifySound.ToolTip = "Play a sound when a popup message is delivered"
        Me.chkNotifySound.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkShowAppointmentBookOnStartup
        '
        Me.chkShowAppointmentBookOnStartup.EditValue = True
        Me.chkShowAppointmentBookOnStartup.Location = New System.Drawing.Point(14, 14)
        Me.chkShowAppointmentBookOnStartup.Name = "chkShowAppointmentBookOnStartup"
        Me.chkShowAppointmentBookOnStartup.Properties.Caption = "Show Appointment Book on Startup"
        Me.chkShowAppointmentBookOnStartup.Size = New System.Drawing.Size(334, 19)
        Me.chkShowAppointmentBookOnStartup.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Load the Appointment book on startup"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Loads the Appointment book and selects the current day when the program is starte" & _
    "d"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.chkShowAppointmentBookOnStartup.SuperTip = SuperToolTip1
        Me.chkShowAppointmentBookOnStartup.TabIndex = 0
        '
        'chkAllowPostDatedAppointments
        '
        Me.chkAllowPostDatedAppointments.Location = New System.Drawing.Point(14, 41)
        Me.chkAllowPostDatedAppointments.Name = "chkAllowPostDatedAppointments"
        Me.chkAllowPostDatedAppointments.Properties.Caption = "Allow entry/editing of Appointments scheduled prior to 'now'"
        Me.chkAllowPostDatedAppointments.Size = New System.Drawing.Size(334, 19)
        Me.chkAllowPostDatedAppointments.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Past Appointment Entry/Editing permitted"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "If checked you can move/edit/delete Appointments prior to the current Date and Ti" & _
    "me (Appointments cannot be deleted if an Invoice has been created)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.chkAllowPostDatedAppointments.SuperTip = SuperToolTip2
        Me.chkAllowPostDatedAppointments.TabIndex = 1
        Me.chkAllowPostDatedAppointments.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkAllowPostDatedAppointments.ToolTipTitle = "Post-dated Appointments"
        '
        'chkAllowApptConflicts
        '
        Me.chkAllowApptConflicts.EditValue = True
        Me.chkAllowApptConflicts.Location = New System.Drawing.Point(14, 68)
        Me.chkAllowApptConflicts.Name = "chkAllowApptConflicts"
        Me.chkAllowApptConflicts.Properties.Caption = "Allow conflicting Appointments"
        Me.chkAllowApptConflicts.Size = New System.Drawing.Size(632, 19)
        Me.chkAllowApptConflicts.StyleController = Me.LayoutControl1
        ToolTipTitleItem3.Text = "Conflicting Appointments permitted"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "When checked, this option allows you to enter 2 or more appointments in the same " & _
    "timeslot." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When unchecked - new appointments" & _
    " will not be able to conflict with existing appointments"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.chkAllowApptConflicts.SuperTip = SuperToolTip3
        Me.chkAllowApptConflicts.TabIndex = 2
        Me.chkAllowApptConflicts.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'chkShowAllDayAppointmentsInTimeCells
        '
        Me.chkShowAllDayAppointmentsInTimeCells.Location = New System.Drawing.Point(14, 95)
        Me.chkShowAllDayAppointmentsInTimeCells.Name = "chkShowAllDayAppointmentsInTimeCells"
        Me.chkShowAllDayAppointmentsInTimeCells.Properties.Caption = "Show ""All Day"" Appointments in Time Cells"
        Me.chkShowAllDayAppointmentsInTimeCells.Size = New System.Drawing.Size(632, 19)
        Me.chkShowAllDayAppointmentsInTimeCells.StyleController = Me.LayoutControl1
        Me.chkShowAllDayAppointmentsInTimeCells.TabIndex = 22
        '
        'chkAllowAppointmentChangeConfirmation
        '
        Me.chkAllowAppointmentChangeConfirmation.Location = New System.Drawing.Point(14, 122)
        Me.chkAllowAppointmentChangeConfirmation.Name = "chkAllowAppointmentChangeConfirmation"
        Me.chkAllowAppointmentChangeConfirmation.Properties.Caption = "Allowing a Confirmation Dialog to appear when changes are made to an Appointment"
        Me.chkAllowAppointmentChangeConfirmation.Size = New System.Drawing.Size(632, 19)
        Me.chkAllowAppointmentChangeConfirmation.StyleController = Me.LayoutControl1
        Me.chkAllowAppointmentChangeConfirmation.TabIndex = 23
        '
        'ceShowHolidaysInAppointmentBook
        '
        Me.ceShowHolidaysInAppointmentBook.Location = New System.Drawing.Point(12, 147)
        Me.ceShowHolidaysInAppointmentBook.Name = "ceShowHolidaysInAppointmentBook"
        Me.ceShowHolidaysInAppointmentBook.Properties.Caption = "Show holidays in Appointment Book"
        Me.ceShowHolidaysInAppointmentBook.Size = New System.Drawing.Size(636, 19)
        Me.ceShowHolidaysInAppointmentBook.StyleController = Me.LayoutControl1
        Me.ceShowHolidaysInAppointmentBook.TabIndex = 34
        '
        'chkShowCalendarButtons
        '
        Me.chkShowCalendarButtons.Location = New System.Drawing.Point(354, 12)
        Me.chkShowCalendarButtons.Name = "chkShowCalendarButtons"
        Me.chkShowCalendarButtons.Properties.Caption = "Show Calendar Buttons"
        Me.chkShowCalendarButtons.Size = New System.Drawing.Size(294, 19)
        Me.chkShowCalendarButtons.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Text = "Show Calendar Buttons"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Uncheck to hide the practitioner navigation buttons below the Appointment Book. (" & _
    "requires Appointment Book close/reopen to take effect)"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.chkShowCalendarButtons.SuperTip = SuperToolTip4
        Me.chkShowCalendarButtons.TabIndex = 35
        '
        'chkShowApptBookNavBars
        '
        Me.chkShowApptBookNavBars.Location = New System.Drawing.Point(354, 39)
        Me.chkShowApptBookNavBars.Name = "chkShowApptBookNavBars"
        Me.chkShowApptBookNavBars.Properties.Caption = "Show Calendar Navigation Bars"
        Me.chkShowApptBookNavBars.Size = New System.Drawing.Size(294, 19)
        Me.chkShowApptBookNavBars.StyleController = Me.LayoutControl1
        Me.chkShowApptBookNavBars.TabIndex = 36
        '
        'ConsultTypeColoursCheckBox
        '
        Me.ConsultTypeColoursCheckBox.Location = New System.Drawing.Point(21, 219)
        Me.ConsultTypeColoursCheckBox.Name = "ConsultTypeColoursCheckBox"
        Me.ConsultTypeColoursCheckBox.Properties.Caption = "Use Colours to define Consultation Types"
        Me.ConsultTypeColoursCheckBox.Size = New System.Drawing.Size(618, 19)
        Me.ConsultTypeColoursCheckBox.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Text = "Use ""Consultation Type"" colour designators"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "If this is checked the Appointment Book will display the Appointment in the colour" & _
    " defined for the Consultation type. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If unchecked the L" & _
    "ocation Colour will be displayed."
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Note: Consultation colours can be set in the Data Maintenance > Products and Serv" & _
    "ices section"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        Me.ConsultTypeColoursCheckBox.SuperTip = SuperToolTip5
        Me.ConsultTypeColoursCheckBox.TabIndex = 0
        '
        'chkShowAppointmentNotes
        '
        Me.chkShowAppointmentNotes.Location = New System.Drawing.Point(21, 246)
        Me.chkShowAppointmentNotes.Name = "chkShowAppointmentNotes"
        Me.chkShowAppointmentNotes.Properties.Caption = "Show Appointment Notes in Appointment Book Screen"
        Me.chkShowAppointmentNotes.Size = New System.Drawing.Size(618, 19)
        Me.chkShowAppointmentNotes.StyleController = Me.LayoutControl1
        ToolTipTitleItem7.Text = "Show Appointment Notes in Appointment Book Screen"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "When checked, the Notes entered in the Appointment Edit screen will be visible in " & _
    "the Appointment Book - Example"
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.LeftIndent = 6
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.chkShowAppointmentNotes.SuperTip = SuperToolTip6
        Me.chkShowAppointmentNotes.TabIndex = 1
        '
        'chkShowClientPhonesInApptBook
        '
        Me.chkShowClientPhonesInApptBook.Location = New System.Drawing.Point(21, 273)
        Me.chkShowClientPhonesInApptBook.Name = "chkShowClientPhonesInApptBook"
        Me.chkShowClientPhonesInApptBook.Properties.Caption = "Show Client Phone no's in Appointment Book Screen"
        Me.chkShowClientPhonesInApptBook.Size = New System.Drawing.Size(618, 19)
        Me.chkShowClientPhonesInApptBook.StyleController = Me.LayoutControl1
        ToolTipTitleItem9.Text = "Show Appointment Notes in Appointment Book Screen"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Checking this will display the SMS/EMail/Phone Reminder Icons when required and al" & _
    "so other notification icons in the Appointment Details"
        ToolTipTitleItem10.Appearance.Options.UseImage = True
        ToolTipTitleItem10.LeftIndent = 6
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.chkShowClientPhonesInApptBook.SuperTip = SuperToolTip7
        Me.chkShowClientPhonesInApptBook.TabIndex = 2
        '
        'chkShowIconsInApptBook
        '
        Me.chkShowIconsInApptBook.Location = New System.Drawing.Point(21, 300)
        Me.chkShowIconsInApptBook.Name = "chkShowIconsInApptBook"
        Me.chkShowIconsInApptBook.Properties.Caption = "Show Icons  in Appointment Book Screen"
        Me.chkShowIconsInApptBook.Size = New System.Drawing.Size(618, 19)
        Me.chkShowIconsInApptBook.StyleController = Me.LayoutControl1
        Me.chkShowIconsInApptBook.TabIndex = 3
        '
        'chkShowOutstandingBalance
        '
        Me.chkShowOutstandingBalance.EditValue = True
        Me.chkShowOutstandingBalance.Location = New System.Drawing.Point(21, 327)
        Me.chkShowOutstandingBalance.Name = "chkShowOutstandingBalance"
        Me.chkShowOutstandingBalance.Properties.Caption = "Show Outstanding Balance in Appointment Book Screen"
        Me.chkShowOutstandingBalance.Size = New System.Drawing.Size(618, 19)
        Me.chkShowOutstandingBalance.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Text = "Show Outstanding Balance"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Show the Clients Outstanding Balance in the Appointment details (requires ""Show " & _
    "Appointment Notes"" to be checked above)"
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.chkShowOutstandingBalance.SuperTip = SuperToolTip8
        Me.chkShowOutstandingBalance.TabIndex = 4
        '
        'chkShowReferralCount
        '
        Me.chkShowReferralCount.EditValue = True
        Me.chkShowReferralCount.Location = New System.Drawing.Point(21, 354)
        Me.chkShowReferralCount.Name = "chkShowReferralCount"
        Me.chkShowReferralCount.Properties.Caption = "Show Referral Count in Appointment Book Screen"
        Me.chkShowReferralCount.Size = New System.Drawing.Size(618, 19)
        Me.chkShowReferralCount.StyleController = Me.LayoutControl1
        ToolTipTitleItem12.Text = "Show Icons in the Appointment Book"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Shows the number of appointments used from the selected Referral eg: One of Six u" & _
    "sed = 1/6"
        SuperToolTip9.Items.Add(ToolTipTitleItem12)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.chkShowReferralCount.SuperTip = SuperToolTip9
        Me.chkShowReferralCount.TabIndex = 5
        '
        'AppointmentDefaultDuration
        '
        Me.AppointmentDefaultDuration.EditValue = New Decimal(New Integer() {30, 0, 0, 0})
        Me.AppointmentDefaultDuration.Location = New System.Drawing.Point(194, 487)
        Me.AppointmentDefaultDuration.Name = "AppointmentDefaultDuration"
        Me.AppointmentDefaultDuration.Properties.Appearance.Options.UseTextOptions = True
        Me.AppointmentDefaultDuration.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AppointmentDefaultDuration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.AppointmentDefaultDuration.Properties.IsFloatValue = False
        Me.AppointmentDefaultDuration.Properties.Mask.EditMask = "N00"
        Me.AppointmentDefaultDuration.Size = New System.Drawing.Size(142, 20)
        Me.AppointmentDefaultDuration.StyleController = Me.LayoutControl1
        Me.AppointmentDefaultDuration.TabIndex = 12
        Me.AppointmentDefaultDuration.ToolTip = "New Appointments will be created in the 'New Appointment' screen, for this amount " & _
    "of time."
        Me.AppointmentDefaultDuration.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.AppointmentDefaultDuration.ToolTipTitle = "What's this?"
        '
        'cboTimeScale
        '
        Me.cboTimeScale.EditValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.cboTimeScale.Location = New System.Drawing.Point(194, 515)
        Me.cboTimeScale.Name = "cboTimeScale"
        Me.cboTimeScale.Properties.Appearance.Options.UseTextOptions = True
        Me.cboTimeScale.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cboTimeScale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTimeScale.Properties.Items.AddRange(New Object() {"60", "50", "45", "40", "30", "25", "20", "15", "10", "6", "5"})
        Me.cboTimeScale.Size = New System.Drawing.Size(142, 20)
        Me.cboTimeScale.StyleController = Me.LayoutControl1
        Me.cboTimeScale.TabIndex = 14
        '
        'chkTimeScaleShowMinutes
        '
        Me.chkTimeScaleShowMinutes.EditValue = True
        Me.chkTimeScaleShowMinutes.Location = New System.Drawing.Point(374, 539)
        Me.chkTimeScaleShowMinutes.Name = "chkTimeScaleShowMinutes"
        Me.chkTimeScaleShowMinutes.Properties.Caption = "Time Ruler - Show Minutes"
        Me.chkTimeScaleShowMinutes.Size = New System.Drawing.Size(265, 19)
        Me.chkTimeScaleShowMinutes.StyleController = Me.LayoutControl1
        Me.chkTimeScaleShowMinutes.TabIndex = 15
        '
        'ddCancelledAppointmentColor
        '
        Me.ddCancelledAppointmentColor.EditValue = System.Drawing.Color.Red
        Me.ddCancelledAppointmentColor.Location = New System.Drawing.Point(194, 571)
        Me.ddCancelledAppointmentColor.Name = "ddCancelledAppointmentColor"
        Me.ddCancelledAppointmentColor.Properties.Appearance.Options.UseTextOptions = True
        Me.ddCancelledAppointmentColor.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ddCancelledAppointmentColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddCancelledAppointmentColor.Properties.ShowCustomColors = False
        Me.ddCancelledAppointmentColor.Properties.ShowMoreColorsButton = False
        Me.ddCancelledAppointmentColor.Size = New System.Drawing.Size(142, 20)
        Me.ddCancelledAppointmentColor.StyleController = Me.LayoutControl1
        Me.ddCancelledAppointmentColor.TabIndex = 19
        '
        'StatusGridLookUpEdit
        '
        Me.StatusGridLookUpEdit.EditValue = ""
        Me.StatusGridLookUpEdit.Location = New System.Drawing.Point(194, 543)
        Me.StatusGridLookUpEdit.Name = "StatusGridLookUpEdit"
        Me.StatusGridLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusGridLookUpEdit.Properties.DisplayMember = "DisplayName"
        Me.StatusGridLookUpEdit.Properties.NullText = ""
        Me.StatusGridLookUpEdit.Properties.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemColorEdit1})
        Me.StatusGridLookUpEdit.Properties.ValueMember = "Id"
        Me.StatusGridLookUpEdit.Properties.View = Me.GridView1
        Me.StatusGridLookUpEdit.Size = New System.Drawing.Size(142, 20)
        Me.StatusGridLookUpEdit.StyleController = Me.LayoutControl1
        Me.StatusGridLookUpEdit.TabIndex = 33
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'PracticeHoursStartTime
        '
        Me.PracticeHoursStartTime.EditValue = New Date(2006, 7, 13, 9, 0, 0, 0)
        Me.PracticeHoursStartTime.Location = New System.Drawing.Point(196, 381)
        Me.PracticeHoursStartTime.Name = "PracticeHoursStartTime"
        Me.PracticeHoursStartTime.Properties.Appearance.Options.UseTextOptions = True
        Me.PracticeHoursStartTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PracticeHoursStartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PracticeHoursStartTime.Size = New System.Drawing.Size(138, 20)
        Me.PracticeHoursStartTime.StyleController = Me.LayoutControl1
        Me.PracticeHoursStartTime.TabIndex = 6
        '
        'chkPracticeHrsOnly
        '
        Me.chkPracticeHrsOnly.EditValue = True
        Me.chkPracticeHrsOnly.Location = New System.Drawing.Point(353, 381)
        Me.chkPracticeHrsOnly.Name = "chkPracticeHrsOnly"
        Me.chkPracticeHrsOnly.Properties.Caption = "Only Display Practice Hrs"
        Me.chkPracticeHrsOnly.Size = New System.Drawing.Size(236, 19)
        Me.chkPracticeHrsOnly.StyleController = Me.LayoutControl1
        Me.chkPracticeHrsOnly.TabIndex = 7
        Me.chkPracticeHrsOnly.ToolTip = "Checked - Display the configured Practice Hours. Unchecked, display 24hr Calendar" & _
    ""
        Me.chkPracticeHrsOnly.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        '
        'PracticeHoursEndTime
        '
        Me.PracticeHoursEndTime.EditValue = New Date(2006, 7, 13, 18, 0, 0, 0)
        Me.PracticeHoursEndTime.Location = New System.Drawing.Point(196, 409)
        Me.PracticeHoursEndTime.Name = "PracticeHoursEndTime"
        Me.PracticeHoursEndTime.Properties.Appearance.Options.UseTextOptions = True
        Me.PracticeHoursEndTime.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.PracticeHoursEndTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PracticeHoursEndTime.Size = New System.Drawing.Size(138, 20)
        Me.PracticeHoursEndTime.StyleController = Me.LayoutControl1
        Me.PracticeHoursEndTime.TabIndex = 9
        '
        'chkWorkWeekIncSaturday
        '
        Me.chkWorkWeekIncSaturday.Location = New System.Drawing.Point(21, 437)
        Me.chkWorkWeekIncSaturday.Name = "chkWorkWeekIncSaturday"
        Me.chkWorkWeekIncSaturday.Properties.AutoWidth = True
        Me.chkWorkWeekIncSaturday.Properties.Caption = "Work Week View Includes Saturday"
        Me.chkWorkWeekIncSaturday.Size = New System.Drawing.Size(192, 19)
        Me.chkWorkWeekIncSaturday.StyleController = Me.LayoutControl1
        Me.chkWorkWeekIncSaturday.TabIndex = 10
        '
        'chkWorkWeekIncSunday
        '
        Me.chkWorkWeekIncSunday.Location = New System.Drawing.Point(353, 437)
        Me.chkWorkWeekIncSunday.Name = "chkWorkWeekIncSunday"
        Me.chkWorkWeekIncSunday.Properties.AutoWidth = True
        Me.chkWorkWeekIncSunday.Properties.Caption = "Work Week View Includes Sunday"
        Me.chkWorkWeekIncSunday.Size = New System.Drawing.Size(184, 19)
        Me.chkWorkWeekIncSunday.StyleController = Me.LayoutControl1
        Me.chkWorkWeekIncSunday.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.lciAllowAppointmentChangeConfirmation, Me.LayoutControlItem57, Me.LayoutControlItem58, Me.LayoutControlItem71, Me.LayoutControlGroup6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(660, 707)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.chkShowAppointmentBookOnStartup
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(342, 27)
        Me.LayoutControlItem8.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.chkAllowPostDatedAppointments
        Me.LayoutControlItem32.CustomizationFormText = "LayoutControlItem32"
        Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(342, 27)
        Me.LayoutControlItem32.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem32.TextVisible = False
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.chkAllowApptConflicts
        Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
        Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(640, 27)
        Me.LayoutControlItem33.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem33.TextVisible = False
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.chkShowAllDayAppointmentsInTimeCells
        Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(640, 27)
        Me.LayoutControlItem34.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem34.TextVisible = False
        '
        'lciAllowAppointmentChangeConfirmation
        '
        Me.lciAllowAppointmentChangeConfirmation.Control = Me.chkAllowAppointmentChangeConfirmation
        Me.lciAllowAppointmentChangeConfirmation.CustomizationFormText = "lciAllowAppointmentChangeConfirmation"
        Me.lciAllowAppointmentChangeConfirmation.Location = New System.Drawing.Point(0, 108)
        Me.lciAllowAppointmentChangeConfirmation.Name = "lciAllowAppointmentChangeConfirmation"
        Me.lciAllowAppointmentChangeConfirmation.Size = New System.Drawing.Size(640, 27)
        Me.lciAllowAppointmentChangeConfirmation.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciAllowAppointmentChangeConfirmation.TextSize = New System.Drawing.Size(0, 0)
        Me.lciAllowAppointmentChangeConfirmation.TextVisible = False
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.ceShowHolidaysInAppointmentBook
        Me.LayoutControlItem57.CustomizationFormText = "LayoutControlItem57"
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 135)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(640, 23)
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem57.TextVisible = False
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.chkShowCalendarButtons
        Me.LayoutControlItem58.CustomizationFormText = "LayoutControlItem58"
        Me.LayoutControlItem58.Location = New System.Drawing.Point(342, 0)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(298, 27)
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem58.TextVisible = False
        '
        'LayoutControlItem71
        '
        Me.LayoutControlItem71.Control = Me.chkShowApptBookNavBars
        Me.LayoutControlItem71.CustomizationFormText = "LayoutControlItem71"
        Me.LayoutControlItem71.Location = New System.Drawing.Point(342, 27)
        Me.LayoutControlItem71.Name = "LayoutControlItem71"
        Me.LayoutControlItem71.Size = New System.Drawing.Size(298, 27)
        Me.LayoutControlItem71.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem71.TextVisible = False
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.CustomizationFormText = "Options that display added information, but can slow load/refresh time."
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem40, Me.EmptySpaceItem14, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.EmptySpaceItem16, Me.EmptySpaceItem17, Me.LayoutControlItem48, Me.LayoutControlItem50, Me.ddStatusDefault, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem41, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.EmptySpaceItem12, Me.LayoutControlItem44, Me.EmptySpaceItem13, Me.LayoutControlItem45, Me.EmptySpaceItem15, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 179)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(640, 508)
        Me.LayoutControlGroup6.Text = "Options that display added information, but can slow load/refresh time."
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.ConsultTypeColoursCheckBox
        Me.LayoutControlItem35.CustomizationFormText = "LayoutControlItem35"
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem35.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem35.TextVisible = False
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.chkShowAppointmentNotes
        Me.LayoutControlItem36.CustomizationFormText = "LayoutControlItem36"
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 27)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem36.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.chkShowClientPhonesInApptBook
        Me.LayoutControlItem37.CustomizationFormText = "LayoutControlItem37"
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 54)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem37.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem37.TextVisible = False
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.chkShowIconsInApptBook
        Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 81)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem38.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem38.TextVisible = False
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.chkShowOutstandingBalance
        Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 108)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem39.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem39.TextVisible = False
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.chkShowReferralCount
        Me.LayoutControlItem40.CustomizationFormText = "LayoutControlItem40"
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 135)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(626, 27)
        Me.LayoutControlItem40.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.CustomizationFormText = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(353, 347)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(273, 33)
        Me.EmptySpaceItem14.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.AppointmentDefaultDuration
        Me.LayoutControlItem46.CustomizationFormText = "Default Appointment Duration (min)"
        Me.LayoutControlItem46.Location = New System.Drawing.Point(0, 268)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(323, 28)
        Me.LayoutControlItem46.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem46.Text = "Default Appointment Duration (min)"
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.cboTimeScale
        Me.LayoutControlItem47.CustomizationFormText = "Time Ruler - Interval (minutes)"
        Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(323, 28)
        Me.LayoutControlItem47.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem47.Text = "Time Ruler - Interval (minutes)"
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(170, 13)
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.AllowHotTrack = False
        Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(323, 268)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(30, 112)
        Me.EmptySpaceItem16.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.AllowHotTrack = False
        Me.EmptySpaceItem17.CustomizationFormText = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Location = New System.Drawing.Point(353, 268)
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        Me.EmptySpaceItem17.Size = New System.Drawing.Size(273, 52)
        Me.EmptySpaceItem17.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem17.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.chkTimeScaleShowMinutes
        Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
        Me.LayoutControlItem48.Location = New System.Drawing.Point(353, 320)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(273, 27)
        Me.LayoutControlItem48.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem48.TextVisible = False
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.ddCancelledAppointmentColor
        Me.LayoutControlItem50.CustomizationFormText = "Cancelled Appointment Colour"
        Me.LayoutControlItem50.Location = New System.Drawing.Point(0, 352)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(323, 28)
        Me.LayoutControlItem50.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem50.Text = "Cancelled Appointment Colour"
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(170, 13)
        '
        'ddStatusDefault
        '
        Me.ddStatusDefault.Control = Me.StatusGridLookUpEdit
        Me.ddStatusDefault.CustomizationFormText = "Default Status for new Appt"
        Me.ddStatusDefault.Location = New System.Drawing.Point(0, 324)
        Me.ddStatusDefault.Name = "ddStatusDefault"
        Me.ddStatusDefault.Size = New System.Drawing.Size(323, 28)
        Me.ddStatusDefault.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.ddStatusDefault.Text = "Default Status for new Appt"
        Me.ddStatusDefault.TextSize = New System.Drawing.Size(170, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkNotifySound
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 421)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnNotificationSound
        Me.LayoutControlItem2.Location = New System.Drawing.Point(313, 421)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(313, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.PracticeHoursStartTime
        Me.LayoutControlItem41.CustomizationFormText = "Practice Hours - Start Time"
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(321, 28)
        Me.LayoutControlItem41.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem41.Text = "Practice Hours - Start Time"
        Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(170, 20)
        Me.LayoutControlItem41.TextToControlDistance = 5
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.chkPracticeHrsOnly
        Me.LayoutControlItem42.CustomizationFormText = "LayoutControlItem42"
        Me.LayoutControlItem42.Location = New System.Drawing.Point(332, 162)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(244, 27)
        Me.LayoutControlItem42.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem42.TextVisible = False
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.PracticeHoursEndTime
        Me.LayoutControlItem43.CustomizationFormText = "Practice Hours - End Time"
        Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 190)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(321, 28)
        Me.LayoutControlItem43.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem43.Text = "Practice Hours - End Time"
        Me.LayoutControlItem43.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(170, 20)
        Me.LayoutControlItem43.TextToControlDistance = 5
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        Me.EmptySpaceItem12.CustomizationFormText = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(321, 162)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(11, 83)
        Me.EmptySpaceItem12.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.chkWorkWeekIncSaturday
        Me.LayoutControlItem44.CustomizationFormText = "LayoutControlItem44"
        Me.LayoutControlItem44.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(321, 27)
        Me.LayoutControlItem44.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem44.TextVisible = False
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        Me.EmptySpaceItem13.CustomizationFormText = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(332, 189)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(244, 29)
        Me.EmptySpaceItem13.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.chkWorkWeekIncSunday
        Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
        Me.LayoutControlItem45.Location = New System.Drawing.Point(332, 218)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(244, 27)
        Me.LayoutControlItem45.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem45.TextVisible = False
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.AllowHotTrack = False
        Me.EmptySpaceItem15.CustomizationFormText = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Location = New System.Drawing.Point(576, 162)
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        Me.EmptySpaceItem15.Size = New System.Drawing.Size(50, 83)
        Me.EmptySpaceItem15.Spacing = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.EmptySpaceItem15.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 245)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(626, 23)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 380)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(626, 41)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 445)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(626, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(640, 21)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepositoryItemColorEdit1
        '
        Me.RepositoryItemColorEdit1.AutoHeight = False
        Me.RepositoryItemColorEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemColorEdit1.Name = "RepositoryItemColorEdit1"
        '
        'GridColumn1
        '
        Me.GridColumn1.FieldName = "Id"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemColorEdit1
        Me.GridColumn2.FieldName = "Color"
        Me.GridColumn2.MaxWidth = 30
        Me.GridColumn2.MinWidth = 30
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 30
        '
        'GridColumn3
        '
        Me.GridColumn3.FieldName = "DisplayName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        '
        'Options_AppointmentBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Options_AppointmentBook"
        Me.Size = New System.Drawing.Size(660, 707)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.btnNotificationSound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotifySound.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAppointmentBookOnStartup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowPostDatedAppointments.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowApptConflicts.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAllDayAppointmentsInTimeCells.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowAppointmentChangeConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceShowHolidaysInAppointmentBook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowCalendarButtons.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowApptBookNavBars.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConsultTypeColoursCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowAppointmentNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowClientPhonesInApptBook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowIconsInApptBook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowOutstandingBalance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShowReferralCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentDefaultDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTimeScale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTimeScaleShowMinutes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddCancelledAppointmentColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusGridLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PracticeHoursStartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPracticeHrsOnly.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PracticeHoursEndTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWorkWeekIncSaturday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWorkWeekIncSunday.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAllowAppointmentChangeConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddStatusDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemColorEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents chkShowAppointmentBookOnStartup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowPostDatedAppointments As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowApptConflicts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowAllDayAppointmentsInTimeCells As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllowAppointmentChangeConfirmation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceShowHolidaysInAppointmentBook As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowCalendarButtons As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowApptBookNavBars As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ConsultTypeColoursCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowAppointmentNotes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowClientPhonesInApptBook As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowIconsInApptBook As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowOutstandingBalance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkShowReferralCount As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AppointmentDefaultDuration As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents cboTimeScale As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkTimeScaleShowMinutes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ddCancelledAppointmentColor As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents StatusGridLookUpEdit As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents RepositoryItemColorEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemColorEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem32 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem33 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem34 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciAllowAppointmentChangeConfirmation As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem35 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem36 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem37 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem17 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ddStatusDefault As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents chkNotifySound As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnNotificationSound As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents PracticeHoursStartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents chkPracticeHrsOnly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PracticeHoursEndTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents chkWorkWeekIncSaturday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWorkWeekIncSunday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace

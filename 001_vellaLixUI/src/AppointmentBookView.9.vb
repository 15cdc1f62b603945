' Builds the status icons drawn on each appointment in the scheduler's Day and Week views, and
' passes outstanding-balance queries to the presenter. The InitAppointmentImages handler skips
' disposed or missing appointments and other view types. It then hands the image list to
' AdjustAppointmentImages, which clears the list and rebuilds it from the appointment's custom
' fields, its reminder record, the client's flags and the presenter's balance data. Custom icons
' are picked by index from the form's image collection, while recurrence and reminder icons use
' the scheduler's standard images. The interface methods at the end delegate straight to the
' presenter.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports vellaLix.Data

Namespace vellaLix.UI
Partial Public Class AppointmentBookView
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements MPPresenter.IAppointmentBook
    Implements MPPresenter.IAppointmentsReminders
    Implements MPPresenter.IPractitionerSchedule

    ''' <summary>
    ''' Runs for each appointment as the scheduler prepares its images. Custom icons are applied
    ''' only in Day and Week views, so every other view keeps the scheduler's default images
    ''' untouched.
    ''' </summary>
    Private Sub schAppointments_InitAppointmentImages(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentImagesEventArgs) Handles schAppointments.InitAppointmentImages
        ' Let the appointment images be added properly
        If e.ViewInfo.Appointment.IsDisposed Then Exit Sub
        If e.Appointment Is Nothing Then
            Exit Sub
        End If
        If schAppointments.ActiveViewType = SchedulerViewType.Day OrElse schAppointments.ActiveViewType = SchedulerViewType.Week Then
            AdjustAppointmentImages(e.ImageInfoList, e.Appointment)
        End If
        ' Otherwise, only default SchedulerControl's appointment images are displayed.
    End Sub

    #Region "Image Constants"

    ''' <summary>
    ''' Single place where the custom icon source is chosen; AdjustAppointmentImages assigns it to
    ''' the collection before adding any index-based image, because those indices point into this
    ''' collection.
    ''' </summary>
    Private ReadOnly Property CustomImages As ImageCollection
        Get
            Return ImageCollection1
        End Get
    End Property
    #End Region

    ''' <summary>
    ''' Adds an image that refers by position to the collection's Images source, so it shows the
    ''' intended icon only after c.Images has been set to CustomImages.
    ''' </summary>
    Private Shared Sub AddImageByIndex(c As AppointmentImageInfoCollection, index As Integer)
        Dim imageInfo As AppointmentImageInfo = New AppointmentImageInfo()
        imageInfo.ImageIndex = index
        c.Add(imageInfo)
    End Sub

    ''' <summary>
    ''' Rebuilds the icon list in a fixed order: reminder methods (SMS, email, phone), confirmation
    ''' letter, arrival, recurrence, scheduler reminder, red flag, balance, then incomplete tasks.
    ''' Each group has its own Try, so a failure shows a message and the later icons are still
    ''' added.
    ''' </summary>
    Private Sub AdjustAppointmentImages(ByVal c As AppointmentImageInfoCollection, ByVal apt As Appointment)
        Try
            ' Clearing first means any early Exit Sub below leaves the appointment with no icons
            ' at all, not even the scheduler's defaults.
            c.Clear()
            If Not My.MyApplication.MPS.ShowImagesInApptBook Then Exit Sub
            Dim AptClient As Client = CObj(apt.CustomFields("Client"))
            If AptClient Is Nothing Then Exit Sub
            ' An AppointmentTypeID of 1 marks a patient appointment. Only these get reminder,
            ' letter, arrival, flag, balance and task icons; other appointments can show only
            ' recurrence and reminder icons.
            Dim IsPatientAppointment As Boolean = CObj(apt.CustomFields("AppointmentTypeID")).Equals(1)
            ' When the user cannot view all clients, a patient appointment whose client they
            ' cannot access gets no icons.
            If Not ViewAllClients Then
                If IsPatientAppointment AndAlso Not PermissionsManager.CanAccessClient(AptClient.ClientGUID) Then Exit Sub
            End If
            Dim AptReminder As AppointmentReminder = Nothing
            Try
                ' Only the first reminder record in the collection is used. If reading it fails,
                ' the method exits with the list already empty.
                If IsPatientAppointment AndAlso Not IsNothing(CObj(apt.CustomFields("AppointmentReminder"))) AndAlso CType(CObj(apt.CustomFields("AppointmentReminder")), DevExpress.Xpo.XPCollection(Of Data.AppointmentReminder)).Count > 0 Then
                    AptReminder = CType(CObj(apt.CustomFields("AppointmentReminder")), DevExpress.Xpo.XPCollection(Of Data.AppointmentReminder))(0)
                End If
            Catch ex As Exception
                Exit Sub
            End Try
            c.Images = CustomImages
            If IsPatientAppointment AndAlso Not IsNothing(AptReminder) Then
                ' Each reminder method uses a pair of indices, the lower while not yet sent and
                ' the higher once sent: SMS 0/1, email 2/3, phone 7/8.
                If AptReminder.AppointmentSMSReminder Then
                    Try
                        If AptReminder.AppointmentSMSReminderSent Then
                            AddImageByIndex(c, 1)
                        Else
                            AddImageByIndex(c, 0)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                If AptReminder.AppointmentEmailReminder Then
                    Try
                        If AptReminder.AppointmentEmailReminderSent Then
                            AddImageByIndex(c, 3)
                        Else
                            AddImageByIndex(c, 2)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                If AptReminder.AppointmentPhoneReminder Then
                    Try
                        If AptReminder.AppointmentPhoneReminderSent Then
                            AddImageByIndex(c, 8)
                        Else
                            AddImageByIndex(c, 7)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
            If IsPatientAppointment Then
                ' The confirmation letter icon uses index 4 until the letter is sent and 5
                ' afterwards.
                If CObj(apt.CustomFields("AppointmentConfirmationLetter")) Then
                    Try
                        If CObj(apt.CustomFields("AppointmentConfirmationLetterSent")) Then
                            AddImageByIndex(c, 5)
                        Else
                            AddImageByIndex(c, 4)
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
                If CObj(apt.CustomFields("ClientHasArrived")) Then
                    Try
                        AddImageByIndex(c, ClientHasArrived)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
            ' An exception occurrence in a recurring series gets the recurrence-exception image
            ' instead of the plain recurrence one.
            If apt.IsRecurring Then
                Try
                    If apt.IsException Then
                        c.AddStandard(AppointmentImageType.RecurrenceException)
                    Else
                        c.AddStandard(AppointmentImageType.Recurrence)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

            Try
                If apt.HasReminder Then
                    c.AddStandard(AppointmentImageType.Reminder)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            If IsPatientAppointment Then
                Try
                    If AptClient.RedFlag Then
                        AddImageByIndex(c, RedFlagIndex)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    ' Balance icons appear only when this option is on. An outstanding balance
                    ' takes precedence. The paid icon is checked only when no drag is in progress
                    ' and the appointment's storage row is invoiced.
                    If _showOutstandingBalance Then
                        If presenter.ClientHasOutstandingBalance(AptClient.ClientGUID) Then
                            AddImageByIndex(c, OutstandingBalanceIndex)
                        ElseIf Not IsDragStarted AndAlso IsAppointmentInvoiced(apt.GetRow(SchedulerStorage1)) Then
                            AddImageByIndex(c, OutstandingBalancePaidIndex)
                        End If
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                Try
                    ' The task count picks an image by position. For example, 3 tasks uses image 2
                    ' and 9 tasks uses image 8. Any count of 10 or more uses image 9, and a count
                    ' of zero adds nothing.
                    Dim tasksCount As Integer = AptClient.IncompleteTaskCount
                    If tasksCount > 0 Then
                        Dim tasksImage As AppointmentImageInfo = New AppointmentImageInfo()
                        If tasksCount < 10 Then
                            tasksImage.Image = ImagesRedNumeric.Images(tasksCount - 1)
                        Else
                            tasksImage.Image = ImagesRedNumeric.Images(9)
                        End If
                        c.Add(tasksImage)
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

        Catch ex As Exception
            ' Catches failures outside the grouped blocks, such as reading the custom fields, and
            ' shows the stack trace along with the message.
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    #Region "Implement via Presenter"

        ''' <summary>
        ''' Asks the presenter to load balance data again. The balance icons above read that data
        ''' through the presenter each time images are built.
        ''' </summary>
        Public Sub ReloadOutstandingBalanceInfo() Implements MPPresenter.IAppointmentBook.ReloadOutstandingBalanceInfo
            presenter.LoadOutstandingBalance()
        End Sub

        Friend Function ClientHasOutstandingBalance(cGuid As Guid) As Boolean Implements MPPresenter.IAppointmentBook.ClientHasOutstandingBalance
            Return presenter.ClientHasOutstandingBalance(cGuid)
        End Function
    
        Friend Function ClientOutstandingBalance(cGuid As Guid) As Decimal Implements MPPresenter.IAppointmentBook.ClientOutstandingBalance
            Return presenter.GetOutstandingBalance(cGuid)
        End Function
    #End Region
End Class
End Namespace

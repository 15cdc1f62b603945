' Loads a date window of appointments for the practitioners the user chooses and binds them to the
' report once the parameters are submitted. The constructor sets the default dates and adds a
' multi-value practitioner parameter with a lookup list, and the submit handler runs the query.
' Users without the see-all-clients permission only get appointments whose client is in their
' visible client list. An empty result clears the data source and shows a warning.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Parameters


Namespace vellaLix.UI
Public Class ClientManagementReport


#Region " Constructor "

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.StartDate.Value = Date.Today
        ' The default window runs from today to seven days ahead.
        Me.EndDate.Value = DateAdd(DateInterval.Day, 7, Date.Today)

        Dim paramSelectedPractitioners As Parameter = New Parameter()
        paramSelectedPractitioners.Type = GetType(Integer)
        paramSelectedPractitioners.Name = "Practitioners"
        paramSelectedPractitioners.Visible = True
        paramSelectedPractitioners.Description = "Practitioners"
        ' With MultiValue set, the parameter value is an array, which GetData casts to Integer()
        ' for the InOperator.
        paramSelectedPractitioners.MultiValue = True

        Dim paramPractitionerLookup As DynamicListLookUpSettings = New DynamicListLookUpSettings()
        paramPractitionerLookup.DataSource = My.MyApplication.PractitionerList
        paramPractitionerLookup.DisplayMember = "UserFirstLastName"
        ' The lookup shows names but stores UserID, so the selected values are matched against
        ' PractitionerID.
        paramPractitionerLookup.ValueMember = "UserID"

        paramSelectedPractitioners.LookUpSettings = paramPractitionerLookup
        Me.Parameters.Add(paramSelectedPractitioners)

    End Sub

#End Region

    Private Sub ClientManagementReport_ParametersRequestSubmit(sender As Object, e As ParametersRequestEventArgs) Handles Me.ParametersRequestSubmit
        GetData()
    End Sub

    Private Sub GetData()

        Try

            Dim dataFilter As CriteriaOperator
            Dim appointmentCollection As XPCollection(Of Appointments)
            Dim xpoSession As Session = New UnitOfWork(XpoDefault.DataLayer)

            ' Adding a day and then using Less makes EndDate inclusive. For example, an EndDate of
            ' 10 Jan gives 11 Jan, so an appointment at 10 Jan 23:30 is kept and one at 11 Jan
            ' 00:00 is not.
            Dim filterToDate As DateTime = DateAdd(DateInterval.Day, 1, CDate(EndDate.Value))


            dataFilter = GroupOperator.Combine(GroupOperatorType.And, New BinaryOperator("AppointmentDate", CType(StartDate.Value, Date), BinaryOperatorType.GreaterOrEqual),
                                           New BinaryOperator("AppointmentDate", CType(filterToDate, Date), BinaryOperatorType.Less))

            If Not vellaLix.Data.PermissionsManager.HasPermission(PermissionsManager.Permissions.CanSeeAllClients) Then

                ' The GUIDs of the clients this user can see restrict the query through an
                ' InOperator.
                Dim clientList As ICollection(Of UserVisibleClientList) = vellaLix.Data.PermissionsManager.ClientList(False, False, False, False, False)
                Dim clientGuidList As List(Of Guid) = New List(Of Guid)

                For Each client In clientList
                    clientGuidList.Add(client.ClientGUID)
                Next

                ' Every filter term is joined with And, so an appointment must match the date
                ' window, type ID 1, a selected practitioner and, here, a visible client.
                appointmentCollection = New XPCollection(Of Appointments)(xpoSession, dataFilter And
                                                                     New BinaryOperator(Appointments.Fields.AppointmentTypeID.PropertyName, 1) And
                                                                     New InOperator("PractitionerID", CType(Me.Parameters("Practitioners").Value, Integer())) And
                                                                     New InOperator("Client.ClientGUID", clientGuidList))

            Else

                appointmentCollection = New XPCollection(Of Appointments)(xpoSession, dataFilter And
                                                                     New BinaryOperator(Appointments.Fields.AppointmentTypeID.PropertyName, 1) And
                                                                     New InOperator("PractitionerID", CType(Me.Parameters("Practitioners").Value, Integer())))

            End If


            If appointmentCollection.Count = 0 Then
                ' Clearing the data source stops rows from an earlier submit from staying on the
                ' report.
                Me.DataSource = Nothing
                XtraMessageBox.Show("No Data Returned - Please select a Practitioner and a date range before trying again", "Client Management Report", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                Me.DataSource = appointmentCollection
            End If

        Catch ex As Exception
            ' On any failure the message is shown and the data source is left unchanged.
            XtraMessageBox.Show(ex.Message, "Error getting data", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
End Namespace

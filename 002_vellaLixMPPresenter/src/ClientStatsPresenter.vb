''' <summary>
''' Produces a per-category client count report (medical conditions, medications, supplements or
''' referral reasons) and hands it back to the view as a DataSet. GetReportData reads the category
''' from the view's filtertype and picks a SQL template. It fills the template's {0} slot with an
''' optional appointment-date window chosen by filtervalue, then runs the query on a command from
''' CalteBex.Config.getDBCommand. The reader's rows are copied into a DataTable whose columns come
''' from the reader's schema. An unknown category or period ends the call before any connection is
''' opened, leaving the view's reportdata unchanged; a query with no rows sets reportdata to
''' Nothing.
''' </summary>
Public Class ClientStatsPresenter

    Private _view As IClientStats

    Public Sub New(ByVal view As IClientStats)
        _view = view
    End Sub

    Public Sub GetReportData()
        '==Get report item
        Dim rowCmd = CalteBex.Config.getDBCommand()
        rowCmd.CommandType = CommandType.Text

        Dim rowReader As IDataReader
        Dim qry As String = ""
        Dim ds As DataSet
        Dim dt As DataTable
        ' The category text must match one of these four captions exactly; any other value,
        ' including an empty one, ends the method here.
        Select Case _view.filtertype()
            Case "Medical Condition"
                ' The inner query reduces the joins to distinct (description, client) pairs for
                ' clients with at least one appointment dated up to now, so the outer COUNT counts
                ' each client once per description. For example, a client with three past
                ' appointments and two links to the same condition still adds 1 to that
                ' condition's Quantity. The {0} slot sits inside the WHERE clause, so it must
                ' receive either nothing or text that starts with AND.
                qry = <sql><![CDATA[SELECT a.MedicalConditionDescription AS [Medical Condition], 
                                       COUNT(a.ClientGUID) AS [Quantity]
                               FROM   (SELECT DISTINCT MedicalConditions.MedicalConditionDescription, 
                                                       ClientMedicalConditions.ClientGUID 
                                       FROM            ClientMedicalConditions 
                                       INNER JOIN      MedicalConditions 
                                       ON              ClientMedicalConditions.MedicalConditionGUID = MedicalConditions.MedicalConditionGUID
                                       INNER JOIN      Appointments
                                       ON              ClientMedicalConditions.ClientGUID = Appointments.ClientGUID
                                       WHERE           Appointments.AppointmentDate <= GETDATE()
                                       {0}
                                       GROUP BY        MedicalConditions.MedicalConditionDescription , 
                                                       ClientMedicalConditions.ClientGUID)
                                       a 
                               GROUP BY
                                       a.MedicalConditionDescription]]></sql>.Value

            ' Same shape as the medical-condition query, but the first column has no alias, so the
            ' result column is named Medication.
            Case "Medication"
                qry = <sql><![CDATA[SELECT a.Medication, 
                                        COUNT(a.ClientGUID) AS [Quantity]
                                FROM    (SELECT DISTINCT Medications.Medication, 
                                                       ClientMedications.ClientGUID 
                                        FROM           ClientMedications 
                                        INNER JOIN     Medications 
                                        ON             ClientMedications.MedicationGUID = Medications.MedicationGUID 
                                        INNER JOIN     Appointments
                                        ON             ClientMedications.ClientGUID  = Appointments.ClientGUID
                                        WHERE          Appointments.AppointmentDate <= GETDATE()
                                        {0}
                                        GROUP BY Medications.Medication, 
                                                 ClientMedications.ClientGUID) 
                                        a
                                GROUP BY      
                                        a.Medication]]></sql>.Value

            Case "Supplement"
                qry = <sql><![CDATA[SELECT a.SupplementDescription AS [Supplement], 
                                        COUNT(a.ClientGUID) AS [Quantity]
                                FROM    (SELECT DISTINCT Supplements.SupplementDescription, 
                                                        ClientSupplements.ClientGUID 
                                        FROM            ClientSupplements 
                                        INNER JOIN      Supplements 
                                        ON              ClientSupplements.SupplementGUID = Supplements.SupplementGUID 
                                        INNER JOIN      Appointments
                                        ON              ClientSupplements.ClientGUID = Appointments.ClientGUID
                                         WHERE          Appointments.AppointmentDate <= GETDATE()
                                        {0}
                                        GROUP BY Supplements.SupplementDescription, 
                                                 ClientSupplements.ClientGUID) 
                                        a 
                                GROUP BY      
                                        a.SupplementDescription]]></sql>.Value

            Case "Referral Reason"
                qry = <sql><![CDATA[SELECT a.ReferralReason AS [Referral Reason], 
                                        COUNT(a.ClientGUID) AS [Quantity]
                                FROM    (SELECT DISTINCT ReferralReason.ReferralReason, 
                                                        Referral.ClientGUID 
                                         FROM           Referral 
                                         INNER JOIN     ReferralReason 
                                         ON             ReferralReason.ReferralReasonGUID = Referral.ReferralReasonGUID 
                                         INNER JOIN     Appointments
                                         ON             Referral.ClientGUID = Appointments.ClientGUID
                                         WHERE          Appointments.AppointmentDate <= GETDATE()
                                        {0}
                                         GROUP BY       ReferralReason.ReferralReason, 
                                                        Referral.ClientGUID)  
                                        a 
                                    GROUP BY      
                                        a.ReferralReason]]></sql>.Value

            Case Else
                Exit Sub
        End Select

        ' filtervalue is a count of months back from now, and only 0, 1, 3, 6 and 12 are accepted.
        ' With 0 the slot is left empty and only the upper bound AppointmentDate <= GETDATE()
        ' applies. With 3 the window runs from DATEADD(month, -3, GETDATE()) up to now, so a
        ' client is counted only if one of their appointments falls in those three months.
        Select Case _view.filtervalue()
            Case 0  'No filter value
                rowCmd.CommandText = String.Format(qry, "")

            Case 1  'Last month
                rowCmd.CommandText = String.Format(qry, " AND Appointments.AppointmentDate >= " & "DATEADD(month, - 1, GETDATE())" & "")

            Case 3  'Last 3 months
                rowCmd.CommandText = String.Format(qry, " AND Appointments.AppointmentDate >= " & "DATEADD(month, - 3, GETDATE())" & "")

            Case 6  'Last 6 months
                rowCmd.CommandText = String.Format(qry, " AND Appointments.AppointmentDate >= " & "DATEADD(month, - 6, GETDATE())" & "")

            Case 12  'Last 12 months
                rowCmd.CommandText = String.Format(qry, " AND Appointments.AppointmentDate >= " & "DATEADD(month, - 12, GETDATE())" & "")

            Case Else
                Exit Sub
        End Select

        ' The connection is opened here and closed at the end of the method, after the reader has
        ' been read to the end.
        rowCmd.Connection.Open()
        rowReader = rowCmd.ExecuteReader

        ds = New DataSet
        dt = Nothing
        ' The table is created on the first row only, so a result with no rows leaves dt as
        ' Nothing, which the check below turns into a Nothing report.
        While rowReader.Read
            If dt Is Nothing Then
                dt = New DataTable
                Dim dtSchema As DataTable
                dtSchema = rowReader.GetSchemaTable
                Dim dataRow As DataRow
                For Each dataRow In dtSchema.Rows
                    ' Columns are added in the reader's ordinal order, each with the CLR type
                    ' named in the schema's DataType field; the ItemArray assignment below depends
                    ' on this order matching what GetValues returns.
                    dt.Columns.Add(dataRow.Item("ColumnName").ToString, Type.GetType(dataRow.Item("DataType").ToString))
                Next
            End If
            Dim dtrow As DataRow = dt.NewRow
            ' Sized to the column count so that GetValues copies exactly one value per column.
            Dim valueArray(dt.Columns.Count - 1) As Object

            rowReader.GetValues(valueArray)
            dtrow.ItemArray = valueArray
            dt.Rows.Add(dtrow)
        End While

        If dt IsNot Nothing Then
            ds.Tables.Add(dt)
            ' The view receives a DataSet holding the single result table.
            _view.reportdata = ds
        Else
            _view.reportdata = Nothing
        End If

        rowCmd.Connection.Close()
        rowCmd = Nothing
    End Sub
End Class

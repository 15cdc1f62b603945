Imports DevExpress.XtraReports.UI
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo
Imports vellaLix.Data

Namespace vellaLix.UI
Public Class ConsultationOutput

    Dim _appointments As SelectedData
    Dim _fieldList As DataTable

    Private _uow As New UnitOfWork(XpoDefault.DataLayer)

    Public Sub New(ByVal ClientName As String, ByVal FieldList As DataTable, ByVal AppointmentsTable As SelectedData)

        'The stuff to do when this is created
        '************************************************************************************

        InitializeComponent()

        ' Customize Template Here or in the designer

        Dim Template As String = IO.Path.Combine(My.MyApplication.MPS.TemplateLocation, "ConsultationOutput.repx")

        If My.Computer.FileSystem.FileExists(Template) = True Then
            ' The layout is loaded before the table and labels are filled, so the text set
            ' afterwards replaces whatever the template holds.
            Me.LoadLayout(Template)
        End If

        _fieldList = FieldList
        _appointments = AppointmentsTable

        LoadUserFieldsForConsults()

        PracticeAndClientName(ClientName)

        '************************************************************************************


    End Sub

    Private Sub PracticeAndClientName(ByVal ClientName As String)

        lblPracticeName.Text = My.MyApplication.MPS.PracticeName
        lblClientName.Text = ClientName

    End Sub

    Private Sub LoadUserFieldsForConsults()

        ' Removes the designer's placeholder rows so that z starts at 0 and always equals
        ' tblDetails.Rows.Count. Every Rows.Add below relies on this to address the new row as
        ' Rows(z).
        tblDetails.Rows.Clear()
        ' What can grow?
        tblDetails.CanGrow = True
        tblDetails.CanShrink = True

        tblDetails.BeginInit()


        Dim z As Integer = 0

        ' Values(1) is the appointment GUID, Values(2) its date and time, and Values(7) the
        ' description. These positions must match the column order of the supplied select.
        For Each APPT As SelectStatementResultRow In _appointments.ResultSet(0).Rows

            Dim appt_GUID As Guid = CType(APPT.Values(1), Guid)

            'Load the users consultation info
            Dim consult_coll As New XPCollection(Of Consultation)(_uow, (Consultation.Fields.AppointmentGUID = appt_GUID))
            ' Only appointments with exactly one consultation are printed. Those with none or with
            ' several are skipped.
            consult_coll.Load()

            'Only print consult entries
            If consult_coll.Count = 1 Then

                Dim tRowDate As New XRTableRow
                Dim tCellDate As New XRTableCell

                tRowDate.Cells.Add(tCellDate)
                tRowDate.Styles.Style = styleApptDate

                tblDetails.Rows.Add(tRowDate)

                ' This is really important
                tblDetails.Rows(z).Cells(0).Text = CDate(APPT.Values(2)).ToLongDateString & " " & CDate(APPT.Values(2)).ToShortTimeString & " - " _
                    & APPT.Values(7).ToString

                ' Increment the counter for the next row
                z += 1
                ' If no field rows are added below, z still equals this mark and the "no data" row
                ' is written instead.
                Dim MarkEndOfRecord As Integer = z

                For Each FT As DataRow In _fieldList.Rows

                    ' Item(2) is the Consultation member name read by GetMemberValue. Item(1) is
                    ' the heading printed above its value.
                    Dim FieldName As String = FT.Item(2).ToString

                    ' Check the object for a value
                    If IsNothing(consult_coll.Object(0).GetMemberValue(FieldName)) Then

                        'Don't add to report

                    Else

                        ' Values that print as "" or "0" are left out, so a stored numeric zero
                        ' never appears.
                        If consult_coll.Object(0).GetMemberValue(FieldName).ToString = "" Then

                            ' Don't add to report

                        ElseIf consult_coll.Object(0).GetMemberValue(FieldName).ToString = "0" Then

                            ' Don't add to report


                        Else

                            ' Add to report

                            'Create the row
                            Dim trResults As New XRTableRow
                            Dim tcHeading As New XRTableCell

                            ' Add it to the row
                            trResults.Cells.Add(tcHeading)

                            trResults.Styles.Style = styleFieldName

                            ' Add the row to the table
                            tblDetails.Rows.Add(trResults)

                            tblDetails.Rows(z).Cells(0).Text = FT.Item(1).ToString

                            Dim trResults2 As New XRTableRow
                            Dim tcHeading2 As New XRTableCell

                            tcHeading2.WordWrap = True
                            tcHeading2.Multiline = True
                            tcHeading2.CanGrow = True ' This doesn't seem to work

                            trResults2.Styles.Style = styleContent
                            trResults2.Cells.Add(tcHeading2)
                            trResults2.CanGrow = True
                            tblDetails.Rows.Add(trResults2)

                            ' The heading took row z, so the value goes in row z + 1.
                            tblDetails.Rows(z + 1).Cells(0).Text = consult_coll.Object(0).GetMemberValue(FieldName).ToString

                            z += 2
                        End If

                    End If

                Next

                ' No fields in the consultation have been captured

                If z = MarkEndOfRecord Then

                    ' Create the row
                    Dim tr As New XRTableRow
                    Dim tc As New XRTableCell

                    tc.WordWrap = True

                    ' Add it to the row
                    tr.Styles.Style = styleContent
                    tr.Cells.Add(tc)

                    ' Add the row to the table
                    tblDetails.Rows.Add(tr)

                    tblDetails.Rows(z).Cells(0).Text = "No data entered for this Consultation"

                    z += 1

                End If

            End If

        Next

        tblDetails.EndInit()

    End Sub

End Class

End Namespace

''' <summary>
''' Builds a fixed set of IPracticeControl instances for one practice type number and then passes
''' client, consultation and save calls on to all of them. Each control places itself in the same
''' layout control and works with the same UOWBPA. The constructor picks and loads the controls
''' straight away. Later calls reach only the controls built then, in the order they were added. A
''' type number other than 5, 6, 9, 11 or 12 leaves the list empty, so every later call does
''' nothing.
''' </summary>
Public Class ControlBase
    Dim _practiceTypeID As Integer
    Dim _clientLayoutControl As DevExpress.XtraLayout.LayoutControl
    Dim _uow As UOWBPA
    ''' <summary>
    ''' Only LoadPracticeTypeControls fills this list. The order of its Add calls is the order in
    ''' which LoadClient, LoadConsultation and Save reach the controls.
    ''' </summary>
    Dim PracticeControlList As New List(Of IPracticeControl)

    Public Sub New(PracticeTypeID As Integer, ByRef ClientLayoutControl As DevExpress.XtraLayout.LayoutControl, ByRef uOW As UOWBPA)
        _practiceTypeID = PracticeTypeID
        _clientLayoutControl = ClientLayoutControl
        _uow = uOW

        ' Runs during construction, so the list is complete before any LoadClient,
        ' LoadConsultation or Save call.
        LoadPracticeTypeControls()
    End Sub

    Private Sub LoadPracticeTypeControls()
        ' Types 5 and 12 share one set of eleven controls. Type 6 gets one control, 9 gets nine
        ' and 11 gets two.
        Select Case _practiceTypeID
            Case 5, 12
                Dim p As IPracticeControl = New HONOS
                ' Each control is loaded into the layout before it is added to the list. If its
                ' LoadControl throws, it is never added.
                p.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p)

                Dim p2 As IPracticeControl = New BPRS
                p2.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p2)

                Dim p3 As IPracticeControl = New K10
                p3.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p3)

                Dim p4 As IPracticeControl = New MMSE
                p4.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p4)

                Dim p7 As IPracticeControl = New DASS
                p7.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p7)

                Dim p8 As IPracticeControl = New DASS21
                p8.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p8)

                ' Only ATAPS_Main is guarded in this case. If creating or loading it throws, the
                ' message is shown, that control is left out of the list and the remaining
                ' controls still load. An exception from any other control here ends the
                ' constructor.
                Try

                    Dim p9 As IPracticeControl = New ATAPS_Main
                    p9.LoadControl(_clientLayoutControl, _uow)
                    PracticeControlList.Add(p9)
                Catch ex As Exception
                    MsgBox(ex.Message, , "LoadPracticeTypeControls")
                End Try

                Dim p10 As IPracticeControl = New ATAPS_Session
                p10.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p10)

                Dim p11 As IPracticeControl = New EdinburghPerinatal
                p11.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p11)

                Dim p12 As IPracticeControl = New CYBOCS
                p12.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p12)

                Dim p13 As IPracticeControl = New YBOCS
                p13.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p13)

            Case 6
                Dim p As IPracticeControl = New CosmeticBase
                p.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p)

            Case 9 ' Osteopathy
                ' Each osteopathy control takes a display text, a layout item name and further
                ' string names as constructor arguments. Spine takes three of these further names,
                ' the others one each.
                Dim p As IPracticeControl = New P4P("Palpation for Pain", "P4PLayoutItem", "CText39")
                p.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p)
                Dim p1 As IPracticeControl = New Spine("Manipulation", "ManipulationLayoutItem", "CText41", "CText38", "CText37")
                p1.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p1)

                Dim p2 As IPracticeControl = New Reflexes("Reflexes", "ReflexesLayoutItem", "CText42")
                p2.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p2)

                Dim p3 As IPracticeControl = New LSpinePelvis("L/Spine - Pelvis", "LSpinePelvisLayoutItem", "CText43")
                p3.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p3)

                Dim p4 As IPracticeControl = New Knee("Knee", "KneeLayoutItem", "CText45")
                p4.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p4)

                Dim p5 As IPracticeControl = New Shoulder("Shoulder", "ShoulderLayoutItem", "CText46")
                p5.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p5)

                Dim p6 As IPracticeControl = New CSpine("CSpine", "CSpineLayoutItem", "CText47")
                p6.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p6)

                Dim p7 As IPracticeControl = New Scoliosis("Leg Lengths/Scoliosis", "ScoliosisLayoutItem", "CText48")
                p7.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p7)

                Dim p8 As IPracticeControl = New TSpine("TSpine", "TSpineLayoutItem", "CText49")
                p8.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p8)

            Case 11 ' Dentistry
                ' If Oral_Examination fails to create or load, it is left out with no message and
                ' Oral_Pathology is still loaded.
                Try
                    Dim p7 As IPracticeControl = New Oral_Examination
                    p7.LoadControl(_clientLayoutControl, _uow)
                    PracticeControlList.Add(p7)
                Catch ex As Exception

                Finally

                End Try
                Dim p8 As IPracticeControl = New Oral_Pathology
                p8.LoadControl(_clientLayoutControl, _uow)
                PracticeControlList.Add(p8)
        End Select
    End Sub

    ''' <summary>
    ''' Passes the same client history row to every control in list order.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory)
        For Each ctl In PracticeControlList
            ctl.LoadClient(ClientHistoryRow)
        Next
    End Sub

    ''' <summary>
    ''' Overload that gives each control both the client history row and the client record.
    ''' </summary>
    Public Sub LoadClient(ByRef ClientHistoryRow As vellaLix.Data.ClientHistory, ByRef Client As vellaLix.Data.Client)
        For Each ctl In PracticeControlList
            ctl.LoadClient(ClientHistoryRow, Client)
        Next
    End Sub

    ''' <summary>
    ''' Each control gets the same consultation row and client name string.
    ''' </summary>
    Public Sub LoadConsultation(ByRef ConsultationRow As vellaLix.Data.Consultation, ClientName As String)
        For Each ctl In PracticeControlList
            ctl.LoadConsultation(ConsultationRow, ClientName)
        Next
    End Sub

    Public Sub Save()
        ' Holds the layout item name of the control being saved, so the message shown on failure
        ' names the control that threw.
        Dim LastController As String = ""
        Try
            ' The first exception ends the loop, so controls after the failing one are not saved.
            For Each ctl In PracticeControlList
                LastController = ctl.LayoutItemName
                ctl.Save()
            Next
        Catch ex As Exception
            ' Shows the message, the stack trace and the last layout item name on separate lines.
            ' Nothing is thrown on to the caller.
            MessageBox.Show(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & LastController)
        End Try
    End Sub
End Class

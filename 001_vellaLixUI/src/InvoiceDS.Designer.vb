Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.Designer("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class InvoiceDS
    Inherits Global.System.Data.DataSet
    
    Private dtb As New MPPresenter.DataTableBuilder
    Private _uow As New Data.UOWBPA(XpoDefault.DataLayer)
    Private _appointmentGUID As Guid
    Private _paymentsDT As DataTable
    Private _practitionerInfoDS As DataTable
    Private _clientAddressDS As New DataTable
    Private _referenceClientTable As DataTable
    Private _referencedClientXP As XPCollection
    Private _invoiceDetails As DataTable
    Private _practiceAndProviderAddressDS As New DataTable
    Private _referralInfoDS As New DataTable
    Private _referralFirstDateDS As New DataTable
    Private _appointmentDetailsDS As New DataTable
    Private _referencedClientAddressDS As New DataTable
    Private _InvoicePaymentPrintLocation As DataTable
    Public _totalAmountPaid As Decimal
    Public Property ClientGUID As Guid
    Public Property ReferencedClientGUID As Guid
    Public Property InvoiceGUID As Guid

    Public Sub New(ByVal invoiceGUID As Guid)
        Me.InvoiceGUID = invoiceGUID
    End Sub

    ' LocationID Property
    Private _LocationID As Integer
    Public Property LocationID() As Integer
        Get
            LocationID = Me._LocationID
        End Get
        Set(ByVal value As Integer)
            Me._LocationID = value
        End Set
    End Property

    ' PractitionerID Property
    Private _PractitionerID As Integer
    Public Property PractitionerID() As Integer
        Get
            PractitionerID = Me._PractitionerID
        End Get
        Set(ByVal value As Integer)
            Me._PractitionerID = value
        End Set
    End Property

    Public Property PaymentTypeGUID3rdParty As Guid

    Private Function InitNetwork() As Integer

        Dim ipd As New MPPresenter.InvoicePrintData()
        Me._invoiceDetails = ipd.GetData(Me.InvoiceGUID.ToString, My.MyApplication.MPS)

        If Me._invoiceDetails.Rows.Count = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("No Invoice Items")
            Return -1
        Else
            Try
                Me.LocationID = CInt(_invoiceDetails.Rows(0)("GLLocationID"))
                Me.PractitionerID = CInt(_invoiceDetails.Rows(0)("GLPractitionerID"))


                Me.ClientGUID = CType(Me._invoiceDetails.Rows(0)("ClientGUID"), Guid)
                If Not IsDBNull(Me._invoiceDetails.Rows(0)("ReferencedClientGUID")) _
                AndAlso CType(Me._invoiceDetails.Rows(0)("ReferencedClientGUID"), Guid) <> Guid.Empty Then
                    Me.ReferencedClientGUID = CType(Me._invoiceDetails.Rows(0)("ReferencedClientGUID"), Guid)
                Else
                    Me.ReferencedClientGUID = Guid.Empty
                End If

                If Me.ReferencedClientGUID = Guid.Empty Then
                    Me._referralInfoDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper1, Me.ClientGUID))
                Else
                    Me._referralInfoDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper1, Me.ReferencedClientGUID))
                End If

                Me._practitionerInfoDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper2, Me.PractitionerID))

                Me._clientAddressDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper3, Me.ClientGUID))

                Me._practiceAndProviderAddressDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper4, Me.LocationID, Me.PractitionerID))

                If Me._referralInfoDS.Rows.Count > 0 Then

                    Me._referralGUID = GetAppointmentReferralGUID()

                    'Delete previous referrals from this dataset. No valid referralGUID was found through appointmetn data
                    If IsNothing(Me._referralGUID) OrElse Me._referralGUID.Equals(Guid.Empty) Then
                        For i = Me._referralInfoDS.Rows.Count - 1 To 0 Step -1
                            If Me._referralInfoDS.Rows(i)("IsCurrentReferral").Equals(True) Then
                                Me._referralGUID = DirectCast(Me._referralInfoDS.Rows(i)("ReferralGUID"), Guid)
                                Me._referralFirstDateDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper5, Me._referralGUID))
                            Else
                                Me._referralInfoDS.Rows(i).Delete()
                            End If
                        Next
                    Else
                        For i = Me._referralInfoDS.Rows.Count - 1 To 0 Step -1
                            If Me._referralInfoDS.Rows(i)("ReferralGUID").Equals(Me._referralGUID) Then
                                Me._referralFirstDateDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper5, Me._referralGUID))
                            Else
                                Me._referralInfoDS.Rows(i).Delete()
                            End If
                        Next
                    End If

                    Me._referralInfoDS.AcceptChanges()
                Else
                    Me._referralGUID = Guid.Empty
                End If

                If Not IsNothing(Me.ReferencedClientGUID) AndAlso Not Me.ReferencedClientGUID.Equals(Guid.Empty) Then
                    _referencedClientXP = New XPCollection(_uow, GetType(Data.Client), Data.Client.Fields.ClientGUID = Me.ReferencedClientGUID)
                    Me._referenceClientTable = dtb.GetDataTable(Me._referencedClientXP)
                    If Me._referenceClientTable.Rows.Count > 0 Then
                        Me._referencedClientAddressDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper9, Me.ReferencedClientGUID))
                    End If
                End If

                If Not IsDBNull(Me._invoiceDetails.Rows(0)("InvoiceItemAppointmentGUID")) AndAlso Not CType(Me._invoiceDetails.Rows(0)("InvoiceItemAppointmentGUID"), Guid).Equals(Guid.Empty) Then
                    Me._appointmentDetailsDS = dtb.GetDataTableReport(String.Format(My.Resources.InvoiceHelper8, CType(Me._invoiceDetails.Rows(0)("InvoiceItemAppointmentGUID"), Guid)))
                End If

                Me._InvoicePaymentPrintLocation = dtb.GetDataTableReport(String.Format("SELECT TM1.[LocationID], " & _
                                                                        "TM1.[Location], " & _
                                                                        "TM1.[LocationAddressLine1], " & _
                                                                        "TM1.[LocationAddressLine2], " & _
                                                                        "TM1.[PostcodeGUID], " & _
                                                                        "TM1.[LocationPhone], " & _
                                                                        "TM1.[LocationEmail], " & _
                                                                        "TM1.[LocationFax], " & _
                                                                        "T2.[Postcode], " & _
                                                                        "T2.[Suburb], " & _
                                                                        "T2.[StateID], " & _
                                                                        "T3.[StateRegion] " & _
                                                                        "FROM (([Locations] TM1 LEFT JOIN [Postcode] T2 ON T2.[PostcodeGUID] = TM1.[PostcodeGUID]) LEFT JOIN [StateRegion] T3 ON T3.[StateID] = T2.[StateID]) " & _
                                                                        "WHERE TM1.[LocationID] = {0}", Me.LocationID))

                Me._paymentsDT = dtb.GetInvoicePaymentsDataTable(Me.InvoiceGUID)
                Me._paymentsDT.TableName = "PaymentDetails"

                'Separate total amount paid query
                Dim lpaymentsQuery1 As String = "SELECT COALESCE (SUM(GeneralLedgerPayment.AmountPaid), 0) " & _
                                                 "AS TotalAmountPaid " & _
                                                 "FROM GeneralLedger " & _
                                                 "LEFT OUTER JOIN  GeneralLedgerPayment ON GeneralLedger.GLGUID = GeneralLedgerPayment.GLPaymentForGLGUID " & _
                                                 "GROUP BY GeneralLedger.GLGUID " & _
                                                 "HAVING  (GeneralLedger.GLGUID = '{0}')"

                Dim cmdPayments As IDbCommand = CalteBex.Config.getDBCommand

                cmdPayments.CommandText = String.Format(lpaymentsQuery1, Me.InvoiceGUID)
                Try
                    cmdPayments.Connection.Open()
                    Me._totalAmountPaid = CDec(cmdPayments.ExecuteScalar())
                Catch ex As Exception
                    Me._totalAmountPaid = 0D
                Finally
                    cmdPayments.Connection.Close()
                End Try
                cmdPayments = Nothing

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace)
                Return -1
            End Try
        End If

        Return 0
    End Function

    Private Function GetAppointmentReferralGUID() As Guid

        Me._referralGUID = Nothing

        For Each invoiceItem As DataRow In Me._invoiceDetails.Rows
            If Not IsDBNull(invoiceItem("InvoiceItemAppointmentGUID")) AndAlso _
                Not invoiceItem("InvoiceItemAppointmentGUID").Equals(Guid.Empty) Then
                Me._appointmentGUID = CType(invoiceItem("InvoiceItemAppointmentGUID"), Guid)
                Exit For
            End If
        Next

        If Not IsNothing(Me._appointmentGUID) AndAlso Not Me._appointmentGUID.Equals(Guid.Empty) Then
            Dim _session As Session = New Data.UOWBPA(XpoDefault.DataLayer)
            Dim _ApointmentsOBJ As Data.Appointments
            _ApointmentsOBJ = _session.GetObjectByKey(Of Data.Appointments)(Me._appointmentGUID)
            If Not IsNothing(_ApointmentsOBJ.AppointmentReferralGUID) Then
                Me._referralGUID = _ApointmentsOBJ.AppointmentReferralGUID.ReferralGUID
            End If
        End If

        Return Me._referralGUID

    End Function

    Private _Referral As DataTable
    Public Property Referral() As DataTable
        Get
            Return _Referral
        End Get
        Set(ByVal value As DataTable)
            _Referral = value
        End Set
    End Property
    Private _Users As DataTable
    Public Property Users() As DataTable
        Get
            Return _Users
        End Get
        Set(ByVal value As DataTable)
            _Users = value
        End Set
    End Property
    Private _Address As DataTable
    Public Property Address() As DataTable
        Get
            Return _Address
        End Get
        Set(ByVal value As DataTable)
            _Address = value
        End Set
    End Property
    Private _InvoiceItems As DataTable
    Public Property InvoiceItems() As DataTable
        Get
            Return _InvoiceItems
        End Get
        Set(ByVal value As DataTable)
            _InvoiceItems = value
        End Set
    End Property
    Private _ProviderDetails As DataTable
    Public Property ProviderDetails() As DataTable
        Get
            Return _ProviderDetails
        End Get
        Set(ByVal value As DataTable)
            _ProviderDetails = value
        End Set
    End Property
    Private _Location As DataTable
    Public Property Location() As DataTable
        Get
            Return _Location
        End Get
        Set(ByVal value As DataTable)
            _Location = value
        End Set
    End Property
    Private _ReferencedClient As Data.Client
    Public Property ReferencedClient() As Data.Client
        Get
            Return _ReferencedClient
        End Get
        Set(ByVal value As Data.Client)
            _ReferencedClient = value
        End Set
    End Property
    Private _ReferencedClientAddress As DataTable
    Public Property ReferencedClientAddress() As DataTable
        Get
            Return _ReferencedClientAddress
        End Get
        Set(ByVal value As DataTable)
            _ReferencedClientAddress = value
        End Set
    End Property
    Private _AppointmentDetails As DataTable
    Public Property AppointmentDetails() As DataTable
        Get
            Return _AppointmentDetails
        End Get
        Set(ByVal value As DataTable)
            _AppointmentDetails = value
        End Set
    End Property
    Private _PaymentDetails As DataTable
    Public Property PaymentDetails() As DataTable
        Get
            Return _PaymentDetails
        End Get
        Set(ByVal value As DataTable)
            _PaymentDetails = value
        End Set
    End Property
    Private _FirstReferral As DataTable
    Public Property FirstReferral() As DataTable
        Get
            Return _FirstReferral
        End Get
        Set(ByVal value As DataTable)
            _FirstReferral = value
        End Set
    End Property


    Private _referralGUID As Guid



    Public Function Fill() As Integer

        If InitNetwork() = -1 Then Return -1

        Try

            Me.InvoiceItems = _invoiceDetails.Copy
            Me.InvoiceItems.TableName = "InvoiceItems"
            Me.Tables.Add(Me.InvoiceItems)

            Me.Referral = _referralInfoDS
            Me.Referral.TableName = "Referral"

            Dim column As DataColumn
            column = New DataColumn("ReferrerSuburbStatePostcode", GetType(String), "", System.Data.MappingType.Element)
            column.AllowDBNull = True
            column.Caption = "Suburb State Postcode"
            column.MaxLength = 400
            column.DefaultValue = ""
            Me.Referral.Columns.Add(column)

            Dim currrow As DataRow

            For Each row As DataRow In Me.Referral.Rows
                currrow = row
                If Not IsNothing(row("ReferrerSuburb")) Then currrow("ReferrerSuburbStatePostcode") = String.Format("{0}  {1}  {2}", row("ReferrerSuburb"), row("ReferrerStateRegion"), row("ReferrerPostcode"))
            Next

            Me.Tables.Add(Me.Referral)

            Me.Users = _practitionerInfoDS
            Me.Users.TableName = "Users"
            Me.Tables.Add(Me.Users)

            Me.Address = _clientAddressDS
            Me.Address.TableName = "Address"
                
            Dim column5 As DataColumn
            column5 = New DataColumn("SuburbStatePostcode", GetType(String), "", System.Data.MappingType.Element)
            column5.AllowDBNull = True
            column5.Caption = "Suburb State Postcode"
            column5.MaxLength = 400
            column5.DefaultValue = ""
            Me.Address.Columns.Add(column5)

            Dim currrow5 As DataRow

            For Each row5 As DataRow In Me.Address.Rows
                currrow5 = row5
                If Not IsNothing(row5("Suburb")) Then currrow5("SuburbStatePostcode") = String.Format("{0}  {1}  {2}", row5("Suburb"), row5("StateRegion"), row5("Postcode"))
            Next

            Me.Tables.Add(Me.Address)

            Me.ProviderDetails = _practiceAndProviderAddressDS
            Me.ProviderDetails.TableName = "ProviderDetails"
            
            Me.Tables.Add(Me.ProviderDetails)

            Me.Location = _InvoicePaymentPrintLocation.Copy
            Me.Location.TableName = "Locations"

            ' Rename LocationTABLE  Postcode & State field names.... these can aperaify the LEFT JOIN clause.
            ' Locations Post Code
            Me.Location.Columns("PostcodeGUID").ColumnName = "LocationPostcodeGUID"
            ' Locations PostCode
            Me.Location.Columns("Postcode").ColumnName = "LocationPostcode"
            ' Locations Suburb 
            Me.Location.Columns("Suburb").ColumnName = "LocationSuburb"
            ' Locations State 
            Me.Location.Columns("StateID").ColumnName = "LocationStateID"
            Me.Location.Columns("StateRegion").ColumnName = "LocationStateRegion"
            ' Locations Suburb State Postcode 
            ' Add new field
            Dim columnLocationRightJoindSubStatePostcode As New DataColumn("LocationSuburbStatePostcode", GetType(String), "", System.Data.MappingType.Element)
            columnLocationRightJoindSubStatePostcode.AllowDBNull = True
            columnLocationRightJoindSubStatePostcode.Caption = "Suburb State Postcode"
            columnLocationRightJoindSubStatePostcode.MaxLength = 400
            columnLocationRightJoindSubStatePostcode.DefaultValue = ""
            Me.Location.Columns.Add(columnLocationRightJoindSubStatePostcode)

            ' New field data
            For Each rowLoc As DataRow In Me.Location.Rows
                If Not IsNothing(rowLoc("LocationSuburb")) Then rowLoc("LocationSuburbStatePostcode") = String.Format("{0}  {1}  {2}", rowLoc("LocationSuburb"), rowLoc("LocationStateRegion"), rowLoc("LocationPostcode"))
            Next

            Me.Tables.Add(Me.Location)

            Me.FirstReferral = _referralFirstDateDS
            Me.FirstReferral.TableName = "FirstReferral"
            Me.Tables.Add(Me.FirstReferral)

            If Not _referenceClientTable Is Nothing AndAlso _referenceClientTable.Rows.Count = 1 Then
                _referenceClientTable.TableName = "ThirdPartyClient"

                Dim refCliCol As DataColumn
                For Each refCliCol In _referenceClientTable.Columns
                    refCliCol.ColumnName = "Referenced" & refCliCol.ColumnName
                Next

                _referenceClientTable.Columns("ReferencedFirstName").ColumnName = "ReferencedClientFirstName"
                _referenceClientTable.Columns("ReferencedLastName").ColumnName = "ReferencedClientLastName"

                Dim newColClientFullName As New DataColumn
                newColClientFullName.DataType = GetType(String)
                newColClientFullName.ColumnName = "ReferencedClientFullName"
                _referenceClientTable.Columns.Add(newColClientFullName)
                'Add Data
                _referenceClientTable.Rows(0).Item("ReferencedClientFullName") = CStr(_referenceClientTable.Rows(0).Item("ReferencedClientFirstName")) & " " & CStr(_referenceClientTable.Rows(0).Item("ReferencedClientLastName"))

                Me.Tables.Add(_referenceClientTable)
            End If

            If Not Me._referencedClientAddressDS Is Nothing AndAlso Me._referencedClientAddressDS.Rows.Count > 0 Then
                Me.ReferencedClientAddress = Me._referencedClientAddressDS
                Me.ReferencedClientAddress.TableName = "ReferencedClientAddress"

                ' Rename LocationTABLE  Postcode & State field names.... these can aperaify the LEFT JOIN clause.
                ' Locations Post Code
                Me.ReferencedClientAddress.Columns("ClientGUID").ColumnName = "ReferencedClientGUID"
                Me.ReferencedClientAddress.Columns("PostcodeGUID").ColumnName = "ReferencedClientPostcodeGUID"
                Me.ReferencedClientAddress.Columns("AddressTypeGUID").ColumnName = "ReferencedClientAddressTypeGUID"
                Me.ReferencedClientAddress.Columns("AddressGUID").ColumnName = "ReferencedClientAddressGUID"

                Me.ReferencedClientAddress.Columns("AddressLine1").ColumnName = "ReferencedClientAddressLine1"
                Me.ReferencedClientAddress.Columns("AddressLine2").ColumnName = "ReferencedClientAddressLine2"

                Me.ReferencedClientAddress.Columns("AddressType").ColumnName = "ReferencedClientAddressType"

                ' Locations PostCode
                Me.ReferencedClientAddress.Columns("Postcode").ColumnName = "ReferencedClientPostcode"
                ' Locations Suburb 
                Me.ReferencedClientAddress.Columns("Suburb").ColumnName = "ReferencedClientSuburb"
                ' Locations State 
                Me.ReferencedClientAddress.Columns("StateID").ColumnName = "ReferencedClientStateID"
                Me.ReferencedClientAddress.Columns("StateRegion").ColumnName = "ReferencedClientStateRegion"
                ' Locations Suburb State Postcode 


                Dim columnReferencedClientLocationTableAddition As New DataColumn("ReferencedClientSuburbStatePostcode", GetType(String), "", System.Data.MappingType.Element)
                ' New field
                columnReferencedClientLocationTableAddition.AllowDBNull = True
                columnReferencedClientLocationTableAddition.Caption = "Suburb State Postcode"
                columnReferencedClientLocationTableAddition.MaxLength = 400
                columnReferencedClientLocationTableAddition.DefaultValue = ""
                Me.ReferencedClientAddress.Columns.Add(columnReferencedClientLocationTableAddition)

                ' New field data
                For Each refCliRow As DataRow In Me.ReferencedClientAddress.Rows
                    If Not IsNothing(refCliRow("ReferencedClientSuburb")) Then refCliRow("ReferencedClientSuburbStatePostcode") = CStr(refCliRow("ReferencedClientSuburb")) & "  " & CStr(refCliRow("ReferencedClientStateRegion")) & "  " & CStr(refCliRow("ReferencedClientPostcode"))
                Next

                Me.Tables.Add(Me.ReferencedClientAddress)

            End If

            If Not Me._appointmentDetailsDS Is Nothing AndAlso Me._appointmentDetailsDS.Rows.Count > 0 Then
                Me.AppointmentDetails = Me._appointmentDetailsDS
                Me.AppointmentDetails.TableName = "AppointmentDetails"
                Me.Tables.Add(Me.AppointmentDetails)
            End If

            If Not Me._paymentsDT Is Nothing AndAlso Me._paymentsDT.Rows.Count > 0 Then
                Me.PaymentDetails = Me._paymentsDT.Copy

                'Rename columns
                Me.PaymentDetails.Columns("GLAmount").ColumnName = "PaymentAmount"
                Me.PaymentDetails.Columns("ClientFirstLastName").ColumnName = "PaymentClientFirstLastName"
                Me.PaymentDetails.Columns("GLTransactionDateTime").ColumnName = "PaymentDate"
                Me.PaymentDetails.Columns("GLTransactionNotes").ColumnName = "PaymentNotes"
                Me.PaymentDetails.Columns("UserFirstName").ColumnName = "PaymentUserFirstName"
                Me.PaymentDetails.Columns("UserLastName").ColumnName = "PaymentUserLastName"
                Me.PaymentDetails.Columns("GLID").ColumnName = "PaymentNo"
                Me.PaymentDetails.Columns("GLLocationID").ColumnName = "PaymentLocationID"
                Me.PaymentDetails.Columns("GLEntryCreatedBy").ColumnName = "PaymentGLEntryCreatedBy"

                Me.PaymentDetails.TableName = "PaymentDetails"
                Me.Tables.Add(Me.PaymentDetails)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message & vbNewLine & ex.StackTrace)
            Return -1
        End Try

        Return 0
    End Function
End Class
End Namespace

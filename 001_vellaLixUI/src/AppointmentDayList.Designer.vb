Namespace vellaLix.UI
    '''<summary>
    '''Represents a strongly typed in-memory cache of data.
    '''</summary>
    <Global.System.Serializable(),
     Global.System.ComponentModel.DesignerCategoryAttribute("code"),
     Global.System.ComponentModel.ToolboxItem(True),
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),
     Global.System.Xml.Serialization.XmlRootAttribute("AppointmentDayList"),
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>
    Partial Public Class AppointmentDayList
        Inherits Global.System.Data.DataSet

        Private tableAppointments As AppointmentsDataTable

        Private tableAddress As AddressDataTable

        Private tableAddressType As AddressTypeDataTable

        Private tablePhone As PhoneDataTable

        Private tablePhoneType As PhoneTypeDataTable

        Private tableClient As ClientDataTable

        Private tableReferral As ReferralDataTable

        Private tablePostcode As PostcodeDataTable

        Private tableReferrers As ReferrersDataTable

        Private tableItems As ItemsDataTable

        Private relationAppointments_Phone As Global.System.Data.DataRelation

        Private relationAppointments_Address As Global.System.Data.DataRelation

        Private relationPhone_PhoneType As Global.System.Data.DataRelation

        Private relationAddress_AddressType As Global.System.Data.DataRelation

        Private relationAppointments_Client As Global.System.Data.DataRelation

        Private relationAddress_Postcode As Global.System.Data.DataRelation

        Private relationReferral_Referrers As Global.System.Data.DataRelation

        Private relationAppointments_Referral As Global.System.Data.DataRelation

        Private relationAppointments_Items As Global.System.Data.DataRelation

        Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Sub New()
            MyBase.New()
            Me.BeginInit()
            Me.InitClass()
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context, False)
            If (Me.IsBinarySerialized(info, context) = True) Then
                Me.InitVars(False)
                Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
                AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
                AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
                Return
            End If
            Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
                ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
                If (Not (ds.Tables("Appointments")) Is Nothing) Then
                    MyBase.Tables.Add(New AppointmentsDataTable(ds.Tables("Appointments")))
                End If
                If (Not (ds.Tables("Address")) Is Nothing) Then
                    MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
                End If
                If (Not (ds.Tables("AddressType")) Is Nothing) Then
                    MyBase.Tables.Add(New AddressTypeDataTable(ds.Tables("AddressType")))
                End If
                If (Not (ds.Tables("Phone")) Is Nothing) Then
                    MyBase.Tables.Add(New PhoneDataTable(ds.Tables("Phone")))
                End If
                If (Not (ds.Tables("PhoneType")) Is Nothing) Then
                    MyBase.Tables.Add(New PhoneTypeDataTable(ds.Tables("PhoneType")))
                End If
                If (Not (ds.Tables("Client")) Is Nothing) Then
                    MyBase.Tables.Add(New ClientDataTable(ds.Tables("Client")))
                End If
                If (Not (ds.Tables("Referral")) Is Nothing) Then
                    MyBase.Tables.Add(New ReferralDataTable(ds.Tables("Referral")))
                End If
                If (Not (ds.Tables("Postcode")) Is Nothing) Then
                    MyBase.Tables.Add(New PostcodeDataTable(ds.Tables("Postcode")))
                End If
                If (Not (ds.Tables("Referrers")) Is Nothing) Then
                    MyBase.Tables.Add(New ReferrersDataTable(ds.Tables("Referrers")))
                End If
                If (Not (ds.Tables("Items")) Is Nothing) Then
                    MyBase.Tables.Add(New ItemsDataTable(ds.Tables("Items")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
                Me.InitVars()
            Else
                Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            End If
            Me.GetSerializationData(info, context)
            Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Appointments() As AppointmentsDataTable
            Get
                Return Me.tableAppointments
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Address() As AddressDataTable
            Get
                Return Me.tableAddress
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property AddressType() As AddressTypeDataTable
            Get
                Return Me.tableAddressType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Phone() As PhoneDataTable
            Get
                Return Me.tablePhone
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property PhoneType() As PhoneTypeDataTable
            Get
                Return Me.tablePhoneType
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Client() As ClientDataTable
            Get
                Return Me.tableClient
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Referral() As ReferralDataTable
            Get
                Return Me.tableReferral
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Postcode() As PostcodeDataTable
            Get
                Return Me.tablePostcode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Referrers() As ReferrersDataTable
            Get
                Return Me.tableReferrers
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.Browsable(False),
         Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Items() As ItemsDataTable
            Get
                Return Me.tableItems
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.BrowsableAttribute(True),
         Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>
        Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
            Get
                Return Me._schemaSerializationMode
            End Get
            Set(value As Global.System.Data.SchemaSerializationMode)
                Me._schemaSerializationMode = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
            Get
                Return MyBase.Tables
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),
         Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>
        Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
            Get
                Return MyBase.Relations
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub InitializeDerivedDataSet()
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Overrides Function Clone() As Global.System.Data.DataSet
            Dim cln As AppointmentDayList = CType(MyBase.Clone, AppointmentDayList)
            cln.InitVars()
            cln.SchemaSerializationMode = Me.SchemaSerializationMode
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function ShouldSerializeTables() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function ShouldSerializeRelations() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
            If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
                Me.Reset()
                Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
                ds.ReadXml(reader)
                If (Not (ds.Tables("Appointments")) Is Nothing) Then
                    MyBase.Tables.Add(New AppointmentsDataTable(ds.Tables("Appointments")))
                End If
                If (Not (ds.Tables("Address")) Is Nothing) Then
                    MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
                End If
                If (Not (ds.Tables("AddressType")) Is Nothing) Then
                    MyBase.Tables.Add(New AddressTypeDataTable(ds.Tables("AddressType")))
                End If
                If (Not (ds.Tables("Phone")) Is Nothing) Then
                    MyBase.Tables.Add(New PhoneDataTable(ds.Tables("Phone")))
                End If
                If (Not (ds.Tables("PhoneType")) Is Nothing) Then
                    MyBase.Tables.Add(New PhoneTypeDataTable(ds.Tables("PhoneType")))
                End If
                If (Not (ds.Tables("Client")) Is Nothing) Then
                    MyBase.Tables.Add(New ClientDataTable(ds.Tables("Client")))
                End If
                If (Not (ds.Tables("Referral")) Is Nothing) Then
                    MyBase.Tables.Add(New ReferralDataTable(ds.Tables("Referral")))
                End If
                If (Not (ds.Tables("Postcode")) Is Nothing) Then
                    MyBase.Tables.Add(New PostcodeDataTable(ds.Tables("Postcode")))
                End If
                If (Not (ds.Tables("Referrers")) Is Nothing) Then
                    MyBase.Tables.Add(New ReferrersDataTable(ds.Tables("Referrers")))
                End If
                If (Not (ds.Tables("Items")) Is Nothing) Then
                    MyBase.Tables.Add(New ItemsDataTable(ds.Tables("Items")))
                End If
                Me.DataSetName = ds.DataSetName
                Me.Prefix = ds.Prefix
                Me.Namespace = ds.Namespace
                Me.Locale = ds.Locale
                Me.CaseSensitive = ds.CaseSensitive
                Me.EnforceConstraints = ds.EnforceConstraints
                Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
                Me.InitVars()
            Else
                Me.ReadXml(reader)
                Me.InitVars()
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
            Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
            stream.Position = 0
            Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Overloads Sub InitVars()
            Me.InitVars(True)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Friend Overloads Sub InitVars(ByVal initTable As Boolean)
            Me.tableAppointments = CType(MyBase.Tables("Appointments"), AppointmentsDataTable)
            If (initTable = True) Then
                If (Not (Me.tableAppointments) Is Nothing) Then
                    Me.tableAppointments.InitVars()
                End If
            End If
            Me.tableAddress = CType(MyBase.Tables("Address"), AddressDataTable)
            If (initTable = True) Then
                If (Not (Me.tableAddress) Is Nothing) Then
                    Me.tableAddress.InitVars()
                End If
            End If
            Me.tableAddressType = CType(MyBase.Tables("AddressType"), AddressTypeDataTable)
            If (initTable = True) Then
                If (Not (Me.tableAddressType) Is Nothing) Then
                    Me.tableAddressType.InitVars()
                End If
            End If
            Me.tablePhone = CType(MyBase.Tables("Phone"), PhoneDataTable)
            If (initTable = True) Then
                If (Not (Me.tablePhone) Is Nothing) Then
                    Me.tablePhone.InitVars()
                End If
            End If
            Me.tablePhoneType = CType(MyBase.Tables("PhoneType"), PhoneTypeDataTable)
            If (initTable = True) Then
                If (Not (Me.tablePhoneType) Is Nothing) Then
                    Me.tablePhoneType.InitVars()
                End If
            End If
            Me.tableClient = CType(MyBase.Tables("Client"), ClientDataTable)
            If (initTable = True) Then
                If (Not (Me.tableClient) Is Nothing) Then
                    Me.tableClient.InitVars()
                End If
            End If
            Me.tableReferral = CType(MyBase.Tables("Referral"), ReferralDataTable)
            If (initTable = True) Then
                If (Not (Me.tableReferral) Is Nothing) Then
                    Me.tableReferral.InitVars()
                End If
            End If
            Me.tablePostcode = CType(MyBase.Tables("Postcode"), PostcodeDataTable)
            If (initTable = True) Then
                If (Not (Me.tablePostcode) Is Nothing) Then
                    Me.tablePostcode.InitVars()
                End If
            End If
            Me.tableReferrers = CType(MyBase.Tables("Referrers"), ReferrersDataTable)
            If (initTable = True) Then
                If (Not (Me.tableReferrers) Is Nothing) Then
                    Me.tableReferrers.InitVars()
                End If
            End If
            Me.tableItems = CType(MyBase.Tables("Items"), ItemsDataTable)
            If (initTable = True) Then
                If (Not (Me.tableItems) Is Nothing) Then
                    Me.tableItems.InitVars()
                End If
            End If
            Me.relationAppointments_Phone = Me.Relations("Appointments_Phone")
            Me.relationAppointments_Address = Me.Relations("Appointments_Address")
            Me.relationPhone_PhoneType = Me.Relations("Phone_PhoneType")
            Me.relationAddress_AddressType = Me.Relations("Address_AddressType")
            Me.relationAppointments_Client = Me.Relations("Appointments_Client")
            Me.relationAddress_Postcode = Me.Relations("Address_Postcode")
            Me.relationReferral_Referrers = Me.Relations("Referral_Referrers")
            Me.relationAppointments_Referral = Me.Relations("Appointments_Referral")
            Me.relationAppointments_Items = Me.Relations("Appointments_Items")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Sub InitClass()
            Me.DataSetName = "AppointmentDayList"
            Me.Prefix = ""
            Me.Namespace = "http://tempuri.org/AppointmentDayList.xsd"
            Me.EnforceConstraints = True
            Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
            Me.tableAppointments = New AppointmentsDataTable()
            MyBase.Tables.Add(Me.tableAppointments)
            Me.tableAddress = New AddressDataTable()
            MyBase.Tables.Add(Me.tableAddress)
            Me.tableAddressType = New AddressTypeDataTable()
            MyBase.Tables.Add(Me.tableAddressType)
            Me.tablePhone = New PhoneDataTable()
            MyBase.Tables.Add(Me.tablePhone)
            Me.tablePhoneType = New PhoneTypeDataTable()
            MyBase.Tables.Add(Me.tablePhoneType)
            Me.tableClient = New ClientDataTable()
            MyBase.Tables.Add(Me.tableClient)
            Me.tableReferral = New ReferralDataTable()
            MyBase.Tables.Add(Me.tableReferral)
            Me.tablePostcode = New PostcodeDataTable()
            MyBase.Tables.Add(Me.tablePostcode)
            Me.tableReferrers = New ReferrersDataTable()
            MyBase.Tables.Add(Me.tableReferrers)
            Me.tableItems = New ItemsDataTable()
            MyBase.Tables.Add(Me.tableItems)
            Me.relationAppointments_Phone = New Global.System.Data.DataRelation("Appointments_Phone", New Global.System.Data.DataColumn() {Me.tableAppointments.ClientGUIDColumn}, New Global.System.Data.DataColumn() {Me.tablePhone.ClientGUIDColumn}, False)
            Me.Relations.Add(Me.relationAppointments_Phone)
            Me.relationAppointments_Address = New Global.System.Data.DataRelation("Appointments_Address", New Global.System.Data.DataColumn() {Me.tableAppointments.ClientGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableAddress.ClientGUIDColumn}, False)
            Me.Relations.Add(Me.relationAppointments_Address)
            Me.relationPhone_PhoneType = New Global.System.Data.DataRelation("Phone_PhoneType", New Global.System.Data.DataColumn() {Me.tablePhone.PhoneTypeGUIDColumn}, New Global.System.Data.DataColumn() {Me.tablePhoneType.PhoneTypeGUIDColumn}, False)
            Me.Relations.Add(Me.relationPhone_PhoneType)
            Me.relationAddress_AddressType = New Global.System.Data.DataRelation("Address_AddressType", New Global.System.Data.DataColumn() {Me.tableAddress.AddressTypeGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableAddressType.AddressTypeGUIDColumn}, False)
            Me.Relations.Add(Me.relationAddress_AddressType)
            Me.relationAppointments_Client = New Global.System.Data.DataRelation("Appointments_Client", New Global.System.Data.DataColumn() {Me.tableAppointments.ClientGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableClient.ClientGUIDColumn}, False)
            Me.Relations.Add(Me.relationAppointments_Client)
            Me.relationAddress_Postcode = New Global.System.Data.DataRelation("Address_Postcode", New Global.System.Data.DataColumn() {Me.tableAddress.PostcodeGUIDColumn}, New Global.System.Data.DataColumn() {Me.tablePostcode.PostcodeGUIDColumn}, False)
            Me.Relations.Add(Me.relationAddress_Postcode)
            Me.relationReferral_Referrers = New Global.System.Data.DataRelation("Referral_Referrers", New Global.System.Data.DataColumn() {Me.tableReferral.ReferrerGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableReferrers.ReferrerGUIDColumn}, False)
            Me.Relations.Add(Me.relationReferral_Referrers)
            Me.relationAppointments_Referral = New Global.System.Data.DataRelation("Appointments_Referral", New Global.System.Data.DataColumn() {Me.tableAppointments.AppointmentReferralGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableReferral.ReferralGUIDColumn}, False)
            Me.Relations.Add(Me.relationAppointments_Referral)
            Me.relationAppointments_Items = New Global.System.Data.DataRelation("Appointments_Items", New Global.System.Data.DataColumn() {Me.tableAppointments.AppointmentItemGUIDColumn}, New Global.System.Data.DataColumn() {Me.tableItems.ItemGUIDColumn}, False)
            Me.Relations.Add(Me.relationAppointments_Items)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeAppointments() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeAddress() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeAddressType() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializePhone() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializePhoneType() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeClient() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeReferral() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializePostcode() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeReferrers() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Function ShouldSerializeItems() As Boolean
            Return False
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
            If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
                Me.InitVars()
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>
        Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim ds As AppointmentDayList = New AppointmentDayList()
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any.Namespace = ds.Namespace
            sequence.Items.Add(any)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator()
                    Do While schemas.MoveNext()
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

End Namespace

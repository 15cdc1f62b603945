' Defines, inside the AppointmentDayList DataSet, a typed Items table and a typed Appointments
' row, so callers read and write columns through named, typed members instead of string indexes.
' ItemsDataTable builds its thirteen columns in InitClass and makes ItemGUID the primary key that
' FindByItemGUID searches. Whenever Clone produces a copy, InitVars rebinds the table's cached
' column fields. Each row change or deletion goes first to the base DataTable handlers and then to
' the matching typed event. AppointmentsRow caches its owning AppointmentsDataTable when it is
' built and routes every property through that table's column objects, so reading a DBNull field
' throws. GetTypedTableSchema describes the Items table for XML schema consumers and adds the
' dataset schema to a schema set unless an identical copy is already there.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Xml
Imports System.Xml.Schema


Namespace vellaLix.UI
Partial Public Class AppointmentDayList
    Inherits DataSet
    
    Partial Public Class ItemsDataTable
        Inherits TypedTableBase(Of ItemsRow)
        
        ''' <summary>
        ''' The column fields are cached references into Columns, filled by InitClass when the
        ''' schema is built and by InitVars when the table already has its columns. Every typed
        ''' accessor reads through them, so a field left as Nothing breaks any member that uses it.
        ''' </summary>
        Private columnItemCode As DataColumn
        
        Private columnItemDescription As DataColumn
        
        Private columnItemLongDescription As DataColumn
        
        Private columnItemSellPrice As DataColumn
        
        Private columnGSTApplicable As DataColumn
        
        Private columnIsConsultationType As DataColumn
        
        Private columnIsSaleable As DataColumn
        
        Private columnSellPriceIncludesGST As DataColumn
        
        Private columnConsultationTypeColour As DataColumn
        
        Private columnDefaultConsultationDuration As DataColumn
        
        ''' <summary>
        ''' Becomes the table's primary key once InitClass registers Constraint1, and FindByItemGUID
        ''' searches on it.
        ''' </summary>
        Private columnItemGUID As DataColumn
        
        Private columnAccountGUID As DataColumn
        
        Private columnGroupConsultation As DataColumn
        
        ''' <summary>
        ''' Each typed event is raised only after the matching base DataTable handler has run, and
        ''' only when a handler is attached. It passes the row already cast to ItemsRow, together
        ''' with the DataRowAction.
        ''' </summary>
        Public Event ItemsRowChanging As ItemsRowChangeEventHandler
        
        Public Event ItemsRowChanged As ItemsRowChangeEventHandler
        
        Public Event ItemsRowDeleting As ItemsRowChangeEventHandler
        
        Public Event ItemsRowDeleted As ItemsRowChangeEventHandler
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByItemGUID(ByVal ItemGUID As Guid) As ItemsRow
            ' Rows.Find looks rows up by the table's primary key, which InitClass sets to ItemGUID
            ' alone, so the key array holds just that one value. It returns Nothing when no row
            ' has that key. The base Find throws MissingPrimaryKeyException if the table has no
            ' primary key.
            Return CType(Me.Rows.Find(New Object() {ItemGUID}),ItemsRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As DataTable
            ' The base Clone copies the schema, but not the rows, into a fresh table created
            ' through CreateInstance. The cast holds because CreateInstance returns an
            ' ItemsDataTable.
            Dim cln As ItemsDataTable = CType(MyBase.Clone,ItemsDataTable)
            ' Rebinds the clone's cached column fields by name to the columns the clone actually
            ' holds, so its typed members address its own columns.
            cln.InitVars
            Return cln
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As DataTable
            ' Returning the typed class lets the base Clone and other framework copies produce an
            ' ItemsDataTable rather than a plain DataTable.
            Return New ItemsDataTable()
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Each lookup is by column name. DataColumnCollection returns Nothing for an unknown
            ' name, so a renamed or absent column leaves its field as Nothing instead of failing
            ' here.
            Me.columnItemCode = MyBase.Columns("ItemCode")
            Me.columnItemDescription = MyBase.Columns("ItemDescription")
            Me.columnItemLongDescription = MyBase.Columns("ItemLongDescription")
            Me.columnItemSellPrice = MyBase.Columns("ItemSellPrice")
            Me.columnGSTApplicable = MyBase.Columns("GSTApplicable")
            Me.columnIsConsultationType = MyBase.Columns("IsConsultationType")
            Me.columnIsSaleable = MyBase.Columns("IsSaleable")
            Me.columnSellPriceIncludesGST = MyBase.Columns("SellPriceIncludesGST")
            Me.columnConsultationTypeColour = MyBase.Columns("ConsultationTypeColour")
            Me.columnDefaultConsultationDuration = MyBase.Columns("DefaultConsultationDuration")
            Me.columnItemGUID = MyBase.Columns("ItemGUID")
            Me.columnAccountGUID = MyBase.Columns("AccountGUID")
            Me.columnGroupConsultation = MyBase.Columns("GroupConsultation")
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Columns are created with no expression and mapped as XML elements, so each value is
            ' written as a child element when the dataset is serialised. The Add order fixes each
            ' column's ordinal, from ItemCode at 0 to GroupConsultation at 12.
            Me.columnItemCode = New DataColumn("ItemCode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemCode)
            Me.columnItemDescription = New DataColumn("ItemDescription", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemDescription)
            Me.columnItemLongDescription = New DataColumn("ItemLongDescription", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemLongDescription)
            ' Decimal keeps the sell price exact, with no binary floating point rounding.
            Me.columnItemSellPrice = New DataColumn("ItemSellPrice", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemSellPrice)
            Me.columnGSTApplicable = New DataColumn("GSTApplicable", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTApplicable)
            Me.columnIsConsultationType = New DataColumn("IsConsultationType", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsConsultationType)
            Me.columnIsSaleable = New DataColumn("IsSaleable", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsSaleable)
            Me.columnSellPriceIncludesGST = New DataColumn("SellPriceIncludesGST", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPriceIncludesGST)
            Me.columnConsultationTypeColour = New DataColumn("ConsultationTypeColour", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsultationTypeColour)
            Me.columnDefaultConsultationDuration = New DataColumn("DefaultConsultationDuration", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDefaultConsultationDuration)
            ' ItemGUID and AccountGUID both hold Guid values, but only ItemGUID is made a key
            ' below.
            Me.columnItemGUID = New DataColumn("ItemGUID", GetType(Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemGUID)
            Me.columnAccountGUID = New DataColumn("AccountGUID", GetType(Guid), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountGUID)
            Me.columnGroupConsultation = New DataColumn("GroupConsultation", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGroupConsultation)
            ' The final True marks this constraint as the primary key, which is what lets
            ' Rows.Find in FindByItemGUID work. Adding a second row with an ItemGUID already
            ' present raises ConstraintException.
            Me.Constraints.Add(New UniqueConstraint("Constraint1", New DataColumn() {Me.columnItemGUID}, true))
            ' MaxLength applies to string columns, so assigning a longer string is rejected by the
            ' column; for example, 51 characters in ItemCode fails. ItemLongDescription uses
            ' Integer.MaxValue, which leaves it effectively unbounded.
            Me.columnItemCode.MaxLength = 50
            Me.columnItemDescription.MaxLength = 50
            Me.columnItemLongDescription.MaxLength = 2147483647
            ' These lines set nullability for the listed Boolean columns and ItemGUID. Columns not
            ' listed keep the DataColumn default, which also allows DBNull.
            Me.columnIsConsultationType.AllowDBNull = true
            Me.columnIsSaleable.AllowDBNull = true
            Me.columnSellPriceIncludesGST.AllowDBNull = true
            Me.columnItemGUID.AllowDBNull = true
            Me.columnItemGUID.Unique = true
            Me.columnGroupConsultation.AllowDBNull = true
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewItemsRow() As ItemsRow
            ' NewRow goes through NewRowFromBuilder, so the cast to ItemsRow holds. The row comes
            ' back detached with column defaults and must still be added to Rows to become part of
            ' the table.
            Return CType(Me.NewRow,ItemsRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' The base table calls this for each row it creates, which is why rows reaching the
            ' event overrides and FindByItemGUID can be cast to ItemsRow.
            Return New ItemsRow(builder)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base table which row class to use when it builds typed row arrays.
            Return GetType(ItemsRow)
        End Function
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base call runs first, so plain DataTable.RowChanged subscribers see the change
            ' before typed subscribers. The cast to ItemsRow holds for the same reason as in
            ' NewItemsRow.
            MyBase.OnRowChanged(e)
            If (Not (Me.ItemsRowChangedEvent) Is Nothing) Then
                RaiseEvent ItemsRowChanged(Me, New ItemsRowChangeEvent(CType(e.Row,ItemsRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' ItemsRowChangingEvent is the hidden delegate field behind the ItemsRowChanging
            ' event. Testing it skips building the event argument when nobody listens.
            If (Not (Me.ItemsRowChangingEvent) Is Nothing) Then
                RaiseEvent ItemsRowChanging(Me, New ItemsRowChangeEvent(CType(e.Row,ItemsRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Unlike OnRowDeleting, this runs once the deletion has been applied to the row.
            MyBase.OnRowDeleted(e)
            If (Not (Me.ItemsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ItemsRowDeleted(Me, New ItemsRowChangeEvent(CType(e.Row,ItemsRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Runs before the deletion is applied, so typed handlers still see the row's current
            ' values.
            MyBase.OnRowDeleting(e)
            If (Not (Me.ItemsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ItemsRowDeleting(Me, New ItemsRowChangeEvent(CType(e.Row,ItemsRow), e.Action))
            End If
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveItemsRow(ByVal row As ItemsRow)
            ' Rows.Remove deletes and accepts in one step. The row ends up detached rather than in
            ' the Deleted state, and no deletion remains pending for a later update.
            Me.Rows.Remove(row)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            ' Builds the XML Schema complex type that describes this table when it is exchanged as
            ' XML. The type holds a sequence of two lax wildcards plus two fixed attributes naming
            ' the dataset namespace and the table type.
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            ' A throwaway dataset instance supplies both the namespace and the full dataset schema
            ' used below.
            Dim ds As AppointmentDayList = New AppointmentDayList()
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            ' The first wildcard admits any number of elements from the XML Schema namespace,
            ' including none. Lax validates them only where a matching declaration is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            ' The second wildcard requires at least one element from the diffgram namespace. Its
            ' MaxOccurs stays at the default of one.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' FixedValue pins the attribute, so a document carrying a different namespace or table
            ' type name fails validation against this type.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ItemsDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The dataset schema is added to xs unless an identical schema is already registered
            ' under the same target namespace.
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Two in-memory buffers hold serialised schemas so that candidates can be compared
                ' byte by byte.
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try 
                    Dim schema As XmlSchema = Nothing
                    ' The dataset schema is written once, while each candidate is written into s2
                    ' inside the loop.
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,XmlSchema)
                        ' SetLength(0) empties s2, so the previous candidate's bytes do not remain
                        ' behind the new one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first to skip the byte scan; for example, with s1
                        ' at 1200 bytes, a 1180-byte candidate is passed over at once.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Reads both streams in step until s1 is exhausted or two bytes
                            ' differ. The body is empty because ReadByte in the condition advances
                            ' both positions. With two 1200-byte streams differing at index 37,
                            ' the loop stops with s1.Position at 38.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Reaching the end of s1 counts as a match, and the type is returned
                            ' without adding the dataset schema, so the set is not given a second
                            ' copy.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' Runs on both exits, including the early Return inside the loop, so both
                    ' memory streams are closed either way.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when xs has no schema for this target namespace, or when none of its schemas
            ' matched in the comparison above.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class AppointmentsRow
        Inherits DataRow
        
        ''' <summary>
        ''' Holds the owning table, cast once in the constructor. Every property uses its column
        ''' objects rather than looking columns up by name.
        ''' </summary>
        Private tableAppointments As AppointmentsDataTable
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast needs the row's table to be an AppointmentsDataTable. MyBase.New has
            ' already tied the row to the builder's table, so Me.Table is available here.
            Me.tableAppointments = CType(Me.Table,AppointmentsDataTable)
        End Sub
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentCreated() As Date
            Get
                ' Value-type getters without a Try cast directly. A DBNull field makes CType throw
                ' a bare InvalidCastException, rather than the StrongTypingException used by the
                ' wrapped getters below.
                Return CType(Me(Me.tableAppointments.AppointmentCreatedColumn),Date)
            End Get
            Set
                ' Setters write through the DataRow indexer, which checks the value against the
                ' column's type and, for rows in a table, raises that table's row change events.
                Me(Me.tableAppointments.AppointmentCreatedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentCreatedBy() As Integer
            Get
                Return CType(Me(Me.tableAppointments.AppointmentCreatedByColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentCreatedByColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReminderSent() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.ReminderSentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.ReminderSentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientHasArrived() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.ClientHasArrivedColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.ClientHasArrivedColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentNotes() As String
            Get
                Try 
                    ' A DBNull field cannot be converted to String. The resulting
                    ' InvalidCastException is rethrown as a StrongTypingException naming the
                    ' column and table, with the original exception kept as the inner exception.
                    Return CType(Me(Me.tableAppointments.AppointmentNotesColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AppointmentNotes' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.AppointmentNotesColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentConfirmationLetter() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentConfirmationLetterColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentConfirmationLetterColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentPhoneReminder() As Boolean
            Get
                ' Each reminder channel has a request flag and a separate sent flag. The two are
                ' read and written independently, and this row does not link them.
                Return CType(Me(Me.tableAppointments.AppointmentPhoneReminderColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentPhoneReminderColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentPhoneReminderSent() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentPhoneReminderSentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentPhoneReminderSentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentEmailReminder() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentEmailReminderColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentEmailReminderColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentEmailReminderSent() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentEmailReminderSentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentEmailReminderSentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentSMSReminderSent() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentSMSReminderSentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentSMSReminderSentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentStartTime() As Date
            Get
                ' Start time, end time and date come from separate Date columns, and this row does
                ' not check them against each other.
                Return CType(Me(Me.tableAppointments.AppointmentStartTimeColumn),Date)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentStartTimeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentDate() As Date
            Get
                Return CType(Me(Me.tableAppointments.AppointmentDateColumn),Date)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentSMSReminder() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentSMSReminderColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentSMSReminderColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentEndTime() As Date
            Get
                Return CType(Me(Me.tableAppointments.AppointmentEndTimeColumn),Date)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentEndTimeColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PractitionerID() As Integer
            Get
                Return CType(Me(Me.tableAppointments.PractitionerIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.PractitionerIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RecurrenceInfo() As String
            Get
                Try 
                    ' RecurrenceInfo and ReminderInfo are held as plain strings; this row neither
                    ' parses nor validates them.
                    Return CType(Me(Me.tableAppointments.RecurrenceInfoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'RecurrenceInfo' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.RecurrenceInfoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReminderInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAppointments.ReminderInfoColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'ReminderInfo' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.ReminderInfoColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentConfirmationLetterDate() As Date
            Get
                Try 
                    ' Uses the same wrapping as the string columns, so an unset confirmation
                    ' letter date surfaces as a StrongTypingException rather than a default Date.
                    Return CType(Me(Me.tableAppointments.AppointmentConfirmationLetterDateColumn),Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AppointmentConfirmationLetterDate' in table 'Appointments' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.AppointmentConfirmationLetterDateColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentConfirmationLetterSent() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentConfirmationLetterSentColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentConfirmationLetterSentColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AllDay() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AllDayColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AllDayColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property StatusID() As Integer
            Get
                ' StatusID, LabelID, TypeID and AppointmentTypeID are stored as plain integers,
                ' and nothing here checks them against another table.
                Return CType(Me(Me.tableAppointments.StatusIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.StatusIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LabelID() As Integer
            Get
                Return CType(Me(Me.tableAppointments.LabelIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.LabelIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TypeID() As Integer
            Get
                Return CType(Me(Me.tableAppointments.TypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.TypeIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentCancelled() As Boolean
            Get
                Return CType(Me(Me.tableAppointments.AppointmentCancelledColumn),Boolean)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentCancelledColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentTypeID() As Integer
            Get
                Return CType(Me(Me.tableAppointments.AppointmentTypeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableAppointments.AppointmentTypeIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentGUID() As Guid
            Get
                ' The indexer result is read into an Object first, so Nothing can be tested before
                ' the unboxing cast; in that case the empty Guid is returned. A DBNull value is
                ' not Nothing, so it reaches CType, which throws InvalidCastException.
                Dim value As Object = Me(Me.tableAppointments.AppointmentGUIDColumn)
                If (value Is Nothing) Then
                    Return New System.Guid()
                Else
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                Me(Me.tableAppointments.AppointmentGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClientGUID() As Guid
            Get
                ' Follows the same pattern as AppointmentGUID: Nothing gives the empty Guid, and
                ' any other value must already be a boxed Guid.
                Dim value As Object = Me(Me.tableAppointments.ClientGUIDColumn)
                If (value Is Nothing) Then
                    Return New System.Guid()
                Else
                    Return CType(value,System.Guid)
                End If
            End Get
            Set
                Me(Me.tableAppointments.ClientGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AppointmentReferralGUID() As Guid
            Get
                Try 
                    ' Adds the StrongTypingException wrapping to the Guid pattern, so a DBNull
                    ' referral surfaces with the column and table named.
                    Dim value As Object = Me(Me.tableAppointments.AppointmentReferralGUIDColumn)
                    If (value Is Nothing) Then
                        Return New System.Guid()
                    Else
                        Return CType(value,System.Guid)
                    End If
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'AppointmentReferralGUID' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.AppointmentReferralGUIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OutlookEntryID() As String
            Get
                Try 
                    ' Reads a String column with the same DBNull-to-StrongTypingException
                    ' translation as AppointmentNotes.
                    Return CType(Me(Me.tableAppointments.OutlookEntryIDColumn),String)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'OutlookEntryID' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAppointments.OutlookEntryIDColumn) = value
            End Set
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CancellationReasonGUID() As Guid
            Get
                Try 
                    ' As with the referral column, Nothing yields the empty Guid, while DBNull
                    ' yields a StrongTypingException naming CancellationReasonGUID.
                    Dim value As Object = Me(Me.tableAppointments.CancellationReasonGUIDColumn)
                    If (value Is Nothing) Then
                        Return New System.Guid()
                    Else
                        Return CType(value,System.Guid)
                    End If
                Catch e As InvalidCastException
                    Throw New StrongTypingException("The value for column 'CancellationReasonGUID' in table 'Appointments' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a Guid stores it boxed in the column. The empty Guid is stored as an
                ' ordinary value, not as DBNull.
                Me(Me.tableAppointments.CancellationReasonGUIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
End Namespace

' Maps the view vwAppointmentInvoiced, where each row links an invoice item to the appointment it
' bills, its ledger entry, that entry's transaction type and an invoice status. The two public
' shared functions both go through InvoiceRows, which asks ViewData.View for one appointment's
' rows whose transaction type is Invoice. One of them counts those rows and the other reads the
' GLGUID of the first. Each call builds a fresh XPView in its own unit of work, so results reflect
' the database at the time of the call.
Imports DevExpress.Xpo
Imports System
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Namespace vellaLix.Data
    ''' <summary>
    ''' Invoice items that bill an appointment, with their ledger entry.
    ''' </summary>
    <Persistent("vwAppointmentInvoiced")>
    Partial Public Class vwAppointmentInvoiced
        Inherits MPBaseObject
        Private fInvoiceItemGUID As Guid
        ''' <summary>
        ''' There is one row per invoice item, so an appointment billed by several items appears in
        ''' several rows; the key is read from the view, never generated.
        ''' </summary>
        <Key(False)>
        Public Property InvoiceItemGUID() As Guid
            Get
                Return fInvoiceItemGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("InvoiceItemGUID", fInvoiceItemGUID, value)
            End Set
        End Property
        Private fAppointmentGUID As Guid
        Public Property AppointmentGUID() As Guid
            Get
                Return fAppointmentGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("AppointmentGUID", fAppointmentGUID, value)
            End Set
        End Property
        Private fGLGUID As Guid
        Public Property GLGUID() As Guid
            Get
                Return fGLGUID
            End Get
            Set(ByVal value As Guid)
                SetPropertyValue("GLGUID", fGLGUID, value)
            End Set
        End Property
        Private fGLTransactionTypeID As Integer
        ''' <summary>
        ''' Compared against CInt(TransactionType.Invoice) in InvoiceRows, so both queries ignore
        ''' rows of other transaction types on the same appointment.
        ''' </summary>
        Public Property GLTransactionTypeID() As Integer
            Get
                Return fGLTransactionTypeID
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("GLTransactionTypeID", fGLTransactionTypeID, value)
            End Set
        End Property
        Private fInvoiceStatus As Integer
        ''' <summary>
        ''' Not part of the filter: an invoice item counts whatever its status.
        ''' </summary>
        Public Property InvoiceStatus() As Integer
            Get
                Return fInvoiceStatus
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("InvoiceStatus", fInvoiceStatus, value)
            End Set
        End Property
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Public Sub New()
            MyBase.New(DevExpress.Xpo.Session.DefaultSession)
        End Sub
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub
        ''' <summary>
        ''' The criteria use positional ? parameters, so the GUID and the integer are sent as values
        ''' rather than pasted into the text. Passing Nothing as sortBy leaves every column
        ''' unsorted, because no property name equals it.
        ''' </summary>
        Private Shared Function InvoiceRows(ByVal appointmentGUID As Guid) As XPView
            Return ViewData.View(GetType(vwAppointmentInvoiced), CriteriaOperator.Parse("[AppointmentGUID] = ? And [GLTransactionTypeID] = ?", appointmentGUID, CInt(TransactionType.Invoice)), Nothing)
        End Function
        ''' <summary>
        ''' True when an invoice bills the appointment.
        ''' </summary>
        Public Shared Function GetIsInvoiced(ByVal appointmentGUID As String) As Boolean
            ' The string must parse as a GUID: New Guid throws for Nothing or a badly formed value
            ' before any query runs. Count loads the view, and any matching row makes the result
            ' True.
            Return InvoiceRows(New Guid(appointmentGUID)).Count > 0
        End Function
        ''' <summary>
        ''' The invoice that bills the appointment, or Guid.Empty when none does.
        ''' </summary>
        Public Shared Function GetGLGUID(ByVal appointmentGUID As Guid) As Guid
            Dim rows As XPView = InvoiceRows(appointmentGUID)
            If rows.Count = 0 Then Return Guid.Empty
            ' When several items bill the appointment, this is the GLGUID of whichever row the
            ' view returns first, since no sort order is set. The value is read by column name
            ' from the record and cast back to Guid.
            Return CType(rows(0)("GLGUID"), Guid)
        End Function
        Private Shared _Fields As FieldsClass
        Public Shared Shadows ReadOnly Property Fields() As FieldsClass
            Get
                If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
                Return _Fields
            End Get
        End Property
        Public Shadows Class FieldsClass
            Inherits MPBaseObject.FieldsClass
            Public Const InvoiceItemGUIDFieldName As String = "InvoiceItemGUID"
            Public Const AppointmentGUIDFieldName As String = "AppointmentGUID"
            Public Const GLGUIDFieldName As String = "GLGUID"
            Public Const GLTransactionTypeIDFieldName As String = "GLTransactionTypeID"
            Public Const InvoiceStatusFieldName As String = "InvoiceStatus"
            Public Sub New()
                MyBase.New()
            End Sub
            Public Sub New(ByVal propertyName As String)
                MyBase.New(propertyName)
            End Sub
            Public ReadOnly Property InvoiceItemGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceItemGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property AppointmentGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(AppointmentGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLGUID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLGUIDFieldName))
                End Get
            End Property
            Public ReadOnly Property GLTransactionTypeID() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(GLTransactionTypeIDFieldName))
                End Get
            End Property
            Public ReadOnly Property InvoiceStatus() As OperandProperty
                Get
                    Return New OperandProperty(GetNestedName(InvoiceStatusFieldName))
                End Get
            End Property
        End Class
    End Class
End Namespace

Option Strict Off
Option Explicit On

Namespace vellaLix.UI.AppointmentDayListTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class AddressTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.AddressDataTable) As Integer
            'Only the rows for the clients of the day's appointments are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Appointments").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("ClientGUID") Then
                    Dim key As Global.System.Guid = CType(row("ClientGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Address] WHERE [ClientGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class AddressTypeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.AddressTypeDataTable) As Integer
            'Only the rows for the types of the addresses already filled are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Address").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("AddressTypeGUID") Then
                    Dim key As Global.System.Guid = CType(row("AddressTypeGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [AddressType] WHERE [AddressTypeGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class ClientTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.ClientDataTable) As Integer
            'Only the rows for the clients of the day's appointments are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Appointments").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("ClientGUID") Then
                    Dim key As Global.System.Guid = CType(row("ClientGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Client] WHERE [ClientGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class ItemsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.ItemsDataTable) As Integer
            'Only the rows for the items of the day's appointments are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Appointments").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("AppointmentItemGUID") Then
                    Dim key As Global.System.Guid = CType(row("AppointmentItemGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Items] WHERE [ItemGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class PhoneTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.PhoneDataTable) As Integer
            'Only the rows for the clients of the day's appointments are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Appointments").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("ClientGUID") Then
                    Dim key As Global.System.Guid = CType(row("ClientGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Phone] WHERE [ClientGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class PhoneTypeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.PhoneTypeDataTable) As Integer
            'Only the rows for the types of the phone numbers already filled are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Phone").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("PhoneTypeGUID") Then
                    Dim key As Global.System.Guid = CType(row("PhoneTypeGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [PhoneType] WHERE [PhoneTypeGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class PostcodeTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.PostcodeDataTable) As Integer
            'Only the rows for the postcodes of the addresses already filled are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Address").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("PostcodeGUID") Then
                    Dim key As Global.System.Guid = CType(row("PostcodeGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Postcode] WHERE [PostcodeGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class ReferralTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.ReferralDataTable) As Integer
            'Only the rows for the referrals of the day's appointments are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Appointments").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("AppointmentReferralGUID") Then
                    Dim key As Global.System.Guid = CType(row("AppointmentReferralGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Referral] WHERE [ReferralGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class ReferrersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.ReferrersDataTable) As Integer
            'Only the rows for the referrers of the referrals already filled are read.
            Dim keys As New Global.System.Collections.Generic.List(Of Global.System.Guid)
            For Each row As Global.System.Data.DataRow In dataTable.DataSet.Tables("Referral").Rows
                If (row.RowState <> Global.System.Data.DataRowState.Deleted) AndAlso Not row.IsNull("ReferrerGUID") Then
                    Dim key As Global.System.Guid = CType(row("ReferrerGUID"), Global.System.Guid)
                    If Not keys.Contains(key) Then
                        keys.Add(key)
                    End If
                End If
            Next
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            If (keys.Count = 0) Then
                Return 0
            End If
            Dim command As New Global.System.Data.SqlClient.SqlCommand()
            command.Connection = Me.Connection
            Dim names As New Global.System.Collections.Generic.List(Of String)
            For i As Integer = 0 To keys.Count - 1
                names.Add("@Key" & i)
                command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Key" & i, Global.System.Data.SqlDbType.UniqueIdentifier)).Value = keys(i)
            Next
            command.CommandText = "SELECT * FROM [Referrers] WHERE [ReferrerGUID] IN (" & String.Join(", ", names.ToArray()) & ")"
            Me.Adapter.SelectCommand = command
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")>  _
    Partial Public Class AppointmentsTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            'Columns of the table that the typed table does not hold are left out of the fill.
            Me._adapter.MissingSchemaAction = Global.System.Data.MissingSchemaAction.Ignore
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            'The report sets the connection string before any Fill.
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function Fill(ByVal dataTable As AppointmentDayList.AppointmentsDataTable, ByVal AppointmentDate As Date, ByVal PractitionerID As Integer) As Integer
            'The practitioner's appointments that start on the given day.
            Dim command As New Global.System.Data.SqlClient.SqlCommand("SELECT * FROM [Appointments] WHERE [PractitionerID] = @PractitionerID AND [AppointmentStartTime] >= @DayStart AND [AppointmentStartTime] < @DayEnd", Me.Connection)
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@PractitionerID", Global.System.Data.SqlDbType.Int)).Value = PractitionerID
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DayStart", Global.System.Data.SqlDbType.DateTime)).Value = AppointmentDate.Date
            command.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@DayEnd", Global.System.Data.SqlDbType.DateTime)).Value = AppointmentDate.Date.AddDays(1)
            Me.Adapter.SelectCommand = command
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Return Me.Adapter.Fill(dataTable)
        End Function
    End Class
    
End Namespace

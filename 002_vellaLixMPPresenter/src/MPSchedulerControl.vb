Imports System.ComponentModel
Imports DevExpress.XtraScheduler

''' <summary>
''' The scheduler of the appointment book and the practitioner schedule. Its labels (locations) and
''' statuses come from data sources: each row gives an id, a display name and a colour through the
''' mapped member names.
''' </summary>
Public Class MPSchedulerControl
    Inherits SchedulerControl

    Private _labelsDataSource As Object
    Private _statusDataSource As Object

    Public Property LabelIdMappedName As String = "LocationID"
    Public Property LabelDisplayNameMappedName As String = "Location"
    Public Property LabelColorMappedName As String = "LocationColour"

    Public Property StatusIdMappedName As String = "Id"
    Public Property StatusDisplayNameMappedName As String = "DisplayName"
    Public Property StatusColorMappedName As String = "Color"

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property LabelsDataSource As Object
        Get
            Return _labelsDataSource
        End Get
        Set(value As Object)
            _labelsDataSource = value
            FillLabels()
        End Set
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
    Public Property StatusDataSource As Object
        Get
            Return _statusDataSource
        End Get
        Set(value As Object)
            _statusDataSource = value
            FillStatuses()
        End Set
    End Property

    ''' <summary>
    ''' Replaces the storage's labels by one per row of LabelsDataSource. Nothing leaves the labels as they are.
    ''' </summary>
    Public Sub FillLabels()
        If _labelsDataSource Is Nothing OrElse Storage Is Nothing Then Return
        Dim labels = Storage.Appointments.Labels
        labels.Clear()
        For Each row As Object In Rows(_labelsDataSource)
            Dim name As String = CStr(If(ReadMember(row, LabelDisplayNameMappedName), ""))
            labels.Add(ReadMember(row, LabelIdMappedName), name, name, ToColor(ReadMember(row, LabelColorMappedName)))
        Next
        Refresh()
    End Sub

    ''' <summary>
    ''' Replaces the storage's statuses by one per row of StatusDataSource. Nothing leaves the statuses as they are.
    ''' </summary>
    Public Sub FillStatuses()
        If _statusDataSource Is Nothing OrElse Storage Is Nothing Then Return
        Dim statuses = Storage.Appointments.Statuses
        statuses.Clear()
        For Each row As Object In Rows(_statusDataSource)
            Dim name As String = CStr(If(ReadMember(row, StatusDisplayNameMappedName), ""))
            statuses.Add(ReadMember(row, StatusIdMappedName), name, name, ToColor(ReadMember(row, StatusColorMappedName)))
        Next
        Refresh()
    End Sub

    Private Shared Function Rows(source As Object) As IEnumerable
        Dim list = ListBindingHelper.GetList(source)
        If TypeOf list Is IEnumerable Then Return DirectCast(list, IEnumerable)
        Return New Object() {}
    End Function

    Private Shared Function ReadMember(row As Object, member As String) As Object
        If row Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
        Dim prop = TypeDescriptor.GetProperties(row).Find(member, True)
        If prop Is Nothing Then Return Nothing
        Return prop.GetValue(row)
    End Function

    ''' <summary>
    ''' Colours are kept as a signed ARGB integer, as a number or as its text; anything else is white.
    ''' </summary>
    Private Shared Function ToColor(value As Object) As Color
        If TypeOf value Is Color Then Return DirectCast(value, Color)
        Dim argb As Integer
        If value IsNot Nothing AndAlso Integer.TryParse(value.ToString(), argb) Then Return Color.FromArgb(argb)
        Return Color.White
    End Function

End Class

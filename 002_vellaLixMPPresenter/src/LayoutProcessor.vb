Imports System.IO
Imports System.Linq
Imports System.Xml.Linq
Imports DevExpress.Xpo.Metadata
Imports vellaLix.Data

''' <summary>
''' Reads the client details layout file (the layout control's saved XML) to list the fields it
''' shows, in layout order, for printing and charting. A field's layout item is named "ItemFor"
''' followed by the member it edits; the section says whose member it is (ClientHistory for the
''' history, Consultation for consultations, Client for the details). Each row has ID (order),
''' Field (the item's caption) and FieldName (the member).
''' </summary>
Public Class LayoutProcessor

    Private Const ITEM_PREFIX As String = "ItemFor"

    ''' <summary>
    ''' The fields of the section shown by the layout; hidden items are listed only with
    ''' includeHidden set.
    ''' </summary>
    Public Function GetFieldListFromLayoutFile(ByVal section As ApplicationEnums.ClientDetailsSection, ByVal layoutFile As String, ByVal includeHidden As Boolean) As DataTable
        Return FieldList(SectionClass(section), layoutFile, includeHidden, False)
    End Function

    ''' <summary>
    ''' The numeric consultation fields the layout shows, the values a client's charts can plot.
    ''' </summary>
    Public Function GetNumericFieldListFromLayoutFile(ByVal layoutFile As String) As DataTable
        Return FieldList(XPClassInfo.Get(GetType(Consultation)), layoutFile, False, True)
    End Function

    Private Shared Function SectionClass(ByVal section As ApplicationEnums.ClientDetailsSection) As XPClassInfo
        Select Case section
            Case ApplicationEnums.ClientDetailsSection.History
                Return XPClassInfo.Get(GetType(ClientHistory))
            Case ApplicationEnums.ClientDetailsSection.Consultation
                Return XPClassInfo.Get(GetType(Consultation))
            Case Else
                Return XPClassInfo.Get(GetType(Client))
        End Select
    End Function

    Private Shared Function FieldList(ByVal owner As XPClassInfo, ByVal layoutFile As String, ByVal includeHidden As Boolean, ByVal numericOnly As Boolean) As DataTable
        Dim table As New DataTable("Fields")
        table.Columns.Add("ID", GetType(Integer))
        table.Columns.Add("Field", GetType(String))
        table.Columns.Add("FieldName", GetType(String))
        If String.IsNullOrEmpty(layoutFile) OrElse Not File.Exists(layoutFile) Then Return table

        Dim id As Integer = 0
        For Each item As XElement In XDocument.Load(layoutFile).Descendants().Where(Function(e) e.Attribute("Name") IsNot Nothing)
            Dim itemName As String = item.Attribute("Name").Value
            If Not itemName.StartsWith(ITEM_PREFIX, StringComparison.Ordinal) Then Continue For
            If Not includeHidden AndAlso IsHidden(item) Then Continue For
            Dim member As XPMemberInfo = owner.FindMember(itemName.Substring(ITEM_PREFIX.Length))
            If member Is Nothing OrElse Not member.IsPersistent Then Continue For
            If numericOnly AndAlso Not IsNumeric(member.MemberType) Then Continue For
            Dim caption As String = If(item.Attribute("Text") Is Nothing OrElse item.Attribute("Text").Value = "", member.Name, item.Attribute("Text").Value)
            id += 1
            table.Rows.Add(id, caption.TrimEnd(":"c), member.Name)
        Next
        Return table
    End Function

    Private Shared Function IsHidden(ByVal item As XElement) As Boolean
        Dim hidden As XAttribute = item.Attribute("Hidden")
        Dim visibility As XAttribute = item.Attribute("Visibility")
        Return (hidden IsNot Nothing AndAlso String.Equals(hidden.Value, "True", StringComparison.OrdinalIgnoreCase)) OrElse
            (visibility IsNot Nothing AndAlso visibility.Value <> "Always" AndAlso visibility.Value <> "OnlyInRuntime")
    End Function

    Private Shared Function IsNumeric(ByVal type As Type) As Boolean
        Select Case Type.GetTypeCode(If(Nullable.GetUnderlyingType(type), type))
            Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                Return True
        End Select
        Return False
    End Function

End Class

Imports System.ComponentModel

''' <summary>
''' Lays out a list of objects as a DataTable, one column per public property of plain type, plus
''' the practitioner the rows belong to (FreeTime lists each practitioner's free intervals).
''' </summary>
Public Class toDataTable(Of T)

    Public Function ToDataTable(ByVal items As IEnumerable(Of T), ByVal PractitionerID As Integer) As DataTable
        Dim table As New DataTable(GetType(T).Name)
        Dim columns As New List(Of PropertyDescriptor)
        For Each p As PropertyDescriptor In TypeDescriptor.GetProperties(GetType(T))
            Dim plain As Type = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
            If plain.IsPrimitive OrElse plain.IsEnum OrElse plain Is GetType(String) OrElse plain Is GetType(Date) OrElse
                    plain Is GetType(Decimal) OrElse plain Is GetType(TimeSpan) OrElse plain Is GetType(Guid) Then
                table.Columns.Add(p.Name, plain)
                columns.Add(p)
            End If
        Next
        table.Columns.Add("PractitionerID", GetType(Integer))
        For Each item As T In items
            Dim row As DataRow = table.NewRow()
            For Each p As PropertyDescriptor In columns
                row(p.Name) = If(p.GetValue(item), DBNull.Value)
            Next
            row("PractitionerID") = PractitionerID
            table.Rows.Add(row)
        Next
        Return table
    End Function

End Class

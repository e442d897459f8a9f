''' <summary>
''' Turns a collection of objects into a DataSet with one table: a column for each public
''' property of the items' type, and a row for each item.
''' </summary>
Public Class CollectionToDataSet

    Private ReadOnly _items As IEnumerable

    Public Sub New(items As IEnumerable)
        _items = items
    End Sub

    Public Function CreateDataSet() As DataSet
        Dim itemType As Type = _items.GetType().GetElementType()
        If itemType Is Nothing Then itemType = _items.Cast(Of Object)().First().GetType()
        Dim properties = itemType.GetProperties().Where(Function(p) p.GetIndexParameters().Length = 0).ToList()
        Dim table As New DataTable(itemType.Name)
        For Each prop In properties
            table.Columns.Add(prop.Name, If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType))
        Next
        For Each item As Object In _items
            table.Rows.Add(properties.Select(Function(p) If(p.GetValue(item), DBNull.Value)).ToArray())
        Next
        Dim result As New DataSet
        result.Tables.Add(table)
        Return result
    End Function

End Class

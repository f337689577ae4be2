''' <summary>Adds the columns of a typed table from a list such as "ID Int64, Name String, Zayeat Decimal?".</summary>
Friend Module Columns
    ''' <param name="list">Each column's name and System type, comma-separated; "?" marks a nullable one.</param>
    Sub AddColumns(ByVal table As DataTable, ByVal list As String)
        For Each definition As String In list.Split(","c)
            Dim parts = definition.Trim().Split(" "c)
            Dim column = table.Columns.Add(parts(0), Type.GetType("System." & parts(1).TrimEnd("?"c)))
            column.AllowDBNull = parts(1).EndsWith("?")
        Next
    End Sub
End Module

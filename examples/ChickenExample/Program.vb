Imports AccWinData.dsChickenTableAdapters

''' <summary>
''' Reads and writes the Chicken table through ChickenTableAdapter, on the database that
''' ChickenExample.exe.config names:
'''   list | insert NUMBER REQUEST | update ID REQUEST | delete ID | save ID REQUEST
''' </summary>
Module Program
    Sub Main(ByVal args As String())
        Dim adapter As New ChickenTableAdapter()
        Dim table = adapter.GetData()
        Select Case If(args.Length > 0, args(0), "list")
            Case "list"
                For Each row As DataRow In table.Rows
                    Console.WriteLine("{0}: Number {1}, Request {2}, Zayeat {3}", row("ID"), row("Number"), row("Request"), If(row.IsNull("Zayeat"), "NULL", row("Zayeat")))
                Next
                Console.WriteLine("{0} row(s)", table.Rows.Count)
            Case "insert"
                Dim row = table.NewRow()
                For Each column As DataColumn In table.Columns
                    If Not column.AllowDBNull Then row(column) = If(column.DataType Is GetType(String), "", If(column.DataType Is GetType(Date), Date.Today, Activator.CreateInstance(column.DataType)))
                Next
                row("Number") = CLng(args(1))
                row("Request") = CDec(args(2))
                Console.WriteLine("Insert: {0}", CallWithRow(adapter, "Insert", row, row))
            Case "update"
                Dim original = table.Rows.Find(CLng(args(1)))
                Dim edited = table.NewRow()
                edited.ItemArray = original.ItemArray
                edited("Request") = CDec(args(2))
                Console.WriteLine("Update: {0}", CallWithRow(adapter, "Update", edited, original))
            Case "delete"
                Dim original = table.Rows.Find(CLng(args(1)))
                Console.WriteLine("Delete: {0}", CallWithRow(adapter, "Delete", original, original))
            Case "save"
                table.Rows.Find(CLng(args(1)))("Request") = CDec(args(2))
                Console.WriteLine("Update(table): {0}", adapter.Update(table))
        End Select
    End Sub

    ''' <summary>
    ''' Calls the adapter's shortest method of that name that takes column values: a parameter X
    ''' gets X of current, Original_X gets X of original.
    ''' </summary>
    Function CallWithRow(ByVal adapter As ChickenTableAdapter, ByVal name As String, ByVal current As DataRow, ByVal original As DataRow) As Integer
        Dim method = adapter.GetType().GetMethods().Where(Function(m) m.Name = name AndAlso m.GetParameters().Length > 1).
            OrderBy(Function(m) m.GetParameters().Length).First()
        Dim values = method.GetParameters().Select(Function(p) If(p.Name.StartsWith("Original_"), original(p.Name.Substring(9)), current(p.Name))).
            Select(Function(v) If(v Is DBNull.Value, Nothing, v)).ToArray()
        Return CInt(method.Invoke(adapter, values))
    End Function
End Module

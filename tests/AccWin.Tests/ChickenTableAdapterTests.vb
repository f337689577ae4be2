Imports System.Data.SqlClient
Imports System.IO
Imports AccWin.AccTools
Imports AccWinData
Imports AccWinData.dsChickenTableAdapters

''' <summary>ChickenTableAdapter on the database its default setting names, on the SQL Server stand-in.</summary>
Public Class ChickenTableAdapterTests
    Private Const Database As String = "dordevel_dan_2015"
    Private ReadOnly adapter As New ChickenTableAdapter()

    Public Sub New()
        ' The database is created only on the first run, with its data file under a random name in
        ' the temp folder.
        If Not UserDatabases().Contains(Database) Then
            Common.CreateNewDB(Database, Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()), "مرغداری")
        End If
        ' xUnit builds a new instance for each test, so this runs before every test and each test
        ' starts after this DELETE.
        Column(Database, "DELETE FROM Chicken")
    End Sub

    ''' <summary>A row with every required value set, each column's its own; Number and Zayeat as given.</summary>
    Private Shared Function NewRow(ByVal table As dsChicken.ChickenDataTable, ByVal number As Long, Optional ByVal zayeat As Object = Nothing) As DataRow
        Dim row = table.NewRow()
        For Each column As DataColumn In table.Columns
            If Not column.AllowDBNull Then
                Select Case column.DataType
                    ' Required columns get distinct values from their ordinals. For number 7,
                    ' PrintCount at ordinal 5 becomes 705, and each date moves one day per
                    ' ordinal.
                    Case GetType(String) : row(column) = "متن " & column.Ordinal
                    Case GetType(Date) : row(column) = New Date(2026, 3, 21, 10, 30, 0).AddDays(column.Ordinal)
                    Case GetType(Boolean) : row(column) = column.Ordinal Mod 2 = 1
                    Case Else : row(column) = Convert.ChangeType(number * 100 + column.Ordinal, column.DataType)
                End Select
            End If
        Next
        ' Number, Request and Zayeat are overwritten after the loop. Zayeat is nullable and was
        ' skipped by it, and Nothing becomes DBNull.
        row("Number") = number
        row("Request") = 1234.5678D
        row("Zayeat") = If(zayeat, DBNull.Value)
        Return row
    End Function

    ''' <summary>
    ''' Calls the adapter's method of that name with that many parameters: X takes X of current,
    ''' Original_X takes X of original.
    ''' </summary>
    Private Function CallByValues(ByVal name As String, ByVal count As Integer, ByVal current As DataRow, ByVal original As DataRow) As Integer
        ' Single demands exactly one overload with that parameter count. Substring(9) strips the
        ' prefix Original_.
        Dim method = GetType(ChickenTableAdapter).GetMethods().Single(Function(m) m.Name = name AndAlso m.GetParameters().Length = count)
        Dim values = method.GetParameters().Select(Function(p) If(p.Name.StartsWith("Original_"), original(p.Name.Substring(9)), current(p.Name))).ToArray()
        ' DBNull is passed as Nothing, so nullable parameters receive a null.
        Return CInt(method.Invoke(adapter, values.Select(Function(v) If(v Is DBNull.Value, Nothing, v)).ToArray()))
    End Function

    Private Function Insert(ByVal number As Long, Optional ByVal zayeat As Object = Nothing) As DataRow
        Dim row = NewRow(New dsChicken.ChickenDataTable(), number, zayeat)
        ' 79 is the count of written columns, and one row must be affected. The reread by Number
        ' means each test needs unique Numbers.
        Assert.Equal(1, CallByValues("Insert", 79, row, row))
        Return adapter.GetData().Select("Number = " & number).Single()
    End Function

    <Fact>
    Public Sub FillAndGetDataReadAllRows()
        Insert(1)
        Insert(2)
        Dim table As New dsChicken.ChickenDataTable()
        table.Rows.Add(NewRow(table, 99))
        ' The row added first is cleared by Fill, so only the two stored rows remain.
        Assert.Equal(2, adapter.Fill(table))
        Assert.Equal({1L, 2L}, table.Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("Number"))).OrderBy(Function(n) n))
        Assert.Equal(2, adapter.GetData().Rows.Count)
    End Sub

    <Fact>
    Public Sub InsertStoresEveryValueInItsColumn()
        Dim expected = NewRow(New dsChicken.ChickenDataTable(), 7, 0.125D)
        Dim stored = Insert(7, 0.125D)
        For Each column As DataColumn In stored.Table.Columns
            ' AndAlso binds tighter than OrElse, so this checks every required written column plus
            ' Zayeat.
            If column.ColumnName <> "ID" AndAlso Not column.AllowDBNull OrElse column.ColumnName = "Zayeat" Then
                Assert.Equal(expected(column.ColumnName), stored(column))
            End If
        Next
        Assert.True(stored.IsNull("TotalCount"))
    End Sub

    <Fact>
    Public Sub UpdateByValuesWritesTheRowAndReturnsZeroWhenTheStoredRowChanged()
        Dim original = Insert(1)
        Dim edited = original.Table.NewRow()
        edited.ItemArray = original.ItemArray
        edited("Request") = 10.25D
        edited("Zayeat") = 3.5D
        edited("TruckNo") = "۱۲ ب ۳۴۵"
        Assert.Equal(1, CallByValues("Update", 164, edited, original))
        Dim stored = adapter.GetData().Rows(0)
        Assert.Equal({10.25D, 3.5D}, {stored("Request"), stored("Zayeat")})
        Assert.Equal("۱۲ ب ۳۴۵", CStr(stored("TruckNo")))

        edited("Request") = 20.5D
        ' The original here is the reread row, so it matches. Repeating the same call finds
        ' Request already 20.5 and affects no row.
        Assert.Equal(1, CallByValues("Update", 163, edited, stored))
        Assert.Equal(20.5D, CDec(adapter.GetData().Rows(0)("Request")))
        Assert.Equal(0, CallByValues("Update", 163, edited, stored))
    End Sub

    <Fact>
    Public Sub DeleteMatchesOriginalValuesAndTheirNullPairs()
        Dim withNull = Insert(1)
        Dim withValue = Insert(2, 2.5D)
        Dim wrong = withValue.Table.NewRow()
        wrong.ItemArray = withValue.ItemArray
        wrong("Zayeat") = DBNull.Value
        ' Stored Zayeat is 2.5, so neither a NULL nor 2.75 passes the original-value test. The
        ' NULL row below matches through its IsNull flag.
        Assert.Equal(0, CallByValues("Delete", 84, wrong, wrong))
        wrong("Zayeat") = 2.75D
        Assert.Equal(0, CallByValues("Delete", 84, wrong, wrong))
        Assert.Equal(1, CallByValues("Delete", 84, withValue, withValue))
        Assert.Equal(1, CallByValues("Delete", 84, withNull, withNull))
        Assert.Equal(0, adapter.GetData().Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateSavesAddedChangedAndDeletedRowsOfTableDataSetRowAndRows()
        Insert(1)
        Insert(2)
        Dim data As New dsChicken()
        adapter.Fill(data.Chicken)
        Dim table = data.Chicken
        Dim added = NewRow(table, 3)
        table.Rows.Add(added)
        table.Select("Number = 1").Single()("Request") = 5.5D
        table.Select("Number = 2").Single().Delete()
        ' One added, one changed and one deleted row make 3. After the reread, the added row's -1
        ' becomes a positive ID.
        Assert.Equal(3, adapter.Update(table))
        Assert.True(CLng(added("ID")) > 0)
        Assert.Equal({1L, 3L}, adapter.GetData().Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("Number"))).OrderBy(Function(n) n))
        Assert.Equal(5.5D, CDec(adapter.GetData().Select("Number = 1").Single()("Request")))

        table.Rows.Add(NewRow(table, 4))
        ' Rows saved earlier are unchanged now, so only the newly added row counts.
        Assert.Equal(1, adapter.Update(data))
        added("Request") = 6.5D
        Assert.Equal(1, adapter.Update(added))
        table.Select("Number = 4").Single().Delete()
        Assert.Equal(1, adapter.Update(table.Select("", "", DataViewRowState.Deleted)))
        Assert.Equal({1L, 3L}, adapter.GetData().Rows.Cast(Of DataRow)().Select(Function(r) CLng(r("Number"))).OrderBy(Function(n) n))
        Assert.Equal(6.5D, CDec(adapter.GetData().Select("Number = 3").Single()("Request")))

        Dim stale = adapter.GetData()
        added("Request") = 7.5D
        adapter.Update(added)
        stale.Select("Number = 3").Single()("Request") = 8.5D
        ' stale still holds 6.5 as its original Request, so no row matches. An update affecting
        ' zero rows raises DBConcurrencyException.
        Assert.Throws(Of DBConcurrencyException)(Sub() adapter.Update(stale))
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub CallsRunInTheCallersTransaction(ByVal commit As Boolean)
        Using cn = Connect(Database)
            Dim transaction = cn.BeginTransaction()
            adapter.pConnection = cn
            adapter.pTransaction = transaction
            Dim row = Insert(1)
            Insert(2)
            Assert.Equal(1, CallByValues("Delete", 84, row, row))
            ' The adapter's calls must leave the caller's connection open.
            Assert.Equal(ConnectionState.Open, cn.State)
            If commit Then transaction.Commit() Else transaction.Rollback()
        End Using
        ' A commit keeps only Number 2, because row 1 was deleted. A rollback undoes both inserts.
        Assert.Equal(If(commit, {2L}, {}), Column(Database, "SELECT Number FROM Chicken").Cast(Of Long)())
    End Sub
End Class

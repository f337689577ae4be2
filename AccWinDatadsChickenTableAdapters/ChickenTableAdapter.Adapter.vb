Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' The adapter's connection, transaction and commands, which the Fill, Insert, Update and Delete
''' methods use. The Insert, Update and Delete commands are built from the columns of
''' dsChicken.ChickenDataTable, so their parameters stand in the positions those methods write.
''' </summary>
Partial Public Class ChickenTableAdapter
    ' The columns that the database computes: read, never written.
    Private Shared ReadOnly ComputedColumns As String() = {"TotalCount", "Mean", "BuyPriceActual", "SellPriceActual"}

    ''' <summary>
    ''' Created on the first read of Adapter. Commands() reads Adapter, so setting Connection or
    ''' Transaction also creates it.
    ''' </summary>
    Private _adapter As SqlDataAdapter
    Private _transaction As SqlTransaction
    ''' <summary>
    ''' The constructor sets this to True. FillAndGetDataReadAllRows relies on that: it expects a
    ''' row added before Fill to be gone afterwards.
    ''' </summary>
    Private _clearBeforeFill As Boolean

    Public Sub New()
        Me.ClearBeforeFill = True
    End Sub

    Protected Friend ReadOnly Property Adapter() As SqlDataAdapter
        Get
            If (Me._adapter Is Nothing) Then
                Me.InitAdapter()
            End If
            Return Me._adapter
        End Get
    End Property

    Friend Property Connection() As SqlConnection
        Get
            If (Me._connection Is Nothing) Then
                Me.InitConnection()
            End If
            Return Me._connection
        End Get
        Set(ByVal value As SqlConnection)
            ' The new connection is pushed into every command, including the command collection,
            ' so no command keeps running on the old one.
            Me._connection = value
            For Each command As SqlCommand In Me.Commands()
                command.Connection = value
            Next
        End Set
    End Property

    Friend Property Transaction() As SqlTransaction
        Get
            Return Me._transaction
        End Get
        Set(ByVal value As SqlTransaction)
            ' SqlClient will not run a command on a connection with a pending transaction unless
            ' the command carries that transaction. So the transaction is copied into every
            ' command, and CallsRunInTheCallersTransaction depends on this.
            Me._transaction = value
            For Each command As SqlCommand In Me.Commands()
                command.Transaction = value
            Next
        End Set
    End Property

    Protected ReadOnly Property CommandCollection() As SqlCommand()
        Get
            If (Me._commandCollection Is Nothing) Then
                Me.InitCommandCollection()
            End If
            Return Me._commandCollection
        End Get
    End Property

    Public Property ClearBeforeFill() As Boolean
        Get
            Return Me._clearBeforeFill
        End Get
        Set(ByVal value As Boolean)
            Me._clearBeforeFill = value
        End Set
    End Property

    ''' <summary>Every command the adapter runs: its own four and the command collection.</summary>
    Private Function Commands() As IEnumerable(Of SqlCommand)
        ' Reading Adapter and CommandCollection here creates them if needed. The Where drops any
        ' command slot that is still Nothing.
        Return {Me.Adapter.SelectCommand, Me.Adapter.InsertCommand, Me.Adapter.UpdateCommand, Me.Adapter.DeleteCommand}.
            Concat(Me.CommandCollection).Where(Function(command) command IsNot Nothing)
    End Function

    Private Sub InitAdapter()
        Me._adapter = New SqlDataAdapter()
        ' A fresh table supplies only the column list. Its column order and AllowDBNull flags
        ' shape every command built below.
        Dim table As New dsChicken.ChickenDataTable()
        Dim columns = table.Columns.Cast(Of DataColumn)().ToList()
        ' Of the 84 columns, ID and the four computed ones are left out, so INSERT and UPDATE
        ' write 79 columns.
        Dim written = columns.Where(Function(c) c.ColumnName <> "ID" AndAlso Not ComputedColumns.Contains(c.ColumnName)).ToList()
        ' Fill reads into a source table named Table. This mapping sends it to Chicken, with each
        ' column under its own name.
        Dim mapping As New DataTableMapping("Table", "Chicken")
        For Each column In columns
            mapping.ColumnMappings.Add(column.ColumnName, column.ColumnName)
        Next
        Me._adapter.TableMappings.Add(mapping)

        ' The original values of every column, a nullable one as a pair: its IsNull flag, then its value.
        Dim originalTest = "(" & String.Join(" AND ", columns.Select(Function(c) If(c.AllowDBNull,
            "((@IsNull_" & c.ColumnName & " = 1 AND [" & c.ColumnName & "] IS NULL) OR ([" & c.ColumnName & "] = @Original_" & c.ColumnName & "))",
            "([" & c.ColumnName & "] = @Original_" & c.ColumnName & ")"))) & ")"
        ' A nullable column needs an IsNull flag because NULL = NULL is not true in SQL. For
        ' Zayeat the test reads ((@IsNull_Zayeat = 1 AND [Zayeat] IS NULL) OR ([Zayeat] =
        ' @Original_Zayeat)). With five nullable columns this gives 84 + 5 = 89 parameters.
        Dim originals = columns.SelectMany(Function(c) If(c.AllowDBNull,
            {NewParameter("@IsNull_" & c.ColumnName, c, DataRowVersion.Original, True), NewParameter("@Original_" & c.ColumnName, c, DataRowVersion.Original, False)},
            {NewParameter("@Original_" & c.ColumnName, c, DataRowVersion.Original, False)})).ToArray()
        ' The text of the first collection command must end where a WHERE clause can follow. The
        ' insert and update commands append this to it to reread the saved row.
        Dim selectRow = Me.CommandCollection(0).CommandText & " WHERE (ID = "

        ' A row is deleted only while every column still holds its original value. If another
        ' writer changed it, zero rows are affected.
        Me._adapter.DeleteCommand = New SqlCommand("DELETE FROM [Chicken] WHERE " & originalTest, Me.Connection)
        Me._adapter.DeleteCommand.Parameters.AddRange(originals)

        ' The trailing SELECT by SCOPE_IDENTITY() returns the inserted row, so the database's ID
        ' replaces the negative one the table assigned.
        Me._adapter.InsertCommand = New SqlCommand("INSERT INTO [Chicken] (" &
            String.Join(", ", written.Select(Function(c) "[" & c.ColumnName & "]")) & ") VALUES (" &
            String.Join(", ", written.Select(Function(c) "@" & c.ColumnName)) & ");" & vbCrLf & selectRow & "SCOPE_IDENTITY())", Me.Connection)
        Me._adapter.InsertCommand.Parameters.AddRange(written.Select(Function(c) NewParameter("@" & c.ColumnName, c, DataRowVersion.Current, False)).ToArray())

        ' After the WHERE has checked every original value, the reread finds the row by @ID, its
        ' current ID.
        Me._adapter.UpdateCommand = New SqlCommand("UPDATE [Chicken] SET " &
            String.Join(", ", written.Select(Function(c) "[" & c.ColumnName & "] = @" & c.ColumnName)) & " WHERE " & originalTest & ";" & vbCrLf & selectRow & "@ID)", Me.Connection)
        Me._adapter.UpdateCommand.Parameters.AddRange(written.Select(Function(c) NewParameter("@" & c.ColumnName, c, DataRowVersion.Current, False)).ToArray())
        ' A SqlParameter can belong to only one parameter collection, so the delete command's
        ' originals are cloned. The update command ends with 79 + 89 + 1 = 169 parameters.
        Me._adapter.UpdateCommand.Parameters.AddRange(originals.Select(Function(p) CType(CType(p, ICloneable).Clone(), SqlParameter)).ToArray())
        Me._adapter.UpdateCommand.Parameters.Add(NewParameter("@ID", table.Columns("ID"), DataRowVersion.Current, False))
    End Sub

    ''' <summary>A parameter bound to a column; an IsNull flag is an Int that is 1 where the value is NULL.</summary>
    Private Shared Function NewParameter(ByVal name As String, ByVal column As DataColumn, ByVal version As DataRowVersion, ByVal isNullFlag As Boolean) As SqlParameter
        ' The flag is an Int because SourceColumnNullMapping makes ADO.NET send 1 for a null
        ' source value and 0 otherwise.
        Dim parameter As New SqlParameter(name, If(isNullFlag, SqlDbType.Int, SqlTypeOf(column.DataType)))
        parameter.SourceColumn = column.ColumnName
        parameter.SourceVersion = version
        parameter.SourceColumnNullMapping = isNullFlag
        ' Decimals are sent with 18 digits, 4 of them after the point. The tests' 1234.5678 fits
        ' exactly.
        If (parameter.SqlDbType = SqlDbType.Decimal) Then
            parameter.Precision = 18
            parameter.Scale = 4
        End If
        Return parameter
    End Function

    Private Shared Function SqlTypeOf(ByVal type As Type) As SqlDbType
        ' Any type not listed here, String included, is sent as NVarChar.
        Select Case type
            Case GetType(Long) : Return SqlDbType.BigInt
            Case GetType(Integer) : Return SqlDbType.Int
            Case GetType(Decimal) : Return SqlDbType.Decimal
            Case GetType(Date) : Return SqlDbType.DateTime
            Case GetType(Boolean) : Return SqlDbType.Bit
            Case Else : Return SqlDbType.NVarChar
        End Select
    End Function
End Class

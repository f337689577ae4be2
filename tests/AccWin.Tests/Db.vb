Imports System.Data.SqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Reads from the SQL Server stand-in that test.sh starts on this machine.</summary>
Friend Module Db
    ''' <summary>
    ''' Opens a connection to the local server with the sa login; the caller owns it and must
    ''' dispose it.
    ''' </summary>
    Function Connect(ByVal database As String) As SqlConnection
        Dim cn As New SqlConnection("Data Source=127.0.0.1;User ID=sa;Password=sa;Encrypt=False;Initial Catalog=" & database)
        cn.Open()
        Return cn
    End Function

    ''' <summary>
    ''' Returns the first column of every row in reader order, empty when there are no rows.
    ''' </summary>
    Function Column(ByVal database As String, ByVal sql As String) As List(Of Object)
        Dim values As New List(Of Object)
        Using cn = Connect(database), cmd As New SqlCommand(sql, cn), reader = cmd.ExecuteReader()
            While reader.Read()
                values.Add(reader(0))
            End While
        End Using
        Return values
    End Function

    Function UserDatabases() As List(Of Object)
        ' database_id above 4 skips the four system databases.
        Return Column("master", "SELECT name FROM sys.databases WHERE database_id > 4")
    End Function
End Module

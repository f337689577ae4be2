Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Creates, attaches and detaches the company databases on the SQL Server that
''' My.Settings.ServerConnectionString names.
''' </summary>
Public Class Common
    ''' <summary>
    ''' Creates the database dbName with its data file at path & ".mdf", builds the schema in it
    ''' and stores the company name.
    ''' </summary>
    Public Shared Sub CreateNewDB(ByVal dbName As String, ByVal path As String, ByVal coName As String)
        Using cn As New SqlConnection(My.Settings.ServerConnectionString)
            cn.Open()
            Execute(cn, "CREATE DATABASE " & QuoteName(dbName) & " ON (NAME = " & QuoteText(dbName) &
                    ", FILENAME = " & QuoteText(path & ".mdf") & ")")
            cn.ChangeDatabase(dbName)
            Using reader As New StreamReader(GetType(Common).Assembly.GetManifestResourceStream("AccWin.AccTools.Schema.sql"))
                For Each batch As String In reader.ReadToEnd().Split({vbLf & "GO" & vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Execute(cn, batch)
                Next
            End Using
            Using cmd As New SqlCommand("INSERT INTO CompanyInfo (CoName) VALUES (@CoName)", cn)
                cmd.Parameters.AddWithValue("@CoName", coName)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Attaches an .mdf file as the database named after the file.</summary>
    Public Shared Sub AttachDB(ByVal file As String)
        Using cn As New SqlConnection(My.Settings.ServerConnectionString)
            cn.Open()
            Execute(cn, "CREATE DATABASE " & QuoteName(Path.GetFileNameWithoutExtension(file)) &
                    " ON (FILENAME = " & QuoteText(file) & ") FOR ATTACH")
        End Using
    End Sub

    ''' <summary>Detaches every user database from the server.</summary>
    Public Shared Sub DetachAllDB()
        Using cn As New SqlConnection(My.Settings.ServerConnectionString)
            cn.Open()
            Dim names As New List(Of String)
            Using cmd As New SqlCommand("SELECT name FROM sys.databases WHERE database_id > 4", cn),
                  reader As SqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    names.Add(reader.GetString(0))
                End While
            End Using
            For Each name As String In names
                Using cmd As New SqlCommand("sp_detach_db", cn)
                    cmd.CommandType = CommandType.StoredProcedure
                    cmd.Parameters.AddWithValue("@dbname", name)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Sub Execute(ByVal cn As SqlConnection, ByVal sql As String)
        Using cmd As New SqlCommand(sql, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A name for T-SQL between brackets, a closing bracket doubled.</summary>
    Private Shared Function QuoteName(ByVal name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>A Unicode string literal for T-SQL, quotes doubled.</summary>
    Private Shared Function QuoteText(ByVal text As String) As String
        Return "N'" & text.Replace("'", "''") & "'"
    End Function
End Class

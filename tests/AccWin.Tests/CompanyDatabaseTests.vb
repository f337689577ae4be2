Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports AccWin.AccTools
Imports AccWinStartup

''' <summary>Creating, attaching and detaching company databases on the SQL Server stand-in.</summary>
Public Class CompanyDatabaseTests
    ''' <summary>
    ''' Persian year of today's date; the dialog appends it to the English name, so entering Poultry
    ''' creates the database "Poultry " &amp; year.
    ''' </summary>
    Private ReadOnly year As Integer = New PersianCalendar().GetYear(Date.Now)

    ''' <summary>
    ''' Opens the dialog modally on its own STA thread and, once it is shown, fills the company and
    ''' English name, sets the data folder unless it is Nothing (otherwise the default Data folder
    ''' stays), then clicks OK.
    ''' </summary>
    Private Shared Sub ClickOk(ByVal englishName As String, Optional ByVal folder As String = Nothing, Optional ByVal company As String = "")
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       AddHandler dialog.Shown, Sub()
                                                    Find(Of TextBox)(dialog, "txtCoName").Text = company
                                                    Find(Of TextBox)(dialog, "txtDBName").Text = englishName
                                                    If folder IsNot Nothing Then Find(Of TextBox)(dialog, "txtDataLoc").Text = folder
                                                    Find(Of Button)(dialog, "btnOk").PerformClick()
                                                End Sub
                       ' Blocks until OK closes the dialog; if it never closes, RunSta's
                       ' one-minute join fails the test.
                       dialog.ShowDialog()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub OkCreatesTheCompanyDatabaseWithSchemaAndName()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ClickOk("Poultry", folder, "شرکت مرغداری")
        Dim name = "Poultry " & year
        Assert.True(File.Exists(Path.Combine(folder, name & ".mdf")))
        Assert.Contains(name, UserDatabases())
        Assert.Equal({"شرکت مرغداری"}, Column(name, "SELECT CoName FROM CompanyInfo"))
        ' An empty Chicken table shows the schema was created without rows.
        Assert.Empty(Column(name, "SELECT ID FROM Chicken"))

        ' A folder on a network share keeps its leading "\\" (the stand-in writes "\" as "/").
        ClickOk("Share", "\\" & folder.TrimStart("/"c).Replace("/", "\"), "شرکت")
        ' For a temp folder /tmp/x the box receives \\tmp\x, and the file must appear as
        ' //tmp/x/Share followed by the year and .mdf.
        Assert.Contains("//" & folder.TrimStart("/"c) & "/Share " & year & ".mdf", Column("master", "SELECT physical_name FROM sys.databases"))
    End Sub

    <Fact>
    Public Sub CreatingAnExistingDatabaseFailsAndKeepsIt()
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        ' CreateNewDB takes the name as given, with no year, which is why the query below reads
        ' Twice.
        Common.CreateNewDB("Twice", Path.Combine(folder, "Twice"), "اول")
        ' The second call points at another file, so the failure comes from the existing name, not
        ' the path.
        Dim e = Assert.Throws(Of SqlException)(Sub() Common.CreateNewDB("Twice", Path.Combine(folder, "Other"), "دوم"))
        ' 1801 is SQL Server's error for a database name that already exists.
        Assert.Equal(1801, e.Number)
        Assert.Equal({"اول"}, Column("Twice", "SELECT CoName FROM CompanyInfo"))
    End Sub

    <Fact>
    Public Sub AllAttachesEveryDatabaseInTheDataFolderAndDeAttachAllDetachesThem()
        Dim data = AppDomain.CurrentDomain.BaseDirectory & "Data"
        If Directory.Exists(data) Then Directory.Delete(data, True)
        Directory.CreateDirectory(data)
        For Each name In {"Branch1", "Branch2"}
            Common.CreateNewDB(name, Path.Combine(data, name), name)
        Next
        ' Detaching leaves the .mdf files in Data for the attach step.
        Common.DetachAllDB()
        Assert.Empty(UserDatabases())

        ClickOk("C:\AccW\D@ta\All")
        Assert.Equal({"Branch1", "Branch2"}, UserDatabases().Cast(Of String)().OrderBy(Function(n) n))

        RunSta(Sub()
                   AnswerNextWindow(Nothing, Sub(window)
                                                 Find(Of TextBox)(window, "txtDBName").Text = "C:\AccW\D@ta\DeAttachAll"
                                                 Find(Of Button)(window, "btnOk").PerformClick()
                                             End Sub)
                   ' Runs the program's own entry point, whose first window gets the DeAttachAll
                   ' command in its English name box.
                   GetType(CreateNewDatabase).Assembly.EntryPoint.Invoke(Nothing, Nothing)
               End Sub)
        Assert.Empty(UserDatabases())
        ' Detaching keeps the data files on disk.
        Assert.True(File.Exists(Path.Combine(data, "Branch1.mdf")))
    End Sub
End Class

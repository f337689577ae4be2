' Collects a company name, an English name, a fiscal year and a folder, then passes them to
' Common.CreateNewDB to build a new database. The load handler fills in defaults, the browse
' button picks the folder, and the OK button validates the fields before creating. Two exact texts
' typed into the English-name box skip creation: one attaches every .mdf file in the program's
' Data folder, and the other ends the dialog with Retry. Focus handlers switch the keyboard layout
' for each box.
Imports FenletorLib
Imports AccWin.AccTools
Imports System.IO

Public Class CreateNewDatabase
    Private Sub CreateNewDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year box starts at the current Persian calendar year, and the folder box at a Data
        ' folder beside the executable.
        Dim PDate As New PersianDate
        numYear.Value = PDate.Year
        txtDataLoc.Text = My.Application.Info.DirectoryPath & "\Data"
    End Sub

    Private Sub btnBrowesDir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowesDir.Click
        Dim dBrowseforFolder As New FolderBrowserDialog

        ' A folder already typed wins; otherwise the dialog opens on the program's Data folder if
        ' it exists, or else on the program folder itself.
        If txtDataLoc.Text.Trim <> "" Then
            dBrowseforFolder.SelectedPath = txtDataLoc.Text.Trim
        Else
            If Directory.Exists(AppDomain.CurrentDomain.BaseDirectory + "Data") Then
                dBrowseforFolder.SelectedPath = AppDomain.CurrentDomain.BaseDirectory + "Data"
            Else
                dBrowseforFolder.SelectedPath = AppDomain.CurrentDomain.BaseDirectory
            End If
            'دايركتوري داده هاي کلي برنامه
        End If

        dBrowseforFolder.Description = "محل ايجاد فايل‌هاي اطلاعاتي شركت/واحد جديد"

        dBrowseforFolder.ShowNewFolderButton = True '<- to allow the user to create a new folder

        If dBrowseforFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDataLoc.Text = dBrowseforFolder.SelectedPath '<- show selected folder's path
        End If
        dBrowseforFolder.Dispose()
    End Sub

    Public Sub AttachAllDatabases(folderPath As String)
        ' A program without a Data folder has nothing to attach.
        Dim files As String() = If(Directory.Exists(folderPath), Directory.GetFiles(folderPath, "*.mdf"), New String() {})
        ' Each file gets its own wait message, naming it, while Common.AttachDB runs.
        For Each file As String In files
            FenletorLib.WaitMessage.Show("اتچ کردن " & file, "")
            Call Common.AttachDB(file)
            FenletorLib.WaitMessage.Hide()
        Next

        ' The result is OK even when no .mdf files were found.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' These checks come before validation, so they work with the other boxes empty, and they
        ' match only the exact, untrimmed text.
        If txtDBName.Text = "C:\AccW\D@ta\All" Then
            AttachAllDatabases(AppDomain.CurrentDomain.BaseDirectory + "Data")
            Return
        End If

        If txtDBName.Text = "C:\AccW\D@ta\DeAttachAll" Then
            Me.DialogResult = Windows.Forms.DialogResult.Retry
            Return
        End If

        ' Checks run in field order; the first empty box gets a message and focus, and the click
        ' stops there.
        If txtCoName.Text.Trim = "" Then
            AzMsgBox.Show("لطفاً نام شركت/واحد را مشخص نماييد.", "توجه")
            txtCoName.Focus()
            Return
        End If

        If txtDBName.Text.Trim = "" Then
            AzMsgBox.Show("لطفاً نام انگليسي را مشخص نماييد.", "توجه")
            txtDBName.Focus()
            Return
        End If

        If txtDataLoc.Text.Trim = "" Then
            AzMsgBox.Show("لطفاً محل ايجاد فايل اطلاعات را مشخص نماييد.", "توجه")
            txtDataLoc.Focus()
            Return
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The trimmed English name and the year are joined with a space, so " Shop " and 1403 give
        ' "Shop 1403", which is both the database name and the last part of its path.
        Dim dbName = txtDBName.Text.Trim & " " & numYear.Value

        FenletorLib.WaitMessage.Show("ایجاد بانک اطلاعاتی", "")
        ' The folder's trailing backslashes are cut before folder and name are joined with one, so
        ' a folder typed with a trailing backslash still works and a network share keeps its
        ' leading "\\": "D:\Data\" and "Accounting 1402" become "D:\Data\Accounting 1402".
        Call Common.CreateNewDB(dbName, String.Concat(txtDataLoc.Text.TrimEnd("\"c), "\", dbName), txtCoName.Text)
        FenletorLib.WaitMessage.Hide()

        Me.Cursor = Cursors.Default

        Me.Close()
    End Sub

    ''' <summary>
    ''' Company names are typed in Farsi, while paths and the English name need the English layout.
    ''' </summary>
    Private Sub txtCoName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCoName.GotFocus
        Language.Keyboard = Language.Keyboards.Farsi
    End Sub

    Private Sub txtDataLoc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDataLoc.GotFocus
        Language.Keyboard = Language.Keyboards.English
    End Sub

    Private Sub txtDBName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDBName.GotFocus
        Language.Keyboard = Language.Keyboards.English
    End Sub
End Class

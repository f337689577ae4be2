Imports System.Globalization
Imports System.IO
Imports AccWinStartup
Imports AzimiLib

Public Class CreateNewDatabaseTests
    <Fact>
    Public Sub OpensWithPersianYearDataFolderAndEnglishName()
        ' Show rather than ShowDialog, so the test keeps running on the dialog's thread and can
        ' read and drive its controls.
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       dialog.Show()
                       Assert.Equal(New PersianCalendar().GetYear(Date.Now), CInt(Find(Of NumericUpDown)(dialog, "numYear").Value))
                       ' The default data folder is the assembly's folder plus a literal backslash
                       ' and Data, whatever the platform's separator.
                       Assert.Equal(Path.GetDirectoryName(GetType(CreateNewDatabase).Assembly.Location) & "\Data", Find(Of TextBox)(dialog, "txtDataLoc").Text)
                       Assert.Equal("Accounting", Find(Of TextBox)(dialog, "txtDBName").Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFolderInTheBox()
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       dialog.Show()
                       Dim folder = Find(Of TextBox)(dialog, "txtDataLoc")
                       ' A trailing slash is trimmed so the later comparison does not depend on
                       ' it.
                       folder.Text = Path.GetTempPath().TrimEnd("/"c)
                       Dim browser As Form = Nothing
                       ' The folder browser is accepted as soon as it opens without picking
                       ' anything, so the box must come back holding the folder it started with.
                       AnswerNextWindow(dialog, Sub(window)
                                                    browser = window
                                                    window.DialogResult = DialogResult.OK
                                                End Sub)
                       Find(Of Button)(dialog, "btnBrowesDir").PerformClick()
                       Assert.NotNull(browser)
                       Assert.Equal(Path.GetTempPath().TrimEnd("/"c), folder.Text)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Whitespace counts as empty: each case blanks one box with two spaces and expects that box's
    ''' own message, focus on it, and the dialog still open.
    ''' </summary>
    <Theory>
    <InlineData("txtCoName", "لطفاً نام شركت/واحد را مشخص نماييد.")>
    <InlineData("txtDBName", "لطفاً نام انگليسي را مشخص نماييد.")>
    <InlineData("txtDataLoc", "لطفاً محل ايجاد فايل اطلاعات را مشخص نماييد.")>
    Public Sub EmptyFieldShowsItsMessageAndTakesTheFocus(ByVal field As String, ByVal message As String)
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       dialog.Show()
                       ' Company is filled first so the other cases fail only on their own box;
                       ' the English name and folder keep their defaults.
                       Find(Of TextBox)(dialog, "txtCoName").Text = "شرکت نمونه"
                       Find(Of TextBox)(dialog, field).Text = "  "
                       Dim shown As String = Nothing
                       ' Reads the message box text and closes it, which lets the OK click return.
                       AnswerNextWindow(dialog, Sub(window)
                                                    shown = MessageText(window)
                                                    window.Close()
                                                End Sub)
                       Find(Of Button)(dialog, "btnOk").PerformClick()
                       Assert.Equal(message, shown)
                       Assert.Same(Find(Of TextBox)(dialog, field), dialog.ActiveControl)
                       Assert.True(dialog.Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub KeyboardIsFarsiOnCompanyNameAndEnglishOnTheOthers()
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       dialog.Show()
                       ' Visits every box and moves from Farsi to English and back, so each switch
                       ' direction is checked.
                       For Each box In {"txtDBName", "txtCoName", "txtDataLoc", "txtCoName", "txtDBName"}
                           Find(Of TextBox)(dialog, box).Focus()
                           ' Lets the focus events run before the keyboard layout is read.
                           Application.DoEvents()
                           Assert.Equal(If(box = "txtCoName", Language.Keyboards.Farsi, Language.Keyboards.English), Language.Keyboard)
                       Next
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelCloses()
        RunSta(Sub()
                   Using dialog As New CreateNewDatabase()
                       ' Clicks Cancel from the Shown event, since ShowDialog blocks until the
                       ' dialog closes.
                       AddHandler dialog.Shown, Sub() Find(Of Button)(dialog, "btnCancel").PerformClick()
                       Assert.Equal(DialogResult.Cancel, dialog.ShowDialog())
                   End Using
               End Sub)
    End Sub
End Class

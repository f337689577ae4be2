Imports AccWin.AccTools

Module Startup
    ''' <summary>
    ''' Shows the new company dialog; when it answers Retry, every user database is detached.
    ''' </summary>
    <STAThread()>
    Sub Main()
        Application.EnableVisualStyles()
        If New CreateNewDatabase().ShowDialog() = DialogResult.Retry Then
            Common.DetachAllDB()
        End If
    End Sub
End Module

''' <summary>
''' Runs window code on its own STA thread, and answers the modal windows it opens from that
''' thread's message loop, so that no test waits on a window.
''' </summary>
Friend Module Ui
    Sub RunSta(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(60000), "the window code did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>
    ''' Once the next window other than owner is open, hands it to answer, which closes it.
    ''' </summary>
    Sub AnswerNextWindow(ByVal owner As Form, ByVal answer As Action(Of Form))
        Dim handler As EventHandler = Nothing
        handler = Sub(sender, e)
                      For Each window As Form In Application.OpenForms
                          If window IsNot owner AndAlso window.Visible Then
                              RemoveHandler Application.Idle, handler
                              answer(window)
                              Return
                          End If
                      Next
                  End Sub
        AddHandler Application.Idle, handler
    End Sub

    ''' <summary>The text of a message box: Mono's MessageBoxForm keeps it in a field, not a control.</summary>
    Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function

    Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function
End Module

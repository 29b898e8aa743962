<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test on an STA thread of its own, as the program runs its forms: the forms' default
' instances (Forms.Preview, ...) belong to that thread. Answers the modal boxes a click opens.
Friend Module Ui
    Sub OnUiThread(body As Action)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        If Not thread.Join(60000) Then Throw New TimeoutException("the forms did not answer")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Once a form of Mono's type typeName opens (a message box, the save dialog), hands it to answer.
    Sub WhenShown(typeName As String, answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                Dim shown As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = typeName)
                If shown IsNot Nothing Then
                    timer.Dispose()
                    answer(shown)
                End If
            End Sub
        timer.Start()
    End Sub

    ' Clicks, closes the message box that the click shows and returns its text.
    Function MessageOf(button As Button) As String
        Dim text As String = Nothing
        WhenShown("MessageBoxForm",
            Sub(box)
                text = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                box.Close()
            End Sub)
        button.PerformClick()
        Return text
    End Function

    ' Lets the thread's timers tick for the given time.
    Sub Wait(milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub
End Module

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test's steps on one window thread with its own message loop, as the program runs.
''' </summary>
Friend Module Ui
    Private ReadOnly Host As Control = Start()

    Private Function Start() As Control
        Dim window As Control = Nothing
        Dim ready As New ManualResetEventSlim()
        Dim thread As New Thread(Sub()
                                     window = New Control()
                                     Dim handle As IntPtr = window.Handle
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.Wait()
        ' Ends the window thread before the runner exits, so that Mono doesn't abort it in the middle of painting.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                            window.Invoke(New MethodInvoker(Sub()
                                                                                                For Each openForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                                                                                    openForm.Dispose()
                                                                                                Next
                                                                                                Application.ExitThread()
                                                                                            End Sub))
                                                            thread.Join()
                                                        End Sub
        Return window
    End Function

    ''' <summary>The browser's windows that the settings window acts on.</summary>
    Public Function Windows() As Form()
        Return New Form() {Form1, HTML, History, Bookmarks, Problems}
    End Function

    ''' <summary>Runs the steps on the window thread, with every window closed and the stored settings at their defaults.</summary>
    Public Sub Run(steps As Action)
        Dim failure As Exception = Nothing
        Host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              For Each window As Form In Application.OpenForms.Cast(Of Form)().Concat(Windows()).ToArray()
                                                  window.Dispose()
                                              Next
                                              My.Settings.Reset()
                                              steps()
                                          Catch e As Exception
                                              failure = e
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Lets the windows work until the condition holds.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(10)
        While Not condition()
            If Date.Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Runs the action and answers the message box it shows; returns the box's text.</summary>
    Public Function Answer(reply As DialogResult, action As Action) As String
        Dim text As String = Nothing
        Using timer As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                       If box IsNot Nothing Then
                                           timer.Stop()
                                           text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                           box.DialogResult = reply
                                       End If
                                   End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function
End Module

''' <summary>
''' Runs the program's forms on one UI thread of their own, as the program does, so that every
''' test reaches the same default instances that the program's code uses.
''' </summary>
Module Ui

    ' A control whose handle, and so whose message queue, belongs to the UI thread.
    Private ReadOnly marshal As Control = StartUiThread()

    Private Function StartUiThread() As Control
        Dim made As Control = Nothing
        Dim failure As Exception = Nothing
        Dim ready As New ManualResetEvent(False)
        Dim uiThread As New Thread(Sub()
                                       Try
                                           ' An exception here, such as the abort that ends this thread when
                                           ' the test run ends, would otherwise make Mono close every form,
                                           ' and the main window's Closing handler would ask a question that
                                           ' no one answers.
                                           AddHandler Application.ThreadException, Sub(sender, e) Return
                                           made = New Control()
                                           made.Handle.ToString()
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                       ready.Set()
                                       If failure Is Nothing Then Application.Run()
                                   End Sub)
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        ready.WaitOne()
        If failure IsNot Nothing Then Throw New InvalidOperationException("The UI thread did not start.", failure)
        Return made
    End Function

    Function Invoke(Of T)(work As Func(Of T)) As T
        Return marshal.Invoke(work)
    End Function

    Sub Invoke(work As Action)
        marshal.Invoke(work)
    End Sub

    ''' <summary>For work that stays on the UI thread: the poll loop of Start Comm, a modal dialog.</summary>
    Sub Post(work As Action)
        marshal.BeginInvoke(work)
    End Sub

    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10) As Boolean
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until Invoke(condition)
            If Now > deadline Then Return False
            Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>The modal dialog that the UI thread shows, once it is open.</summary>
    Function Dialog() As Form
        Dim shown As Form = Nothing
        Assert.True(WaitFor(Function()
                                shown = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                Return shown IsNot Nothing
                            End Function), "No dialog opened.")
        Return shown
    End Function

    ''' <summary>The text of the message box that the UI thread shows, answered with the given button.</summary>
    Function AnswerMessage(answer As DialogResult) As String
        Dim box As Form = Dialog()
        Dim text As String = Invoke(Function()
                                        box.DialogResult = answer
                                        Return box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                    End Function)
        Assert.True(WaitFor(Function() Not box.Visible), "The message box stayed open.")
        Return text
    End Function

    ''' <summary>
    ''' Starts the main window anew, as the program's start does: a new default instance, shown on
    ''' the UI thread. When no port is listed, Load's warning is open and the caller's to answer.
    ''' </summary>
    Function StartProgram() As EC10Diagnostics
        Post(Sub()
                 Global.EC10Diagnostics.My.MyProject.Forms.EC10Diagnostics = Nothing
                 Global.EC10Diagnostics.My.MyProject.Forms.EC10Diagnostics.Show()
             End Sub)
        Dim started As EC10Diagnostics = Nothing
        Assert.True(WaitFor(Function()
                                started = Global.EC10Diagnostics.My.MyProject.Forms.m_EC10Diagnostics
                                Return started IsNot Nothing AndAlso (started.Visible OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal))
                            End Function), "The main window did not open.")
        Return started
    End Function

End Module

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The start, Detect COM Port, the help dialogs and Exit.</summary>
Public Class ProgramTests

    ''' <summary>
    ''' Load shows this warning when no port is found at start, and Detect COM Port shows it when it
    ''' finds none.
    ''' </summary>
    Public Const NoPortWarning As String = "Please Plug in the Melmeren Communications Cable into any available USB Port in you Computer"
    Private Const ExitQuestion As String = "Are you sure that you want to close the program?"

    <Fact>
    Sub Start_ShowsDisconnectedStateAndListsPorts()
        ' The Link is made first, so Load finds its port, lists it and shows no warning.
        Using link As New Link()
            Dim form As EC10Diagnostics = Ui.StartProgram()
            Ui.Invoke(Sub()
                          Assert.Equal("EC10 Diagnostics Part #53501_A_1", form.Text)
                          Assert.Equal("Select the Active COM port the cable is connected to, then Under Communication Select Start Comm...", form.StatusBar.Text)
                          Assert.Equal("NOT COMMUNICATING", form.commIndicator.Text)
                          Assert.Equal(Color.Red, form.commIndicator.ForeColor)
                          Assert.Equal("NOT DATA LOGGING", form.dataLogIndicator.Text)
                          Assert.Equal(Color.Red, form.dataLogIndicator.ForeColor)
                          Assert.Equal({Link.Port}, form.ListBox1.Items.Cast(Of String)())
                      End Sub)
        End Using
    End Sub

    <Fact>
    Sub DetectCOMPort_ListsPortThatAppearedAfterStart_AndWarnsWhenThereIsNone()
        Dim form As EC10Diagnostics = Ui.StartProgram()
        ' There is no Link yet, so the start shows the warning, and it must be answered before the
        ' UI thread goes on.
        Assert.Equal(NoPortWarning, Ui.AnswerMessage(DialogResult.OK))
        Using link As New Link()
            Ui.Post(Sub() form.DetectCOMPort.PerformClick())
            Assert.True(Ui.WaitFor(Function() form.ListBox1.Items.Contains(Link.Port)))
        End Using
        ' The Link's Dispose killed socat and deleted the port's link, so detecting again finds no
        ' port, warns and empties the list.
        Ui.Post(Sub() form.DetectCOMPort.PerformClick())
        Assert.Equal(NoPortWarning, Ui.AnswerMessage(DialogResult.OK))
        Assert.Equal(0, Ui.Invoke(Function() form.ListBox1.Items.Count))
    End Sub

    <Fact>
    Sub About_ShowsMainWindowTitle_AndOkClosesIt()
        Dim form As EC10Diagnostics = Ui.StartProgram()
        Ui.AnswerMessage(DialogResult.OK)
        Ui.Invoke(Sub()
                      ' Invoked as one piece: the click returns with About open, and its OK button
                      ' disposes About rather than only hiding it.
                      form.AboutEC10.PerformClick()
                      Dim about As About = Global.EC10Diagnostics.My.MyProject.Forms.About
                      Assert.True(about.Visible)
                      Assert.Equal(form.Text, about.lblTitle.Text)
                      about.Button1.PerformClick()
                      Assert.True(about.IsDisposed)
                  End Sub)
    End Sub

    <Fact>
    Sub UsingTheInterface_ShowsHelpDialog_AndOkClosesIt()
        Dim form As EC10Diagnostics = Ui.StartProgram()
        Ui.AnswerMessage(DialogResult.OK)
        ' Posted, since the help dialog is modal and the click returns only once the dialog
        ' closes.
        Ui.Post(Sub() form.HelpUsingTheInterfaceToolStripMenuItem.PerformClick())
        Dim help As UsingMonitor = Assert.IsType(Of UsingMonitor)(Ui.Dialog())
        Ui.Invoke(Sub() help.Button1.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not help.Visible))
    End Sub

    <Fact>
    Sub ExitAndClosingTheWindow_AnsweredNo_KeepTheProgramRunning()
        Dim form As EC10Diagnostics = Ui.StartProgram()
        Ui.AnswerMessage(DialogResult.OK)
        Ui.Post(Sub() form.MenuExit.PerformClick())
        Assert.Equal(ExitQuestion, Ui.AnswerMessage(DialogResult.No))
        ' Closing the window asks the same question as Exit, and answering No keeps the window
        ' open in both cases.
        Ui.Post(Sub() form.Close())
        Assert.Equal(ExitQuestion, Ui.AnswerMessage(DialogResult.No))
        Assert.True(Ui.Invoke(Function() form.Visible))
    End Sub

    ''' <summary>End stops the process, so the program runs as its own process here, driven by xdotool.</summary>
    <Fact>
    Sub Exit_AnsweredYes_EndsTheProgram()
        ' Setting a default instance to Nothing disposes it, so the test process's own main window
        ' is gone and the title search below can only match the started program's window.
        Ui.Invoke(Sub() Global.EC10Diagnostics.My.MyProject.Forms.EC10Diagnostics = Nothing)
        ' The Link lets the started program find its port and open without a warning. The working
        ' directory is the tests' base directory, so the relative EC10Diagnostics.exe is looked
        ' for there.
        Using link As New Link(), program As Process = Process.Start(New ProcessStartInfo("mono", "EC10Diagnostics.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
            Try
                ' Keys are sent to the window itself: a key typed on the display could reach the tests' own windows.
                Xdotool("search --sync --onlyvisible --name ""^EC10 Diagnostics Part"" key --window %1 ctrl+x")
                ' --sync makes xdotool wait until the Confirm window exists, and Return answers
                ' it. The program is then expected to end with exit code 0 within ten seconds.
                Xdotool("search --sync --onlyvisible --name ""^Confirm$"" key --window %1 Return")
                Assert.True(program.WaitForExit(10000), "The program did not end.")
                Assert.Equal(0, program.ExitCode)
            Finally
                ' A program still running after a failed check is killed, so it cannot hold the
                ' port or its windows into the next test.
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
    End Sub

    Private Sub Xdotool(arguments As String)
        Using xdotool As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False})
            ' A search that never matches would wait forever under --sync, so xdotool is killed
            ' after 20 seconds, and its exit code is then checked.
            If Not xdotool.WaitForExit(20000) Then xdotool.Kill()
            Assert.Equal(0, xdotool.ExitCode)
        End Using
    End Sub

End Class

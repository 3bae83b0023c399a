''' <summary>Start Log and Finish Log while communicating, with the test answering the save dialog.</summary>
Public Class LoggingTests

    ''' <summary>
    ''' Walks a control tree depth first, yielding each control before its children, so the fields
    ''' and buttons nested inside the save dialog's panels are found too.
    ''' </summary>
    Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild As Control In AllControls(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>Clicks Start Log and answers the save dialog with the given file, or with Cancel when it is Nothing.</summary>
    Private Shared Sub StartLog(form As EC10Diagnostics, file As String)
        ' Posted because the save dialog is modal and the click does not return while it is open.
        ' Ui.Dialog then waits for that dialog to appear.
        Ui.Post(Sub() form.StartLog.PerformClick())
        Dim dialog As Form = Ui.Dialog()
        Ui.Invoke(Sub()
                      Dim controls As Control() = AllControls(dialog).ToArray()
                      Dim answer As String = "Cancel"
                      If file IsNot Nothing Then
                          ' The file name box is found by the name the program proposes, EC10 Data
                          ' Log.csv, and overwritten with the test's path.
                          controls.OfType(Of ComboBox)().First(Function(box) box.Text = "EC10 Data Log.csv").Text = file
                          answer = "Save"
                      End If
                      ' Button texts may carry an ampersand for the access key, so it is removed
                      ' before comparing with Save or Cancel.
                      controls.OfType(Of Button)().First(Function(button) button.Text.Replace("&", "") = answer).PerformClick()
                  End Sub)
        Assert.True(Ui.WaitFor(Function() Not dialog.Visible), "The save dialog stayed open.")
    End Sub

    Private Shared Sub AssertNotLogging(form As EC10Diagnostics)
        Ui.Invoke(Sub()
                      Assert.Equal("NOT DATA LOGGING", form.dataLogIndicator.Text)
                      Assert.Equal(Color.Red, form.dataLogIndicator.ForeColor)
                      Assert.True(form.StartLog.Enabled)
                      Assert.False(form.FinishLog.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Sub StartLog_WritesTheHeader_ThenOneRowOfReadingsPerPollCycle()
        ' A fresh name under the temp directory keeps runs from reading each other's logs.
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Using link As New Link()
            link.Readings(1) = 1800
            link.Readings(5) = 1013
            link.Readings(169) = 60
            CommunicationTests.WhileCommunicating(Sub(form)
                Assert.True(Ui.WaitFor(Function() form.mag_pickup.Text = "1800"))
                StartLog(form, file)
                Ui.Invoke(Sub()
                              Assert.Equal("EC10 Data Log", form.SaveCommonDialog.Title)
                              Assert.EndsWith("|Comma Delimited Files (*.csv)|*.csv", form.SaveCommonDialog.Filter)
                              Assert.Equal(2, form.SaveCommonDialog.FilterIndex)
                              Assert.Equal("DATA LOGGING", form.dataLogIndicator.Text)
                              Assert.Equal(Color.Green, form.dataLogIndicator.ForeColor)
                              Assert.False(form.StartLog.Enabled)
                              Assert.True(form.FinishLog.Enabled)
                          End Sub)
                ' This gives about one second of polling, and the row count check below allows 2
                ' to 5 rows for it.
                Thread.Sleep(1000)
                Ui.Invoke(Sub() form.FinishLog.PerformClick())
            End Sub)
        End Using
        ' The file is read after the Using block, when Finish Log and then Finish Comm have run.
        ' It is deleted before the checks, so a failing check leaves nothing behind.
        Dim lines As String() = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
        Assert.Equal("""Melmeren Corporation - EC10 Diagnostics Data Log.""", lines(0))
        Assert.Equal("""PC Interface Version = EC10 Diagnostics Part #53501_A_1""", lines(2))
        Assert.Equal(29, lines(4).Split(","c).Length)
        Assert.StartsWith("""Time (ms)"",""Speed (rpm)"",""Pressure (kPa)"",", lines(4))
        Assert.EndsWith(",""Freq. Option"",""Gen. Frequency (Hz)""", lines(4))
        Dim rows As String()() = lines.Skip(5).Select(Function(row) row.Split(","c)).ToArray()
        Assert.InRange(rows.Length, 2, 5)
        Dim lastTime As Long = -1
        For Each row As String() In rows
            Assert.Equal(29, row.Length)
            Assert.True(CLng(row(0)) > lastTime)
            lastTime = CLng(row(0))
            ' Columns 1, 2, 27 and 28 carry speed, pressure, frequency option and generator
            ' frequency, formatted as on screen and quoted.
            Assert.Equal({"""1800""", """101.3""", """60 Hz""", """60.0"""}, {row(1), row(2), row(27), row(28)})
        Next
    End Sub

    <Fact>
    Sub StartLog_Cancelled_WritesNothingAndChangesNothing()
        Using link As New Link()
            CommunicationTests.WhileCommunicating(Sub(form)
                StartLog(form, Nothing)
                ' Cancelling must not fall back to writing the proposed name in the working
                ' directory.
                Assert.False(IO.File.Exists(Path.Combine(Environment.CurrentDirectory, "EC10 Data Log.csv")))
                AssertNotLogging(form)
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub FinishLog_StopsTheRows_AndClosesTheFile()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Using link As New Link()
            CommunicationTests.WhileCommunicating(Sub(form)
                StartLog(form, file)
                Thread.Sleep(700)
                Ui.Invoke(Sub() form.FinishLog.PerformClick())
                AssertNotLogging(form)
                ' The length is taken just after Finish Log and checked again 700 ms later, so any
                ' row written after finishing would show.
                Dim length As Long = New FileInfo(file).Length
                Thread.Sleep(700)
                ' FileShare.None can only open the file when no other stream holds it, so this
                ' open succeeding shows that Finish Log closed the log file.
                Using closed As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                    Assert.Equal(length, closed.Length)
                End Using
                Assert.EndsWith("""Gen. Frequency (Hz)""", IO.File.ReadAllLines(file)(4))
            End Sub)
        End Using
        IO.File.Delete(file)
    End Sub

End Class

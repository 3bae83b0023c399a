''' <summary>Start Comm, the live readings, the link's closing and Finish Comm, with the test as the controller.</summary>
Public Class CommunicationTests

    ''' <summary>Selects the link's port and clicks Start Comm, whose poll loop then runs on the UI thread.</summary>
    Friend Shared Sub StartComm(form As EC10Diagnostics)
        ' Invoke waits until the port is selected before the click is queued. The click itself is
        ' posted, because Start Comm's poll loop keeps running on the UI thread, and an Invoke of
        ' it would not return.
        Ui.Invoke(Sub() form.ListBox1.SelectedItem = Link.Port)
        Ui.Post(Sub() form.StartComm.PerformClick())
        ' The indicator reading COMMUNICATING shows that the port opened and the version answer
        ' was accepted. WaitFor gives up after its default ten seconds, and the assertion then
        ' fails.
        Assert.True(Ui.WaitFor(Function() form.commIndicator.Text = "COMMUNICATING"))
    End Sub

    ''' <summary>
    ''' The click is invoked, not posted, so its handler has run when Invoke returns. The indicator
    ''' is then polled until it reads NOT COMMUNICATING, for up to ten seconds.
    ''' </summary>
    Friend Shared Sub FinishComm(form As EC10Diagnostics)
        Ui.Invoke(Sub() form.FinishComm.PerformClick())
        Assert.True(Ui.WaitFor(Function() form.commIndicator.Text = "NOT COMMUNICATING"))
    End Sub

    ''' <summary>Starts the program and the link, does the test's work while communicating, then finishes.</summary>
    Friend Shared Sub WhileCommunicating(work As Action(Of EC10Diagnostics))
        ' Each call makes a new default instance of the main window. Callers create the Link
        ' first, so that Load lists its port and leaves no warning open.
        Dim form As EC10Diagnostics = Ui.StartProgram()
        StartComm(form)
        ' Finish Comm runs in Finally, so a failing check inside work still closes the port before
        ' the caller's Using disposes the Link and kills socat.
        Try
            work(form)
        Finally
            FinishComm(form)
        End Try
    End Sub

    ''' <summary>
    ''' This is the state every test expects once the link is closed, however it closed: the port
    ''' shut, a red indicator, the start prompt back in the status bar, only the start, detect and
    ''' exit commands enabled, and the mag_pickup, Lambda and GenFrequency boxes disabled.
    ''' </summary>
    Private Shared Sub AssertDisconnected(form As EC10Diagnostics)
        Ui.Invoke(Sub()
                      Assert.False(form.SerialPort1.IsOpen)
                      Assert.Equal(Color.Red, form.commIndicator.ForeColor)
                      Assert.Equal("Select the Active COM port the cable is connected to, then Under Communication Select Start Comm...", form.StatusBar.Text)
                      Assert.True(form.StartComm.Enabled AndAlso form.DetectCOMPort.Enabled AndAlso form.MenuExit.Enabled)
                      Assert.False(form.FinishComm.Enabled OrElse form.StartLog.Enabled OrElse form.FinishLog.Enabled)
                      Assert.False(form.mag_pickup.Enabled OrElse form.Lambda.Enabled OrElse form.GenFrequency.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Sub StartComm_RefusesWhenNoPortIsListedOrNoneIsSelected()
        ' No Link exists yet, so Load finds no port and its warning is answered first. Start Comm
        ' with an empty list then gives the detect message.
        Dim form As EC10Diagnostics = Ui.StartProgram()
        Ui.AnswerMessage(DialogResult.OK)
        Ui.Post(Sub() form.StartComm.PerformClick())
        Assert.Equal("You must detect the active COM Ports before you can Start Communicating", Ui.AnswerMessage(DialogResult.OK))
        Using link As New Link()
            ' Both clicks are posted in this order, so Detect COM Port has listed the Link's port
            ' before Start Comm runs with nothing selected.
            Ui.Post(Sub() form.DetectCOMPort.PerformClick())
            Ui.Post(Sub() form.StartComm.PerformClick())
            Assert.Equal("You must select the active COM Ports before you can Start Communicating", Ui.AnswerMessage(DialogResult.OK))
            Ui.Invoke(Sub()
                          Assert.False(form.SerialPort1.IsOpen)
                          Assert.Equal("NOT COMMUNICATING", form.commIndicator.Text)
                      End Sub)
            ' Nothing reached the controller end, so neither refusal opened the port or sent the
            ' purge byte.
            Assert.Empty(link.Received)
        End Using
    End Sub

    <Fact>
    Sub StartComm_OpensThePort_SendsPurgeThenVersionRequestThenThePollCycle()
        Using link As New Link()
            WhileCommunicating(Sub(form)
                ' Received keeps filling while polling runs, so only its first 32 bytes are
                ' compared: the purge byte AD, the version request 175, then the 30 requests of
                ' one poll cycle in the asserted order, which ends with index 1.
                Assert.True(Ui.WaitFor(Function() link.Received.Count >= 32))
                Assert.Equal(New Byte() {&HAD, 175, 2, 3, 4, 5, 6, 7, 20, 21, 22, 23, 27, 30, 31, 32, 33, 37, 38, 39, 40, 42, 43, 47, 48, 49, 50, 51, 165, 161, 169, 1}, link.Received.Take(32))
                Ui.Invoke(Sub()
                              Assert.True(form.SerialPort1.IsOpen)
                              Assert.Equal(Color.Green, form.commIndicator.ForeColor)
                              Assert.Equal("Click Finish Comm... to Close Comm Port", form.StatusBar.Text)
                              Assert.True(form.FinishComm.Enabled AndAlso form.StartLog.Enabled)
                              ' While communicating, the enabled commands are the reverse of
                              ' AssertDisconnected's, except Finish Log, which stays off until a
                              ' log starts.
                              Assert.False(form.StartComm.Enabled OrElse form.DetectCOMPort.Enabled OrElse form.MenuExit.Enabled OrElse form.FinishLog.Enabled)
                              Assert.True(form.mag_pickup.Enabled AndAlso form.Lambda.Enabled AndAlso form.GenFrequency.Enabled)
                          End Sub)
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub LiveReadings_ShowEveryReadingByItsRule()
        Using link As New Link()
            ' Values with the 16- or 32-bit top bit on stand for negative readings: 4294967295 is
            ' -1 taken as 32 bits, and 65535 is -1 taken as 16 bits. Each index's width can be
            ' read off the expected text below.
            For Each reading In New Dictionary(Of Integer, Long) From {
                    {1, 1800}, {2, 4294967295L}, {3, 120}, {4, 35}, {5, 1013}, {6, 2450}, {7, 65535}, {20, 15}, {21, 65526}, {22, 25},
                    {23, 138}, {27, 100}, {30, 12}, {31, 4294967291L}, {32, 0}, {33, 0}, {37, 98}, {38, 740}, {39, 735}, {40, 65436},
                    {42, 5}, {43, 4294967286L}, {47, 4294967291L}, {48, 0}, {49, 65526}, {50, 20}, {51, 65526}, {161, 65436}, {169, 60}}
                link.Readings(reading.Key) = reading.Value
            Next
            WhileCommunicating(Sub(form)
                ' mag_pickup shows index 1, the last request of the poll cycle asserted above, so
                ' the wait is for its text.
                Assert.True(Ui.WaitFor(Function() form.mag_pickup.Text <> ""))
                Ui.Invoke(Sub()
                              ' Worked cases: 1 = 1800 gives 1800 and 60.0 in GenFrequency; 5 =
                              ' 1013 gives 101.3; 21 = 65526 gives -10 and 14.0; 23 = 138 gives
                              ' 13.8; 37 = 98 with 33 = 0 gives 0.98; 47 = 4294967291 gives -0.5;
                              ' 161 = 65436 gives -1.00; 169 = 60 gives 60 Hz.
                              Assert.Equal({"1800", "60.0", "-1", "120", "35", "101.3", "2450", "-1", "15", "-10", "14.0", "25", "77.0", "13.8",
                                            "100", "6.9", "12", "-5", "0", "0.98", "740", "735", "-100", "5", "-10", "-0.5",
                                            "Running Open Loop PI Control", "-10", "20", "-1.0", "-1.00", "60 Hz"},
                                           {form.mag_pickup.Text, form.GenFrequency.Text, form.dterm.Text, form.pterm.Text, form.iterm.Text,
                                            form.pressure.Text, form.pw_microsec.Text, form.stepperPositionCnt.Text, form.DeratedProportional.Text,
                                            form.EngineTemperature.Text, form.EngineTemperatureF.Text, form.AirTemperature.Text, form.AirTemperatureF.Text,
                                            form.BatteryVoltage.Text, form.OilPressure.Text, form.OilPressureB.Text, form.WB_PTerm.Text, form.WB_ITerm.Text,
                                            form.WB_DTerm.Text, form.Lambda.Text, form.HeaterSetPoint.Text, form.CurrentTemp.Text, form.IpCurrent.Text,
                                            form.LambdaPTerm.Text, form.LambdaITerm.Text, form.LambdaPWTrim.Text, form.CloseLoop.Text, form.airTempComp.Text,
                                            form.engTempComp.Text, form.mainFuelComp.Text, form.ShortTermTrim.Text, form.FrequencyOption.Text})
                              ' Index 48 is 0 here, which shows the open loop text in red.
                              ' ClosedLoopLabel_AndFrequencyOption_FollowTheirCodes checks the
                              ' other case.
                              Assert.Equal(Color.Red, form.CloseLoop.ForeColor)
                          End Sub)
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub StartComm_WithAnotherControllerVersion_ShowsTheMessageAndClosesTheLink()
        Using link As New Link()
            ' Every Link answers 175 with 9 unless a test changes it. With 8, the indicator has
            ' already read COMMUNICATING when the version message appears, and the link closes
            ' only after the message is answered.
            link.Readings(175) = 8
            Dim form As EC10Diagnostics = Ui.StartProgram()
            StartComm(form)
            Assert.Equal("This version of Interface software is not compatable with the loaded version of ECU software", Ui.AnswerMessage(DialogResult.OK))
            Assert.True(Ui.WaitFor(Function() form.commIndicator.Text = "NOT COMMUNICATING"))
            AssertDisconnected(form)
        End Using
    End Sub

    <Fact>
    Sub ControllerThatStopsAnswering_ClosesTheLinkAfter100Ticks()
        Using link As New Link()
            Dim form As EC10Diagnostics = Ui.StartProgram()
            StartComm(form)
            ' FrequencyOption shows index 169, near the end of a cycle, so its text shows that the
            ' link was up before answering stops. After that, every request goes unanswered until
            ' the program closes the link itself.
            Assert.True(Ui.WaitFor(Function() form.FrequencyOption.Text <> ""))
            link.Answering = False
            Assert.True(Ui.WaitFor(Function() form.commIndicator.Text = "NOT COMMUNICATING"))
            AssertDisconnected(form)
        End Using
    End Sub

    <Fact>
    Sub FinishComm_ClosesThePort_AndPollingStops()
        Using link As New Link()
            Dim form As EC10Diagnostics = Ui.StartProgram()
            StartComm(form)
            FinishComm(form)
            AssertDisconnected(form)
            ' The byte count is compared again after 300 ms, which shows that closing the port
            ' also stopped the requests, not just the indicator.
            Dim sent As Integer = link.Received.Count
            Thread.Sleep(300)
            Assert.Equal(sent, link.Received.Count)
        End Using
    End Sub

    ''' <summary>Sets a reading and waits until the box that shows it has the expected text.</summary>
    Private Shared Sub AssertShown(link As Link, index As Integer, value As Long, box As Func(Of String), expected As String)
        ' Readings is a concurrent dictionary read by the Link's controller thread, so the new
        ' value is sent at that index's next request.
        link.Readings(index) = value
        ' The failure message reads the box once more on the UI thread, to report what it showed
        ' when the ten seconds ran out.
        Assert.True(Ui.WaitFor(Function() box() = expected), $"Reading {index}={value} showed {Ui.Invoke(box)}, not {expected}.")
    End Sub

    <Fact>
    Sub SignedReadings_TurnNegativeFromTheTopBitOn()
        Using link As New Link()
            WhileCommunicating(Sub(form)
                ' dterm shows index 2 as a signed 32-bit number: 2147483648 has the top bit on and
                ' shows as 2147483648 - 4294967296 = -2147483648.
                AssertShown(link, 2, 2147483647, Function() form.dterm.Text, "2147483647")
                AssertShown(link, 2, 2147483648L, Function() form.dterm.Text, "-2147483648")
                ' stepperPositionCnt and IpCurrent take 16 bits, so 32768 shows as 32768 - 65536 =
                ' -32768.
                AssertShown(link, 7, 32767, Function() form.stepperPositionCnt.Text, "32767")
                AssertShown(link, 7, 32768, Function() form.stepperPositionCnt.Text, "-32768")
                AssertShown(link, 40, 32768, Function() form.IpCurrent.Text, "-32768")
                ' Scaled readings: 47 and 51 are shown in tenths (5 gives 0.5, 15 gives 1.5), and
                ' 161 in hundredths (250 gives 2.50).
                AssertShown(link, 47, 5, Function() form.LambdaPWTrim.Text, "0.5")
                AssertShown(link, 51, 15, Function() form.mainFuelComp.Text, "1.5")
                AssertShown(link, 161, 250, Function() form.ShortTermTrim.Text, "2.50")
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub ChangedReadings_ReplaceTheShownValues()
        Using link As New Link()
            ' Index 1 is set before starting, so the first wait sees 1800 and each later
            ' AssertShown sees a change from a known value.
            link.Readings(1) = 1800
            WhileCommunicating(Sub(form)
                Assert.True(Ui.WaitFor(Function() form.mag_pickup.Text = "1800"))
                ' GenFrequency follows speed at a ratio of 30: 1800 gives 60.0 and 1500 gives
                ' 50.0.
                AssertShown(link, 1, 1500, Function() form.mag_pickup.Text & " " & form.GenFrequency.Text, "1500 50.0")
                ' Pressure keeps one decimal even when it is whole, so 1000 gives 100.0.
                AssertShown(link, 5, 1000, Function() form.pressure.Text, "100.0")
                AssertShown(link, 5, 1013, Function() form.pressure.Text, "101.3")
                ' 85 gives 85 * 9 / 5 + 32 = 185.0 in EngineTemperatureF. On index 22, 65526 is
                ' -10 as 16 bits, which gives 14.0.
                AssertShown(link, 21, 85, Function() form.EngineTemperature.Text & " " & form.EngineTemperatureF.Text, "85 185.0")
                AssertShown(link, 22, 65526, Function() form.AirTemperature.Text & " " & form.AirTemperatureF.Text, "-10 14.0")
                AssertShown(link, 23, 120, Function() form.BatteryVoltage.Text, "12.0")
                ' OilPressureB shows a scaled copy of index 27: 50 gives 3.5 here, and 100 gave
                ' 6.9 in LiveReadings.
                AssertShown(link, 27, 50, Function() form.OilPressure.Text & " " & form.OilPressureB.Text, "50 3.5")
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub Lambda_ShowsStatusCodes_AndThreeDecimalsWhenTheControllerAsks()
        Using link As New Link()
            ' Index 33 set to 1 switches Lambda to three decimals, so 985 gives 0.985, where
            ' LiveReadings showed 98 as 0.98 with index 33 at 0.
            link.Readings(33) = 1
            link.Readings(37) = 985
            WhileCommunicating(Sub(form)
                Assert.True(Ui.WaitFor(Function() form.Lambda.Text = "0.985"))
                ' The four highest 16-bit values, 65535 down to 65532, show as status words
                ' instead of numbers. A plain value afterwards shows a number again.
                AssertShown(link, 37, 65535, Function() form.Lambda.Text, "Invalid")
                AssertShown(link, 37, 65534, Function() form.Lambda.Text, "Cooling")
                AssertShown(link, 37, 65533, Function() form.Lambda.Text, "Warming")
                AssertShown(link, 37, 65532, Function() form.Lambda.Text, "Ramping")
                AssertShown(link, 37, 1000, Function() form.Lambda.Text, "1.000")
            End Sub)
        End Using
    End Sub

    <Fact>
    Sub ClosedLoopLabel_AndFrequencyOption_FollowTheirCodes()
        Using link As New Link()
            link.Readings(48) = 1
            link.Readings(169) = 50
            WhileCommunicating(Sub(form)
                ' Index 48 at 1 gives the closed loop text in green, the opposite of LiveReadings'
                ' open loop case in red.
                Assert.True(Ui.WaitFor(Function() form.CloseLoop.Text = "Running Closed Loop PI Control" AndAlso form.CloseLoop.ForeColor = Color.Green))
                Assert.True(Ui.WaitFor(Function() form.FrequencyOption.Text = "50 Hz"))
                ' A value such as 55, which is neither 50 nor 60, shows Unknown.
                AssertShown(link, 169, 55, Function() form.FrequencyOption.Text, "Unknown")
            End Sub)
        End Using
    End Sub

End Class

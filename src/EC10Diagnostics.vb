Imports System.IO
Imports System.Drawing.Printing
Imports System.Text
Imports System.ComponentModel
Imports System.Threading
Imports System.IO.Ports


Public Class EC10Diagnostics
    Const ECU_VERSION As Integer = 9 ' ECU Software Version

    Public VersionChecked As Byte
    Public CommCount As Long
    Public SerialIndex As Long
    Public TimeIndex As Long
    Public ClosePort As Boolean
    Public multiple_bytes As Integer
    Public StartLogTime As Long
    Public TotalNumberOfTeeth As Long

    Public NumberConfigParameters As Integer

    Public Lambda_3_decimal_places As Byte

    Delegate Sub SetByteCallBack(ByVal sData() As Byte)
    Private RecordData As Boolean
    Private sData() As Byte = New Byte() {0, 1, 2, 3, 4, 5}
    Dim PortEncoding As System.Text.Encoding = System.Text.Encoding.Default

    Public outgoing_command_waiting As Byte
    Public outgoing_command_type As Byte
    Public outgoing_command_num_bytes As Byte
    Public outgoing_command_bytes(10) As Byte

    Private Declare Function EscapeCommFunction _
        Lib "kernel32" (ByVal nCid As Long, _
    ByVal nFunc As Long) As Long

    Private Declare Function timeGetTime Lib "winmm.dll" () As UInteger

    Private Sub EC10Diagnostics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        StatusBar.Text = "Select the Active COM port the cable is connected to, then Under Communication Select Start Comm..."
        commIndicator.ForeColor = Color.Red
        commIndicator.Text = "NOT COMMUNICATING"
        dataLogIndicator.ForeColor = Color.Red
        dataLogIndicator.Text = "NOT DATA LOGGING"

        For Each sp As String In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(sp)
        Next

        ' Ports are listed once at load. Detect COM Port repeats the scan after the cable is
        ' plugged in.
        If ListBox1.Items.Count = 0 Then ' Test for com ports, if it failed give warning msg
            MsgBox("Please Plug in the Melmeren Communications Cable into any available USB Port in you Computer", MsgBoxStyle.OkOnly)
        End If

    End Sub

    ''' <summary>
    ''' Millisecond count from timeGetTime. Log times are differences of two readings, so only the
    ''' difference matters.
    ''' </summary>
    Public Function CurrentTime() As Long
        CurrentTime = timeGetTime()

    End Function


    Private Sub SecondTimer_Timer()
        ' ** Increment the index


        TimeIndex = TimeIndex + 1


    End Sub
    Private Sub StartComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartComm.Click
        ' **  opens selected com port and starts activity
        ' ** sends the purge code to the interface to clear out the UART FIFO buffer of all characters 
        ' **   all subsequent characters are serial data which need to be parsed


        If ListBox1.Items.Count = 0 Then ' Test for com ports, if it failed give warning msg
            MsgBox("You must detect the active COM Ports before you can Start Communicating", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        ' An unselected ListBox gives Nothing, and VB compares Nothing = "" as True, so no
        ' selection is caught here too.
        If ListBox1.SelectedItem = "" Then ' If no COM port has been selected then don't try to start Communicating
            MsgBox("You must select the active COM Ports before you can Start Communicating", MsgBoxStyle.OkOnly)
            Exit Sub
        End If


        ' The encoding must be set before the purge character is written so it is converted with
        ' this encoding.
        SerialPort1.Encoding = PortEncoding
        SerialPort1.PortName = ListBox1.SelectedItem
        SerialPort1.Open()                                    ' Open the COM Port

        ' Purge must come before DiscardInBuffer so that bytes received before the interface
        ' restarted are thrown away rather than parsed as frames.
        SerialPort1.Write(Chr(&HAD))                                ' Write the purge code to clear out the serial buffer of all commands so the interface can start fresh

        SerialPort1.DiscardInBuffer()                             'Clear out the serial IRQ buffer


        ' Both flags are reset before polling starts so that a previous session's version check
        ' and lambda scale are not carried over.
        VersionChecked = 0                                      ' clear the CheckVersion flag
        Lambda_3_decimal_places = 0


        StartComm.Enabled = False
        FinishComm.Enabled = True
        DetectCOMPort.Enabled = False
        MenuExit.Enabled = False
        StartLog.Enabled = True
        FinishLog.Enabled = False

        StatusBar.Text = "Click Finish Comm... to Close Comm Port"
        commIndicator.ForeColor = Color.Green
        commIndicator.Text = "COMMUNICATING"

        ClosePort = False
        CommCount = 0
        SerialIndex = 0
        TimeIndex = 0
        outgoing_command_waiting = 0
        multiple_bytes = 0

        RecordData = False
        FileClose(1)
        FileClose(2)
        FileClose(3)


        mag_pickup.Enabled = True
        pw_microsec.Enabled = True
        pressure.Enabled = True
        AirTemperature.Enabled = True
        AirTemperatureF.Enabled = True
        EngineTemperature.Enabled = True
        EngineTemperatureF.Enabled = True
        BatteryVoltage.Enabled = True
        OilPressure.Enabled = True
        OilPressureB.Enabled = True
        stepperPositionCnt.Enabled = True

        DeratedProportional.Enabled = True
        pterm.Enabled = True
        iterm.Enabled = True
        dterm.Enabled = True
        airTempComp.Enabled = True
        engTempComp.Enabled = True
        mainFuelComp.Enabled = True
        ShortTermTrim.Enabled = True
        FrequencyOption.Enabled = True

        HeaterSetPoint.Enabled = True
        CurrentTemp.Enabled = True
        Lambda.Enabled = True
        WB_PTerm.Enabled = True
        WB_ITerm.Enabled = True
        WB_DTerm.Enabled = True
        IpCurrent.Enabled = True
        LambdaPTerm.Enabled = True
        LambdaITerm.Enabled = True
        LambdaPWTrim.Enabled = True
        CloseLoop.Enabled = True
        GenFrequency.Enabled = True
        ' TimedCode does not return until ClosePort is set, so this click handler stays on the
        ' call stack for the whole session.
        TimedCode()                ' Start timed code loop


    End Sub

    ''' <summary>
    ''' Polling loop on the UI thread, one pass about every 10 ms. The port is opened and closed
    ''' only from here and from StartComm, so closing is requested through ClosePort rather than
    ''' done directly.
    ''' </summary>
    Public Sub TimedCode()
        Dim start As Long

        Dim StopTime As Long

        Do

            start = timeGetTime()
            StopTime = start + 10                             ' 10 ms are needed per main loop iteration

            ' Do processing for this iteration if not taking too long

            If (ClosePort = False) Then CommTick()       ' ** See if any data to send or recieve
            ' Closing the port here, between CommTick calls, avoids closing it while a pass is
            ' still using it. After this, an active data log is finished, and the menus and display
            ' controls go back to the disconnected state.
            If (ClosePort = True) Then
                If (SerialPort1.IsOpen = True) Then
                    SerialPort1.Close()
                End If
                FinishLog_Click(FinishLog, EventArgs.Empty)
                StartComm.Enabled = True
                FinishComm.Enabled = False
                DetectCOMPort.Enabled = True
                MenuExit.Enabled = True
                StartLog.Enabled = False
                FinishLog.Enabled = False
                StatusBar.Text = "Select the Active COM port the cable is connected to, then Under Communication Select Start Comm..."

                commIndicator.ForeColor = Color.Red
                commIndicator.Text = "NOT COMMUNICATING"

                mag_pickup.Enabled = False
                pw_microsec.Enabled = False
                pressure.Enabled = False
                AirTemperature.Enabled = False
                AirTemperatureF.Enabled = False
                EngineTemperature.Enabled = False
                EngineTemperatureF.Enabled = False
                BatteryVoltage.Enabled = False
                OilPressure.Enabled = False
                OilPressureB.Enabled = False
                stepperPositionCnt.Enabled = False
                DeratedProportional.Enabled = False
                pterm.Enabled = False
                iterm.Enabled = False
                dterm.Enabled = False
                airTempComp.Enabled = False
                engTempComp.Enabled = False
                mainFuelComp.Enabled = False
                ShortTermTrim.Enabled = False
                FrequencyOption.Enabled = False

                HeaterSetPoint.Enabled = False
                CurrentTemp.Enabled = False
                Lambda.Enabled = False
                WB_PTerm.Enabled = False
                WB_ITerm.Enabled = False
                WB_DTerm.Enabled = False
                IpCurrent.Enabled = False
                LambdaPTerm.Enabled = False
                LambdaITerm.Enabled = False
                LambdaPWTrim.Enabled = False
                CloseLoop.Enabled = False
                GenFrequency.Enabled = False

                Exit Sub
            End If

            ' DoEvents keeps the form responsive and lets the frames handed on by sDataReceived be
            ' parsed. Without it, no reading would be shown.
            Application.DoEvents()

            ' Do nothing until clock time of one loop time has elapsed

            While timeGetTime() < StopTime And timeGetTime() >= start
                Application.DoEvents()
            End While
        Loop


    End Sub

    ''' <summary>
    ''' Runs on a worker thread. A frame is taken only when exactly 6 bytes are waiting, matching
    ''' ReceivedBytesThreshold = 6 in the designer. Any other count drops the whole input buffer so
    ''' the next frame starts on byte 0.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        ' ** Triggered by Handshake line or actively using RTS/CTS nand examining the CTS line * also could poll the com ports input count property )

        ' * In most cases you will want to receive all the bytes Currently In the buffer, you can accomplish this by:
        ' * Reading the SerialPort1.BytesToRead count. * If you will be Using a character oriented protocol, you can increase efficiency
        ' * By 1 n1. Setting the SerialPort1.ReceiveThreshold To the number of bytes representing a complete message. In combination with reading the
        ' * SerialPort1.BytesToRead count , you can be certain you will receive every byte regardless of how many are Currently in the buffer.

        If SerialPort1.BytesToRead = SerialPort1.ReceivedBytesThreshold Then
            SerialPort1.Read(sData, 0, 6)
            sDataReceived(sData)
        Else
            SerialPort1.DiscardInBuffer()                  'clear out the serial input buffer if the number of characters in the input buffer doesn't match
        End If


    End Sub

    Private Sub sDataReceived(ByVal sData() As Byte)
        ' ** SerialPort1 supported version for com ports greater than 256
        ' ** Get incoming RS232 characters and display to window
        ' **Update Timer box
        ' ** If Data logging then store it to a file
        ' ** If necessary also loookup any text to be displayed if not to numeric

        Dim Data1 As Double
        Dim Data2 As Long
        Dim Data3 As Long
        Dim Index As Byte


        ' Any error in parsing, display or logging jumps to the end, so that frame is silently
        ' dropped.
        On Error GoTo oops

        ' BeginInvoke does not wait for the UI thread, which may be closing the port, so the serial
        ' thread hands on a copy of the frame that the next Read can't overwrite mid-parse.
        ' The UI thread parses it during the Application.DoEvents calls in TimedCode.
        If Me.InvokeRequired Then
            Dim d As New SetByteCallBack(AddressOf sDataReceived)

            Me.BeginInvoke(d, New Object() {sData.Clone()})
            Exit Sub

        End If


        CommCount = 0
        Index = sData(0)

        ' Indexes 1-63 and 160-191 carry a 32-bit unsigned value in bytes 1-4, low byte first.
        ' Example: bytes 01 10 27 00 00 give Data1 = 0x2710 = 10000. Data1 is a Double, so the
        ' full range up to 4294967295 stays exact. For other indexes Data1 stays 0.
        If ((Index >= 1 And Index < 64) Or (Index >= 160 And Index < 192)) Then
            Data1 = sData(4)
            Data1 = Data1 * 256
            Data1 = Data1 + sData(3)
            Data1 = Data1 * 256
            Data1 = Data1 + sData(2)
            Data1 = Data1 * 256
            Data1 = Data1 + sData(1)

        End If

        ' Index 77 is outside the ranges above. Its payload is bytes 2-3 as a signed 16-bit value
        ' in Data2 and bytes 4-5 as an unsigned 16-bit value in Data3, low byte first. Example:
        ' bytes 2-3 = FE FF give 65534 - 65536 = -2.
        If (Index = 77) Then  'Version_Number
            Data2 = sData(3)
            Data2 = Data2 * 256
            Data2 = Data2 + sData(2)
            If (Data2 >= 32768) Then
                Data2 = Data2 - 65536
            End If
            Data3 = sData(5)
            Data3 = Data3 * 256
            Data3 = Data3 + sData(4)
        End If

        ' Display and log values received
        Select Case Index
            Case 1          'mag_pickup
                ' The text is rewritten only when the value changed, to avoid needless redraws.
                ' The IsNumeric test makes sure the first reading lands even when the box is still
                ' empty. Otherwise Val("") = 0 would hide a first reading of 0.
                If (IsNumeric(mag_pickup.Text)) Then
                    If (Val(mag_pickup.Text) <> Data1) Then
                        mag_pickup.Text = Format(Data1, "0")
                        ' The generator frequency is the engine speed divided by 30. Example: 1800
                        ' rpm gives 60.0 Hz.
                        GenFrequency.Text = Format(Data1 / 30, "0.0")
                    End If
                Else
                    mag_pickup.Text = Format(Data1, "0")
                    GenFrequency.Text = Format(Data1 / 30, "0.0")
                End If

            Case 2          'dterm
                ' Two's-complement reinterpretation of the 32-bit value: 4294967295 shows as -1
                ' and 2147483648 as -2147483648. The same rule is used for every 32-bit signed
                ' field below.
                If (Data1 >= 2147483648) Then
                    dterm.Text = Data1 - 4294967296
                Else
                    dterm.Text = Data1
                End If
            Case 3          'pterm
                If (Data1 >= 2147483648) Then
                    pterm.Text = Data1 - 4294967296
                Else
                    pterm.Text = Data1
                End If
            Case 4          'iterm
                If (Data1 >= 2147483648) Then
                    iterm.Text = Data1 - 4294967296
                Else
                    iterm.Text = Data1
                End If
            Case 5          'pressure
                If (IsNumeric(pressure.Text)) Then
                    ' The pressure arrives in tenths. Example: 1013 shows as 101.3. The change
                    ' test compares at the same /10 scale used for display.
                    If (Val(pressure.Text) <> Data1 / 10) Then
                        pressure.Text = Format(Data1 / 10, "0.0")
                    End If
                Else
                    pressure.Text = Format(Data1 / 10, "0.0")
                End If
            Case 6          'pw_microsec
                pw_microsec.Text = Data1
            Case 7          'stepperPositionCnt
                ' 16-bit signed fields assume bytes 3-4 are zero. 65535 shows as -1 and 32768 as
                ' -32768.
                If (Data1 >= 32768) Then
                    stepperPositionCnt.Text = Data1 - 65536
                Else
                    stepperPositionCnt.Text = Data1
                End If
            Case 20          'DeratedProportional
                DeratedProportional.Text = Data1
            Case 21          'EngineTemperature
                ' Data1 is made signed before both the change test and the Fahrenheit conversion,
                ' so both see the same value.
                If (Data1 >= 32768) Then
                    Data1 = Data1 - 65536   'print as signed
                End If
                If (IsNumeric(EngineTemperature.Text)) Then
                    If (Val(EngineTemperature.Text) <> Data1) Then
                        EngineTemperature.Text = Data1
                        ' Celsius to Fahrenheit is C * 1.8 + 32. Example: 85 gives 185.0, and
                        ' 65526 (signed -10) gives 14.0.
                        EngineTemperatureF.Text = Format(Data1 * (180 / 100) + 32, "0.0")
                    End If
                Else
                    EngineTemperature.Text = Data1
                    EngineTemperatureF.Text = Format(Data1 * (180 / 100) + 32, "0.0")
                End If
            Case 22          'AirTemperature
                If (Data1 >= 32768) Then
                    Data1 = Data1 - 65536   'print as signed
                End If
                If (IsNumeric(AirTemperature.Text)) Then
                    If (Val(AirTemperature.Text) <> Data1) Then
                        AirTemperature.Text = Data1
                        AirTemperatureF.Text = Format(Data1 * (180 / 100) + 32, "0.0")
                    End If
                Else
                    AirTemperature.Text = Data1
                    AirTemperatureF.Text = Format(Data1 * (180 / 100) + 32, "0.0")
                End If
            Case 23          'Battery Voltage
                If (IsNumeric(BatteryVoltage.Text)) Then
                    ' The voltage arrives in tenths. Example: 138 shows as 13.8.
                    If (Val(BatteryVoltage.Text) <> Data1 / 10) Then
                        BatteryVoltage.Text = Format(Data1 / 10, "0.0")
                    End If
                Else
                    BatteryVoltage.Text = Format(Data1 / 10, "0.0")
                End If
            Case 27          'Oil Pressure
                If (IsNumeric(OilPressure.Text)) Then
                    If (Val(OilPressure.Text) <> Data1) Then
                        OilPressure.Text = Data1
                        ' The raw value is shown in psi and converted to bar at 0.069 bar per psi.
                        ' Example: 100 psi gives 6.9. The log records only the psi box.
                        OilPressureB.Text = Format(Data1 * 0.069, "0.0")
                    End If
                Else
                    OilPressure.Text = Data1
                    OilPressureB.Text = Format(Data1 * 0.069, "0.0")
                End If
            Case 30          'WB_PTerm
                If (Data1 >= 2147483648) Then
                    WB_PTerm.Text = Data1 - 4294967296
                Else
                    WB_PTerm.Text = Data1
                End If
            Case 31          'WB_ITerm
                If (Data1 >= 2147483648) Then
                    WB_ITerm.Text = Data1 - 4294967296
                Else
                    WB_ITerm.Text = Data1
                End If
            Case 32          'WB_DTerm
                If (Data1 >= 2147483648) Then
                    WB_DTerm.Text = Data1 - 4294967296
                Else
                    WB_DTerm.Text = Data1
                End If
            ' This flag selects the Lambda scale. Start Comm resets it to 0, and while it is 0
            ' neither scaling branch under case 37 matches. Lambda text therefore stays unchanged
            ' until index 33 arrives, apart from the four status codes.
            Case 33          '3 decimal places in lambda
                If (Data1 > 0) Then
                    Lambda_3_decimal_places = 3
                Else
                    Lambda_3_decimal_places = 2
                End If
            Case 37          'Lambda
                If (IsNumeric(Lambda.Text)) Then
                    ' The change test uses the x100 scale whichever decimal mode is active.
                    If (Val(Lambda.Text) * 100 <> Data1) Then
                        ' 65532-65535 are status codes and must be tested before scaling.
                        ' Otherwise they would show as lambda values such as 655.35.
                        If (Data1 = 65535) Then
                            Lambda.Text = "Invalid"
                        ElseIf (Data1 = 65534) Then
                            Lambda.Text = "Cooling"
                        ElseIf (Data1 = 65533) Then
                            Lambda.Text = "Warming"
                        ElseIf (Data1 = 65532) Then
                            Lambda.Text = "Ramping"
                        ElseIf (Lambda_3_decimal_places = 2) Then
                            ' Two-place mode divides by 100 (100 shows as 1.00). Three-place mode
                            ' divides by 1000 (1000 shows as 1.000).
                            Lambda.Text = Format(Data1 / 100, "0.00")
                        ElseIf (Lambda_3_decimal_places = 3) Then
                            Lambda.Text = Format(Data1 / 1000, "0.000")
                        End If
                    End If
                Else
                    If (Data1 = 65535) Then
                        Lambda.Text = "Invalid"
                    ElseIf (Data1 = 65534) Then
                        Lambda.Text = "Cooling"
                    ElseIf (Data1 = 65533) Then
                        Lambda.Text = "Warming"
                    ElseIf (Data1 = 65532) Then
                        Lambda.Text = "Ramping"
                    ElseIf (Lambda_3_decimal_places = 2) Then
                        Lambda.Text = Format(Data1 / 100, "0.00")
                    ElseIf (Lambda_3_decimal_places = 3) Then
                        Lambda.Text = Format(Data1 / 1000, "0.000")
                    End If
                End If
            Case 38          'HeaterSetPoint
                HeaterSetPoint.Text = Data1
            Case 39          'CurrentTemp
                CurrentTemp.Text = Data1
            Case 40          'IpCurrrent
                If (Data1 >= 32768) Then
                    IpCurrent.Text = Data1 - 65536
                Else
                    IpCurrent.Text = Data1
                End If
            Case 42         'LambdaPTerm
                If (Data1 >= 2147483648) Then
                    LambdaPTerm.Text = Data1 - 4294967296
                Else
                    LambdaPTerm.Text = Data1
                End If
            Case 43         'LambdaITerm
                If (Data1 >= 2147483648) Then
                    LambdaITerm.Text = Data1 - 4294967296
                Else
                    LambdaITerm.Text = Data1
                End If
            Case 47         'LambdaPWTrim
                ' The trim is signed 32-bit in tenths. Example: 4294967291 is -5 and shows as
                ' -0.5.
                If (Data1 >= 2147483648) Then
                    LambdaPWTrim.Text = Format((Data1 - 4294967296) / 10, "0.0")
                Else
                    LambdaPWTrim.Text = Format(Data1 / 10, "0.0")
                End If
            Case 48         'CloseLoop
                ' Zero means open loop. Any nonzero value is treated as closed loop.
                If (Data1 = 0) Then
                    CloseLoop.ForeColor = Color.Red
                    CloseLoop.Text = "Running Open Loop PI Control"
                Else
                    CloseLoop.ForeColor = Color.Green
                    CloseLoop.Text = "Running Closed Loop PI Control"
                End If
            Case 49         'airTempComp
                If (Data1 >= 32768) Then
                    airTempComp.Text = Data1 - 65536
                Else
                    airTempComp.Text = Data1
                End If
            Case 50         'engTempComp
                If (Data1 >= 32768) Then
                    engTempComp.Text = Data1 - 65536
                Else
                    engTempComp.Text = Data1
                End If
            Case 51         'mainFuelComp
                ' The fuel comp is signed 16-bit in tenths. Example: 65526 is -10 and shows as
                ' -1.0.
                If (Data1 >= 32768) Then
                    mainFuelComp.Text = Format((Data1 - 65536) / 10, "0.0")
                Else
                    mainFuelComp.Text = Format(Data1 / 10, "0.0")
                End If
            Case 161        'ShortTermTrim
                ' The trim is signed 16-bit in hundredths. Example: 65436 is -100 and shows as
                ' -1.00.
                If (Data1 >= 32768) Then
                    ShortTermTrim.Text = Format((Data1 - 65536) / 100, "0.00")
                Else
                    ShortTermTrim.Text = Format(Data1 / 100, "0.00")
                End If
            ' The value is stored only and is not displayed.
            Case 165          '  Get total number of teeth on flywheel ring gear
                TotalNumberOfTeeth = Data1
            Case 169        'FrequencyOption
                If (Data1 = 60) Then
                    FrequencyOption.Text = "60 Hz"
                ElseIf (Data1 = 50) Then
                    FrequencyOption.Text = "50 Hz"
                Else
                    FrequencyOption.Text = "Unknown"
                End If
            ' A mismatch with ECU_VERSION only raises ClosePort here. The port is closed and the
            ' controls are disabled on the next TimedCode pass, so this handler never closes the
            ' port itself.
            Case 175 ' CHECK VERSION Update in every version of interface.vb & engine control software
                If (Data1 <> ECU_VERSION) Then
                    MsgBox("This version of Interface software is not compatable with the loaded version of ECU software", MsgBoxStyle.OkOnly)
                    ClosePort = True
                    VersionChecked = 0
                Else
                    VersionChecked = 1
                End If
            Case 180        'get number of config parms from controller
                NumberConfigParameters = Data1                            'need to use a temp values since Data1 is is protected and gets clobbered everytime loop runs
            Case 77 'New command for reading total number of teeth
                Write(2, Data2)


        End Select

        ' The row takes whatever every box shows at that moment, not just the field in this frame.
        ' The columns must stay in the same order as the header row written in StartLog_Click.
        If (RecordData = True And SerialIndex = 1) Then
            'Write parameters to log file

            WriteLine(3, CurrentTime() - StartLogTime, mag_pickup.Text, pressure.Text, OilPressure.Text, AirTemperatureF.Text,
                      EngineTemperatureF.Text, BatteryVoltage.Text, HeaterSetPoint.Text, CurrentTemp.Text, Lambda.Text,
                      IpCurrent.Text, LambdaPWTrim.Text, WB_PTerm.Text, WB_ITerm.Text, WB_DTerm.Text, LambdaPTerm.Text,
                      LambdaITerm.Text, ShortTermTrim.Text, stepperPositionCnt.Text, pw_microsec.Text, mainFuelComp.Text,
                      airTempComp.Text, engTempComp.Text, pterm.Text, iterm.Text, dterm.Text, DeratedProportional.Text,
                      FrequencyOption.Text, GenFrequency.Text)

        End If

oops:


    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click

        If (SerialPort1.IsOpen = True) Then
            SerialPort1.Close()         ' ** Close the connection
        End If

        FileClose(2)
        FileClose(3)

        ' Me.Close raises the Closing handler, which asks the user to confirm and ends the program
        ' on Yes.
        Me.Close()                      ' ** End the program

    End Sub
    Private Sub EC10Diagnostics_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Verify exit
        ' Check if comm port is open before closing it
        ' Also check if data file is open before closing it

        If MessageBox.Show("Are you sure that you want to close the program?", "Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' End stops the process immediately, so nothing after this point in the form's
            ' shutdown runs.
            e.Cancel = False

            If (SerialPort1.IsOpen = True) Then
                SerialPort1.Close()
            End If

            FileClose(2)
            FileClose(3)
            End

        Else
            ' Cancel the Closing event from closing the form.
            e.Cancel = True
        End If
    End Sub


    Private Sub StartLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartLog.Click
        ' Opens a data log file chosen by the user
        ' Writes records in a comma delimited format
        ' The log file can be viewed and analyzed in EXCEL

        SaveCommonDialog.Title = "EC10 Data Log"
        SaveCommonDialog.Filter = "All Files (*.*)|*.*|Comma Delimited Files (*.csv)|*.csv"
        SaveCommonDialog.FilterIndex = 2
        SaveCommonDialog.OverwritePrompt = True
        SaveCommonDialog.CheckPathExists = True
        SaveCommonDialog.FileName = "EC10 Data Log.csv"

        On Error GoTo oops

        If SaveCommonDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        If (SaveCommonDialog.FileName = "") Then Exit Sub

        ' Output mode truncates an existing file. The overwrite prompt above is the only guard
        ' against that.
        FileOpen(3, SaveCommonDialog.FileName, OpenMode.Output)
        ' RecordData is set as soon as the file is open, so frames may append rows while the
        ' header is still being written.
        RecordData = True

        WriteLine(3, "Melmeren Corporation - EC10 Diagnostics Data Log.")
        WriteLine(3, " ")
        WriteLine(3, "PC Interface Version = " & Me.Text)
        WriteLine(3, " ")

        'Writes header row for a comma delimited file. This can be viewed in Microsoft EXCEL/ Office 2007

        WriteLine(3, "Time (ms)", "Speed (rpm)", "Pressure (kPa)", "Oil Pressure (psi)", "Air Temperature (F)",
                  "Engine Temperature (F)", "Battery Voltage (V)", "WB Heater Setpoint", "WB Current Temp", "Lambda", " Ip Current",
                  "Lambda PW Trim", "WB P Term", "WB I Term", "WB D Term", "Lambda P Term", "Lambda I Term", "NB STT",
                  "Stepper Pos (steps)", "Pulse Width (us)", "Main Fuel Comp. (%)", "Air Temp Comp. (%)", "Engine Temp Comp. (%)",
                  "Speed PTerm", "Speed ITerm", "SpeedDTerm", "Derated PTerm", "Freq. Option", "Gen. Frequency (Hz)")

        StartLog.Enabled = False ' ** starting logging so turn off the start logging option
        FinishLog.Enabled = True  ' ** make sure the stop logging option is turned on

        dataLogIndicator.ForeColor = Color.Green
        dataLogIndicator.Text = "DATA LOGGING"

        ' The log's time column counts from here, so it starts after the header rows.
        StartLogTime = timeGetTime()

        Exit Sub

oops:
        If (Err.Number <> 32755) Then MsgBox("File Error")


    End Sub

    Private Sub FinishLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishLog.Click
        ' Closes file being used to log data

        RecordData = False                          ' ** Turn off data recording
        ' RecordData is cleared before the file is closed so that no frame writes to the closed
        ' file number.
        FileClose(3)   '**  close file

        StartLog.Enabled = True                     ' ** change the menu options so a restart can occur
        FinishLog.Enabled = False

        dataLogIndicator.ForeColor = Color.Red
        dataLogIndicator.Text = "NOT DATA LOGGING"

    End Sub

    ''' <summary>
    ''' This only requests the close. TimedCode performs it on its next pass.
    ''' </summary>
    Private Sub FinishComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishComm.Click
        ' ** Closes serial port

        ClosePort = True
    End Sub

    Private Sub AboutEC10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutEC10.Click
        ' Display the About form with program and version info

        About.Show()
    End Sub

    Private Sub HelpUsingTheInterfaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpUsingTheInterfaceToolStripMenuItem.Click
        ' Displays Using Monitor help form
        ' Form is used to display help text

        UsingMonitor.ShowDialog()

    End Sub
    Private Sub DetectCOMPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectCOMPort.Click
        ' ** Detects the available COM Ports on the PC 

        ListBox1.Items.Clear()   ' Reset text box and clear out any data from previous tests

        For Each sp As String In My.Computer.Ports.SerialPortNames
            ListBox1.Items.Add(sp)
        Next

        If ListBox1.Items.Count = 0 Then ' Test for com ports, if it failed give warning msg
            MsgBox("Please Plug in the Melmeren Communications Cable into any available USB Port in you Computer", MsgBoxStyle.OkOnly)
        End If
    End Sub

End Class

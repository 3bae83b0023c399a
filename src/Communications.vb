''' <summary>
''' Drives serial traffic for the EC10Diagnostics form, and each call to CommTick writes at most one
''' character to SerialPort1. All of its state lives in fields on that form, so the form and this
''' module share one cursor. A queued outgoing command takes priority and goes out over successive
''' calls. Otherwise SerialIndex steps through a fixed cycle of request codes, one per call,
''' wrapping after index 30. Indices 40 and 41 form a separate save sequence that ends by closing
''' file number 2 and reporting completion.
''' </summary>
Module Communications

    Public Sub CommTick()

        ' Any runtime error, such as a write on a closed port, jumps to the empty handler at the
        ' end. The call then ends quietly, keeping whatever state it had already changed.
        On Error GoTo ErrHandler

        ' CommCount rises on every call and nothing here lowers it, so once it passes 100 the
        ' ClosePort flag is set again on every later call.
        EC10Diagnostics.CommCount += 1

        If EC10Diagnostics.CommCount > 100 Then EC10Diagnostics.ClosePort = True

        ' A queued command sends one character per call, with multiple_bytes counting the calls:
        ' call 1 writes the command type and call k writes outgoing_command_bytes(k-1), covering
        ' indices 1 to 10. With outgoing_command_num_bytes = 2, calls 1 to 3 send the type,
        ' bytes(1) and bytes(2). On call 4 the test 2 >= 3 fails, both fields clear and the Select
        ' writes nothing.
        If EC10Diagnostics.outgoing_command_waiting = 1 Then
            EC10Diagnostics.multiple_bytes += 1
            If EC10Diagnostics.outgoing_command_num_bytes >= (EC10Diagnostics.multiple_bytes - 1) Then
                ' Each sending call steps SerialIndex back by one, which moves where the polling
                ' cycle resumes once the command is finished.
                EC10Diagnostics.SerialIndex = (EC10Diagnostics.SerialIndex - 1)
            Else
                EC10Diagnostics.multiple_bytes = 0
                EC10Diagnostics.outgoing_command_waiting = 0
            End If
            Select Case (EC10Diagnostics.multiple_bytes)
                Case 1
                    EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_type))
                Case 2
                    ' Each guard repeats the length check, so a data byte is written only when its
                    ' index lies within outgoing_command_num_bytes.
                    If (EC10Diagnostics.outgoing_command_num_bytes > 0) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(1)))
                Case 3
                    If (EC10Diagnostics.outgoing_command_num_bytes > 1) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(2)))
                Case 4
                    If (EC10Diagnostics.outgoing_command_num_bytes > 2) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(3)))
                Case 5
                    If (EC10Diagnostics.outgoing_command_num_bytes > 3) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(4)))
                Case 6
                    If (EC10Diagnostics.outgoing_command_num_bytes > 4) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(5)))
                Case 7
                    If (EC10Diagnostics.outgoing_command_num_bytes > 5) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(6)))
                Case 8
                    If (EC10Diagnostics.outgoing_command_num_bytes > 6) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(7)))
                Case 9
                    If (EC10Diagnostics.outgoing_command_num_bytes > 7) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(8)))
                Case 10
                    If (EC10Diagnostics.outgoing_command_num_bytes > 8) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(9)))
                Case 11
                    If (EC10Diagnostics.outgoing_command_num_bytes > 9) Then EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.outgoing_command_bytes(10)))
            End Select
            Exit Sub
        End If

        ' Polling advances the cursor and sends the request code for the new index. Each index
        ' clears multiple_bytes, so a later save sequence counts from zero.
        EC10Diagnostics.SerialIndex += 1

        ' Index 1 sends 1 once VersionChecked is 1, and 175 before that. For codes above 127 the
        ' byte that actually reaches the wire depends on the port's Encoding.
        If EC10Diagnostics.SerialIndex = 1 Then
            If EC10Diagnostics.VersionChecked = 1 Then
                EC10Diagnostics.SerialPort1.Write(Chr(1))
            Else
                EC10Diagnostics.SerialPort1.Write(Chr(175))
            End If
            EC10Diagnostics.multiple_bytes = 0
        End If

        If EC10Diagnostics.SerialIndex = 2 Then
            EC10Diagnostics.SerialPort1.Write(Chr(2))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If EC10Diagnostics.SerialIndex = 3 Then
            EC10Diagnostics.SerialPort1.Write(Chr(3))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 4) Then
            EC10Diagnostics.SerialPort1.Write(Chr(4))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 5) Then
            EC10Diagnostics.SerialPort1.Write(Chr(5))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 6) Then
            EC10Diagnostics.SerialPort1.Write(Chr(6))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 7) Then
            EC10Diagnostics.SerialPort1.Write(Chr(7))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 8) Then
            EC10Diagnostics.SerialPort1.Write(Chr(20))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 9) Then
            EC10Diagnostics.SerialPort1.Write(Chr(21))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 10) Then
            EC10Diagnostics.SerialPort1.Write(Chr(22))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 11) Then
            EC10Diagnostics.SerialPort1.Write(Chr(23))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 12) Then
            EC10Diagnostics.SerialPort1.Write(Chr(27))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 13) Then
            EC10Diagnostics.SerialPort1.Write(Chr(30))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 14) Then
            EC10Diagnostics.SerialPort1.Write(Chr(31))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 15) Then
            EC10Diagnostics.SerialPort1.Write(Chr(32))
            EC10Diagnostics.multiple_bytes = 0
        End If


        ' When Lambda_3_decimal_places is nonzero, index 16 is skipped within the same call. Index
        ' 17 then sends 37 instead of 33, and the call still writes only one character.
        If (EC10Diagnostics.SerialIndex = 16) Then
            If EC10Diagnostics.Lambda_3_decimal_places = 0 Then
                EC10Diagnostics.SerialPort1.Write(Chr(33))
                EC10Diagnostics.multiple_bytes = 0
            Else
                EC10Diagnostics.SerialIndex += 1
            End If
        End If


        If (EC10Diagnostics.SerialIndex = 17) Then
            EC10Diagnostics.SerialPort1.Write(Chr(37))
            EC10Diagnostics.multiple_bytes = 0

        End If


        If (EC10Diagnostics.SerialIndex = 18) Then
            EC10Diagnostics.SerialPort1.Write(Chr(38))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 19) Then
            EC10Diagnostics.SerialPort1.Write(Chr(39))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 20) Then
            EC10Diagnostics.SerialPort1.Write(Chr(40))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 21) Then
            EC10Diagnostics.SerialPort1.Write(Chr(42))
            EC10Diagnostics.multiple_bytes = 0
        End If


        If (EC10Diagnostics.SerialIndex = 22) Then
            EC10Diagnostics.SerialPort1.Write(Chr(43))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 23) Then
            EC10Diagnostics.SerialPort1.Write(Chr(47))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 24) Then
            EC10Diagnostics.SerialPort1.Write(Chr(48))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 25) Then
            EC10Diagnostics.SerialPort1.Write(Chr(49))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 26) Then
            EC10Diagnostics.SerialPort1.Write(Chr(50))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 27) Then
            EC10Diagnostics.SerialPort1.Write(Chr(51))
            EC10Diagnostics.multiple_bytes = 0
        End If

        If (EC10Diagnostics.SerialIndex = 28) Then
            EC10Diagnostics.SerialPort1.Write(Chr(165))
            EC10Diagnostics.multiple_bytes = 0
        End If
        If (EC10Diagnostics.SerialIndex = 29) Then
            EC10Diagnostics.SerialPort1.Write(Chr(161))
            EC10Diagnostics.multiple_bytes = 0
        End If

        ' Index 30 is the last in the cycle, and resetting it to 0 makes the next call start again
        ' at index 1. Within this method the cursor therefore never climbs past 30 on its own.
        If (EC10Diagnostics.SerialIndex = 30) Then
            EC10Diagnostics.SerialPort1.Write(Chr(169))
            EC10Diagnostics.multiple_bytes = 0
            EC10Diagnostics.SerialIndex = 0
        End If

        ' Indices 40 and 41 are reached only when SerialIndex already holds 39 or 40 on entry.
        If (EC10Diagnostics.SerialIndex = 40) Then
            EC10Diagnostics.SerialPort1.Write(Chr(180))
            EC10Diagnostics.multiple_bytes = 0
        End If

        ' In the save sequence, multiple_bytes counts the calls at this index, and stepping the
        ' cursor back to 40 keeps the next call here. Call 1 writes M, call 2 writes Chr(2), and
        ' later calls write nothing until the count equals NumberConfigParameters * 3. With 10
        ' parameters that is call 30, which resets both counters, closes file number 2 and shows
        ' the message.
        If (EC10Diagnostics.SerialIndex = 41) Then
            EC10Diagnostics.multiple_bytes += 1
            Select Case (EC10Diagnostics.multiple_bytes)
                Case 1
                    EC10Diagnostics.SerialPort1.Write("M")
                    EC10Diagnostics.SerialIndex = (EC10Diagnostics.SerialIndex - 1)
                Case 2
                    EC10Diagnostics.SerialPort1.Write(Chr(EC10Diagnostics.multiple_bytes))
                    EC10Diagnostics.SerialIndex = (EC10Diagnostics.SerialIndex - 1)
                Case Is > 2
                    If (EC10Diagnostics.multiple_bytes <> (EC10Diagnostics.NumberConfigParameters * 3)) Then
                        EC10Diagnostics.SerialIndex = (EC10Diagnostics.SerialIndex - 1)
                    Else
                        EC10Diagnostics.multiple_bytes = 0
                        EC10Diagnostics.SerialIndex = 0
                        FileClose(2)
                        MsgBox("Save Complete")
                    End If

            End Select
        End If

        ' Any index above 41 resets the cursor so the next call restarts the polling cycle at
        ' index 1.
        If (EC10Diagnostics.SerialIndex > 41) Then
            EC10Diagnostics.SerialIndex = 0
            EC10Diagnostics.multiple_bytes = 0
        End If

        Exit Sub

ErrHandler:

    End Sub


End Module

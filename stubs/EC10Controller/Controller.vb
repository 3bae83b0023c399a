' Stand-in for the EC10 engine controller, a device that is not to be had here. It opens the
' controller's end of a socat pseudo-terminal pair whose other end the program opens as
' /dev/ttyUSB0, ignores the purge byte AD, and answers each request byte r with the frame
' [r, v as 4 bytes low first, 0], where v is what the readings file (lines index=value, such as
' 1=1800 or 175=9) gives for r; an index that the file doesn't name answers 0.
' Usage: mono EC10Controller.exe <readings file> <controller end of the pair>
Module Controller

    Sub Main(args As String())
        Dim readings As New Dictionary(Of Integer, Long)
        For Each line As String In File.ReadAllLines(args(0))
            Dim parts() As String = line.Split("="c)
            If parts.Length = 2 Then readings(CInt(parts(0))) = CLng(parts(1))
        Next

        Using requests As New FileStream(args(1), FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
              answers As New FileStream(args(1), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
            Dim request As Integer = requests.ReadByte()
            Do While request >= 0
                If request <> &HAD Then
                    Dim value As Long = 0
                    readings.TryGetValue(request, value)
                    answers.Write(New Byte() {CByte(request), CByte(value And 255), CByte((value >> 8) And 255), CByte((value >> 16) And 255), CByte((value >> 24) And 255), 0}, 0, 6)
                    answers.Flush()
                End If
                request = requests.ReadByte()
            Loop
        End Using
    End Sub

End Module

''' <summary>
''' A pseudo-terminal pair from socat, whose first end the program lists and opens as
''' /dev/ttyUSB0, and the EC10 controller that the test plays on the other end: while Answering,
''' it answers each request byte r but the purge byte AD with [r, Readings(r) as 4 bytes low
''' first, 0]. Every byte it receives is kept in Received.
''' </summary>
Class Link
    Implements IDisposable

    Public Const Port As String = "/dev/ttyUSB0"

    Public ReadOnly Readings As New Concurrent.ConcurrentDictionary(Of Integer, Long)
    Public ReadOnly Received As New Concurrent.ConcurrentQueue(Of Byte)
    Public Answering As Boolean = True

    Private ReadOnly controllerEnd As String = Path.Combine(Path.GetTempPath(), "ec10-controller-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly socat As Process
    Private ReadOnly requests As FileStream
    Private ReadOnly answers As FileStream

    Sub New()
        Readings(175) = 9
        socat = Process.Start("socat", "PTY,link=" & Port & ",raw,echo=0 PTY,link=" & controllerEnd & ",raw,echo=0")
        Assert.True(SpinWait.SpinUntil(Function() File.Exists(Port) AndAlso File.Exists(controllerEnd), 5000), "socat made no pseudo-terminal pair.")
        requests = New FileStream(controllerEnd, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        answers = New FileStream(controllerEnd, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim controller As New Thread(AddressOf Serve)
        controller.IsBackground = True
        controller.Start()
    End Sub

    Private Sub Serve()
        Try
            Dim request As Integer = requests.ReadByte()
            Do While request >= 0
                Received.Enqueue(CByte(request))
                If Answering AndAlso request <> &HAD Then
                    Dim value As Long = 0
                    Readings.TryGetValue(request, value)
                    answers.Write({CByte(request), CByte(value And 255), CByte((value >> 8) And 255), CByte((value >> 16) And 255), CByte((value >> 24) And 255), 0}, 0, 6)
                    answers.Flush()
                End If
                request = requests.ReadByte()
            Loop
        Catch ex As IOException
            ' socat ended the pair.
        End Try
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        socat.Kill()
        socat.WaitForExit()
        File.Delete(Port)
        File.Delete(controllerEnd)
        requests.Dispose()
        answers.Dispose()
    End Sub

End Class

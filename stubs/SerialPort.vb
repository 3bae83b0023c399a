' Stand-in for System.IO.Ports.SerialPort, compiled into the program only where it is not built
' on Windows. Mono's own SerialPort throws NotImplementedException from the ReceivedBytesThreshold
' setter, never raises DataReceived, and fails to open a pseudo-terminal. This class works on the
' port's device path through the serial helpers of Mono's MonoPosixHelper library, and raises
' DataReceived from its own thread once BytesToRead reaches ReceivedBytesThreshold. It has only
' the members that the program calls.
Namespace Global.System.IO.Ports

    Public Delegate Sub SerialDataReceivedEventHandler(sender As Object, e As SerialDataReceivedEventArgs)

    Public Class SerialDataReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class SerialPort
        Inherits ComponentModel.Component

        Private Declare Function open_serial Lib "MonoPosixHelper" (portName As String) As Integer
        Private Declare Function set_attributes Lib "MonoPosixHelper" (fd As Integer, baudRate As Integer, parity As Parity, dataBits As Integer, stopBits As StopBits, handshake As Handshake) As Boolean
        Private Declare Function get_bytes_in_buffer Lib "MonoPosixHelper" (fd As Integer, input As Integer) As Integer
        Private Declare Function read_serial Lib "MonoPosixHelper" (fd As Integer, buffer As Byte(), offset As Integer, count As Integer) As Integer
        Private Declare Function write_serial Lib "MonoPosixHelper" (fd As Integer, buffer As Byte(), offset As Integer, count As Integer, timeout As Integer) As Integer
        Private Declare Function discard_buffer Lib "MonoPosixHelper" (fd As Integer, input As Boolean) As Integer
        Private Declare Function close_serial Lib "MonoPosixHelper" (fd As Integer) As Integer

        Private fd As Integer = -1
        ' A new object for each Open, so that the watcher of an earlier opening stops.
        Private opening As Object
        ' DataReceived is raised, and the port closed, under this lock, so that Close waits for a
        ' running handler to return, as Windows' SerialPort does.
        Private ReadOnly raising As New Object()

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Property BaudRate As Integer
        Public Property ReceivedBytesThreshold As Integer
        Public Property Encoding As Text.Encoding
        Public Property PortName As String

        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return fd <> -1
            End Get
        End Property

        Public ReadOnly Property BytesToRead As Integer
            Get
                Return get_bytes_in_buffer(fd, 1)
            End Get
        End Property

        Public Sub Open()
            Dim opened As Integer = open_serial(PortName)
            If opened = -1 Then Throw New IOException("Can't open " & PortName)
            If Not set_attributes(opened, BaudRate, Parity.None, 8, StopBits.One, Handshake.None) Then
                close_serial(opened)
                Throw New IOException("Can't set up " & PortName)
            End If
            fd = opened
            opening = New Object()
            Dim watcher As New Threading.Thread(AddressOf WatchReceived)
            watcher.IsBackground = True
            watcher.Start(opening)
        End Sub

        Public Sub Close()
            SyncLock raising
                opening = Nothing
                close_serial(fd)
                fd = -1
            End SyncLock
        End Sub

        Public Sub Write(text As String)
            Dim bytes() As Byte = Encoding.GetBytes(text)
            If write_serial(fd, bytes, 0, bytes.Length, -1) < 0 Then Throw New IOException("Can't write to " & PortName)
        End Sub

        Public Function Read(buffer As Byte(), offset As Integer, count As Integer) As Integer
            Return read_serial(fd, buffer, offset, count)
        End Function

        Public Sub DiscardInBuffer()
            discard_buffer(fd, True)
        End Sub

        Private Sub WatchReceived(watched As Object)
            Do While opening Is watched
                Dim raised As Boolean = False
                SyncLock raising
                    If opening Is watched AndAlso get_bytes_in_buffer(fd, 1) >= ReceivedBytesThreshold Then
                        RaiseEvent DataReceived(Me, New SerialDataReceivedEventArgs())
                        raised = True
                    End If
                End SyncLock
                If Not raised Then Threading.Thread.Sleep(1)
            Loop
        End Sub

    End Class

End Namespace

''' <summary>
''' The serial line to the panel, over System.IO.Ports.SerialPort. Mono never raises
''' SerialPort.DataReceived, so a thread of this class reads what arrives and raises DataReceived
''' for each chunk on the thread that created the port, through its SynchronizationContext (the
''' UI thread's), and waits until the handler is done.
''' </summary>
Public Class COM_port

    Public Delegate Sub DataReceivedEventHandler(ByVal RXBuffer() As Byte, ByVal len As Integer)
    Public Event DataReceived As DataReceivedEventHandler

    Private ReadOnly serial As SerialPort
    Private reader As Thread
    Private ReadOnly creator As SynchronizationContext = SynchronizationContext.Current

    Public Sub New(ByVal portName As String)
        serial = New SerialPort(portName)
        ' A bounded wait lets the reading thread notice that the port was closed.
        serial.ReadTimeout = 500
    End Sub

    Public ReadOnly Property IsOpen As Boolean
        Get
            Return serial.IsOpen
        End Get
    End Property

    Public Sub Open()
        serial.Open()
        reader = New Thread(AddressOf ReadLoop)
        reader.IsBackground = True
        reader.Start()
    End Sub

    Public Sub Close()
        serial.Close()
    End Sub

    Public Sub SendCommand(ByVal command As String)
        serial.Write(command)
    End Sub

    Public Sub SendBytes(ByVal data() As Byte)
        serial.Write(data, 0, data.Length)
    End Sub

    Private Sub ReadLoop()
        Dim buffer(8192) As Byte
        Dim len As Integer
        Do While serial.IsOpen
            Try
                len = serial.Read(buffer, 0, buffer.Length)
                ' The panel sends each reply in one burst; a short pause takes in the rest of it,
                ' so that ReadData sees the reply whole.
                Thread.Sleep(50)
                Do While serial.BytesToRead > 0 And len < buffer.Length
                    len += serial.Read(buffer, len, buffer.Length - len)
                Loop
                Dim chunk(len - 1) As Byte
                Array.Copy(buffer, chunk, len)
                creator.Send(Sub() RaiseEvent DataReceived(chunk, len), Nothing)
            Catch ex As TimeoutException
                ' Nothing arrived within the wait: read again while the port is open.
            Catch ex As Exception
                Exit Do
            End Try
        Loop
    End Sub
End Class

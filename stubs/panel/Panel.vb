''' <summary>
''' Stand-in for the alarm panel, a device this machine lacks: it speaks the panel's serial
''' protocol on standard input and output, which socat joins to a serial line.
''' Arguments: IMAGE HW IMEI SW RSSI STATES KZ OBRIV. IMAGE is the file that keeps the panel's
''' memory image of 8193 bytes (a missing file reads as zeros); HW, IMEI and SW answer R, I and h;
''' RSSI and the 0/1 flags of inputs 1 to 8 in STATES, KZ and OBRIV make the monitoring packets.
''' </summary>
Module Panel
    Private Const Size As Integer = 8193
    Private output As Stream
    Private monitoring As Boolean

    Sub Main(ByVal args As String())
        Dim input = Console.OpenStandardInput()
        output = Console.OpenStandardOutput()
        Do
            Select Case input.ReadByte()
                Case -1
                    Exit Do
                Case Asc("R")
                    Send(Encoding.ASCII.GetBytes("HW:" & args(1)))
                Case Asc("I")
                    Send(Encoding.ASCII.GetBytes("IMEI:" & args(2)))
                Case Asc("h")
                    Send(Encoding.ASCII.GetBytes("SW:" & args(3)))
                Case Asc("U")
                    Send(If(File.Exists(args(0)), File.ReadAllBytes(args(0)), New Byte(Size - 1) {}))
                Case Asc("C")
                    Send(Encoding.ASCII.GetBytes(Store(input, args(0))))
                Case Asc("d")
                    If Not monitoring Then
                        monitoring = True
                        Dim sender As New Thread(Sub() Monitor(args)) With {.IsBackground = True}
                        sender.Start()
                    End If
                Case Asc("e")
                    monitoring = False
            End Select
        Loop
    End Sub

    ''' <summary>Takes in an image after C: "Ok" once kept, "No" for a wrong checksum, "Er" when it cannot be kept.</summary>
    Private Function Store(ByVal input As Stream, ByVal file As String) As String
        Dim image(Size - 1) As Byte
        Dim count As Integer = 0
        Dim checksum As Byte = 0
        Do While count < Size
            Dim got = input.Read(image, count, Size - count)
            If got = 0 Then Return "Er"
            count += got
        Loop
        For i = 0 To Size - 2
            checksum = checksum Xor image(i)
        Next
        If checksum <> image(Size - 1) Then Return "No"
        Try
            IO.File.WriteAllBytes(file, image)
            Return "Ok"
        Catch ex As Exception
            Return "Er"
        End Try
    End Function

    ''' <summary>A packet every second until e: the state of input n at position 33 - 2n after "Inputs: ", KZ at 65 - 2n, OBRIV at 49 - 2n.</summary>
    Private Sub Monitor(ByVal args As String())
        Dim flags = New String("0"c, 64).ToCharArray()
        For n = 1 To 8
            flags(33 - 2 * n - 1) = args(5)(n - 1)
            flags(65 - 2 * n - 1) = args(6)(n - 1)
            flags(49 - 2 * n - 1) = args(7)(n - 1)
        Next
        Dim packet = Encoding.ASCII.GetBytes("+CSQ: " & args(4) & ",0" & vbCrLf & "Inputs: " & New String(flags) & vbCrLf)
        Do While monitoring
            Send(packet)
            Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub Send(ByVal data As Byte())
        SyncLock output
            output.Write(data, 0, data.Length)
            output.Flush()
        End SyncLock
    End Sub
End Module

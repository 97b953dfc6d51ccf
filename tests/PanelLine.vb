''' <summary>
''' A serial line for one test, made as stubs/panel.sh makes it: socat joins a /dev/ttyUSB pty to
''' the stand-in panel, or to another program that plays the panel's side.
''' </summary>
Friend Class PanelLine
    Implements IDisposable

    Private Shared count As Integer = 90
    Public Shared ReadOnly Stubs As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/bin"))
    Public ReadOnly Port As String = "/dev/ttyUSB" & Interlocked.Increment(count)
    Public ReadOnly Image As String = Path.Combine(Path.GetTempPath(), "dortara-panel-" & count & ".p_c")
    Private ReadOnly line As Process

    ''' <summary>The stand-in with these answers, and inputs 1 and 3 alarmed, 2 shorted, 4 broken.</summary>
    Public Sub New(ByVal hw As String, ByVal sw As String)
        Me.New("EXEC:mono " & Stubs & "/panel.exe {0} " & hw & " 356938035643809 " & sw & " 14 10100000 01000000 00010000")
    End Sub

    ''' <summary>Any socat address as the panel's side; {0} stands for the image file.</summary>
    Public Sub New(ByVal panel As String)
        IO.File.Delete(Image)
        line = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & Port & " """ & String.Format(panel, Image) & """") With {.UseShellExecute = False})
        Dim limit = DateTime.Now.AddSeconds(10)
        Do Until IO.File.Exists(Port) OrElse DateTime.Now > limit
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Opens the line from the form as a user does: port chosen, then Open port.</summary>
    Public Sub Open(ByVal form As Form_main, ByVal folder As String)
        Directory.CreateDirectory(folder)
        form.Label_path.Text = folder
        form.ComboBox_port.Text = Port
        form.Button_open_port.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not line.HasExited Then line.Kill()
        line.WaitForExit()
        ' A killed socat leaves its link behind.
        IO.File.Delete(Port)
        IO.File.Delete(Image)
    End Sub
End Class

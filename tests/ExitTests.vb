''' <summary>Exit ends the whole program, so the program runs as a process of its own here and is clicked with xdotool.</summary>
Public Class ExitTests
    Private Shared Function Xdotool(ByVal arguments As String) As String
        Using tool = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Public Sub Exit_EndsTheProgram()
        ' Where the button stands in the window, read from the form as this display lays it out.
        Dim place As Point
        FormSession.Run(Sub(form, s) place = form.PointToClient(form.Button_exit.PointToScreen(New Point(form.Button_exit.Width \ 2, form.Button_exit.Height \ 2))))
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dortara.exe")
        Using program = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False})
            Dim window = Xdotool("search --sync --onlyvisible --name 1\.2\.3").Split(ChrW(10))(0)
            Assert.False(program.WaitForExit(1000))
            Xdotool("mousemove --window " & window & " " & place.X & " " & place.Y & " click 1")
            Assert.True(program.WaitForExit(10000))
        End Using
    End Sub
End Class

''' <summary>
''' Runs the built program under mono and drives its real window with xdotool. It checks that the
''' first visible window is SignUp and that clicking its exit button ends the process with code 0.
''' </summary>
Public Class ProgramTests
    Private Function Xdotool(ByVal arguments As String) As String
        ' timeout limits each xdotool run to 20 seconds, so a search that never finds a window
        ' cannot hang the test, and output is read to its end before waiting.
        Dim xdotoolRun = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = xdotoolRun.StandardOutput.ReadToEnd()
        xdotoolRun.WaitForExit()
        Return output.Trim()
    End Function

    <Fact>
    Public Sub TheProgramStartsOnSignUpAndItsXButtonEndsIt()
        NewSession()
        Dim program = Process.Start(New ProcessStartInfo("mono", "GarbageGrabberoos.exe") With {.UseShellExecute = False})
        Dim window = Xdotool("search --sync --onlyvisible --name ^SignUp$").Split()(0)
        Assert.NotEqual("", window)

        ' the X button's centre, in the scale that the window was shown at
        Dim geometry = Xdotool("getwindowgeometry --shell " & window).Split().ToDictionary(Function(line) line.Split("="c)(0), Function(line) CInt(line.Split("="c)(1)))
        Dim design = My.Forms.SignUp
        ' The centre of btnExit at design size is scaled by the shown size over the client size;
        ' for example, a centre at 100 on a form 400 wide that is shown 800 wide gives x = 800 *
        ' 100 \ 400 = 200.
        Dim x = geometry("WIDTH") * (design.btnExit.Left + design.btnExit.Width \ 2) \ design.ClientSize.Width
        Dim y = geometry("HEIGHT") * (design.btnExit.Top + design.btnExit.Height \ 2) \ design.ClientSize.Height
        Xdotool("mousemove --window " & window & " " & x & " " & y & " click 1")

        ' End stops the whole program, so it is expected to exit within ten seconds with code 0.
        Assert.True(program.WaitForExit(10000))
        Assert.Equal(0, program.ExitCode)
    End Sub
End Class

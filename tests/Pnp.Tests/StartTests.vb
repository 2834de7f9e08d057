''' <summary>
''' Runs Pnp.exe under mono as a user would and drives its windows with xdotool. Run starts a
''' helper, reads all of its output before waiting so a full pipe cannot stall it, and returns the
''' output trimmed. The test waits for the "Expired" window, checks that the "PNP" window is also
''' open, presses Return and expects a clean exit.
''' </summary>
Public Class StartTests
    Private Shared Function Run(ByVal file As String, ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim output As String = p.StandardOutput.ReadToEnd
            p.WaitForExit()
            Return output.Trim
        End Using
    End Function

    ''' <summary>
    ''' Pnp.exe as its users start it: the splash and main form open, the expiry message shows and
    ''' the program ends after OK.
    ''' </summary>
    <Fact>
    Public Sub ProgramStopsAtTheExpiryMessage()
        Dim psi As New ProcessStartInfo("mono", "Pnp.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(psi)
            Dim win As String = ""
            ' Polls 120 times at 250 ms, about 30 s, and stops early if the program exits, so the
            ' assertion below fails instead of waiting on.
            For i As Integer = 1 To 120
                win = Run("xdotool", "search --name ^Expired$")
                If win <> "" Or p.HasExited Then Exit For
                Threading.Thread.Sleep(250)
            Next
            Assert.NotEqual("", win)
            Assert.NotEqual("", Run("xdotool", "search --name ^PNP$"))
            ' xdotool prints one window id per line when several windows match, and only the first
            ' id is focused.
            Run("xdotool", "windowfocus " & win.Split(CChar(vbLf))(0))
            Run("xdotool", "key Return")
            Assert.True(p.WaitForExit(20000))
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub
End Class

Imports System.Net
Imports System.Net.Sockets

Public Class UtilTests
    ''' <summary>Presses Return in the window titled title once it shows (from another thread).</summary>
    Private Shared Sub PressReturnOn(ByVal title As String)
        ' Runs on a background thread because the caller is blocked inside the click that opens
        ' the modal dialog; IsBackground lets the process end even if the window never appears.
        Dim t As New Threading.Thread(
            Sub()
                ' Tries 50 times at 200 ms, about 10 s, then gives up without pressing anything.
                For i As Integer = 1 To 50
                    ' The ^ and $ anchors make only an exact title match, and the quotes keep a
                    ' title with spaces as one argument.
                    Dim p As Process = Process.Start(New ProcessStartInfo("xdotool", "search --name ""^" & title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim win As String = p.StandardOutput.ReadToEnd.Trim
                    If win <> "" Then
                        ' --sync waits until focus has really moved, so the Return key lands in
                        ' that dialog.
                        Process.Start("xdotool", "windowfocus --sync " & win.Split(CChar(vbLf))(0)).WaitForExit()
                        Process.Start("xdotool", "key Return").WaitForExit()
                        Exit For
                    End If
                    Threading.Thread.Sleep(200)
                Next
            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub

    ''' <summary>
    ''' The address each web page item hands to the browser; Grid-6 to Map takes the grid offered
    ''' (this station's) and a grid too short opens nothing.
    ''' </summary>
    <Theory>
    <InlineData("PropNETWebSiteToolStripMenuItem", "", "http://propnet.org/")>
    <InlineData("PropnetMapsToolStripMenuItem", "PropNetMap=12", "http://propnet.org/catch3.php?band=HK&last=1&call=&center=N0CALL")>
    <InlineData("GoogleMapUtilityToolStripMenuItem", "Grid=FN42AA", "http://maps.google.com/maps?q=42.0208,-71.9583")>
    <InlineData("GoogleMapUtilityToolStripMenuItem", "Grid=JO01", "http://maps.google.com/maps?q=51.5000,1.0000")>
    <InlineData("GoogleMapUtilityToolStripMenuItem", "Grid=FN4", Nothing)>
    Public Sub WebPagesOpenTheBuiltAddress(item As String, setting As String, url As String)
        Dim m As Main = StartMain(setting)
        Try
            ' The Google item asks for a grid in a modal "Grid-6 to Map" dialog, so the Return
            ' that accepts the offered grid is queued before the click.
            If item.StartsWith("Google") Then PressReturnOn("Grid-6 to Map")
            CType(GetPrivate(m, item), ToolStripMenuItem).PerformClick()
            ' The value checked is the private webAddress field; for the three-character grid
            ' "FN4" it must stay Nothing.
            Assert.Equal(url, GetPrivate(m, "webAddress"))
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' Against a daytime server on 127.0.0.1 whose clock is offset by the given seconds: the
    ''' clock is judged, the server's time read, and setting it is only recorded by kernel32.
    ''' </summary>
    <Theory>
    <InlineData(0, False)>
    <InlineData(-30, True)>
    Public Sub DaytimeJudgesAndRecordsTheServersTime(offset As Integer, incorrect As Boolean)
        ' Port 0 lets the system choose a free port, which is read back from LocalEndpoint when
        ' the settings are written.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim served As Date
        Dim server As New Threading.Thread(
            Sub()
                Try
                    ' Answers every connection until listener.Stop in Finally makes
                    ' AcceptTcpClient throw; either of the two caught exceptions ends the loop
                    ' quietly.
                    Do
                        Using c As TcpClient = listener.AcceptTcpClient(), w As New StreamWriter(c.GetStream)
                            ' served is shared with the test thread, which reads it after the
                            ' client's call returns; for offset -30 it is 30 s behind this
                            ' machine's clock.
                            served = Date.UtcNow.AddSeconds(offset)
                            ' Daytime-style line: the Modified Julian Day (days since 17 Nov
                            ' 1858), then the yy-MM-dd HH:mm:ss time, then fixed fields.
                            w.Write(vbLf & (served - New Date(1858, 11, 17)).Days & " " & served.ToString("yy-MM-dd HH:mm:ss") & " 00 0 0 100.0 UTC(NIST) * " & vbLf)
                        End Using
                    Loop
                Catch ex As SocketException
                Catch ex As InvalidOperationException
                End Try
            End Sub) With {.IsBackground = True}
        server.Start()
        Dim log As String = Path.GetTempFileName()
        ' Sends the recorded kernel32 calls to a fresh temp file so the SetSystemTime line can be
        ' read back; the variable is cleared in Finally.
        Environment.SetEnvironmentVariable("PNP_KERNEL32_LOG", log)
        Try
            NewUserDir("TimeServer=127.0.0.1", "TimePort=" & CType(listener.LocalEndpoint, IPEndPoint).Port)
            clsGlobal.MySettings.Read(clsGlobal.UserDir)
            ' An offset of 0 must count as correct and one of -30 s as incorrect.
            Assert.Equal(incorrect, Daytime.WindowsClockIncorrect())
            Dim t As Date = Daytime.GetTime()
            ' Compared to whole seconds, since the served text carries no fraction.
            Assert.Equal(served.ToString("yyyy-MM-dd HH:mm:ss"), t.ToString("yyyy-MM-dd HH:mm:ss"))
            Daytime.SetWindowsClock(t)
            ' The recorded time gets ".000" milliseconds because the served time was whole
            ' seconds.
            Assert.Equal("SetSystemTime " & t.ToString("yyyy-MM-dd HH:mm:ss") & ".000", File.ReadAllText(log).Trim)
            ' served plus 30 s (for offset -30) is the moment of serving by the local clock, so 5
            ' s or less since then shows that the real clock was not moved.
            Assert.InRange((Date.UtcNow - served.AddSeconds(-offset)).TotalSeconds, -1, 5)
        Finally
            Environment.SetEnvironmentVariable("PNP_KERNEL32_LOG", Nothing)
            listener.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' Closing is refused while transmitting; otherwise the settings, the LiveX cache and the
    ''' catch summary are saved.
    ''' </summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ClosingSavesUnlessTransmitting(transmitting As Boolean)
        Dim m As Main = StartMain()
        Dim dir As String = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName
        Try
            clsGlobal.MySettings.TXFreq = 1234
            ' A cache entry in "time|packet" form; its "N0ABC>HK" part is searched for in the
            ' saved cache below.
            clsGlobal.CatchCache.Add("2026-12-15T18:00:00|N0ABC>HK,TCPIP*:[fn42]PHG5130/")
            clsGlobal.CatchListFileName = dir & "/SummaryList.bin"
            clsGlobal.Transmitting = transmitting
            ' A refused close shows an "Unable to close" message, which must be dismissed or Close
            ' would block.
            If transmitting Then PressReturnOn("Unable to close")
            m.Close()
            ' A refused close leaves the form visible and an accepted one hides it; the config
            ' goes to UserDir itself, the cache and summary list into dir.
            Assert.Equal(transmitting, m.Visible)
            Assert.Equal(Not transmitting, File.ReadAllLines(clsGlobal.UserDir & "PNP.cfg").Contains("TXFreq=1234"))
            Assert.Equal(Not transmitting, File.Exists(dir & "/LivexCache") AndAlso File.ReadAllText(dir & "/LivexCache").Contains("N0ABC>HK"))
            Assert.Equal(Not transmitting, File.Exists(dir & "/SummaryList.bin"))
        Finally
            clsGlobal.CatchListFileName = Nothing
            StopMain(m)
        End Try
    End Sub

    ''' <summary>The mixer buttons start Windows' mixer program (fakes on PATH record the call).</summary>
    <Theory>
    <InlineData(True, True, "control.exe mmsys.cpl,,1")>
    <InlineData(True, False, "sndvol.exe")>
    <InlineData(False, True, "sndvol32.exe /r")>
    Public Sub MixerButtonsStartTheMixer(vista As Boolean, input As Boolean, command As String)
        ' A unique folder per row, so the fakes and their "ran" file cannot mix between cases.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "pnp-mixer-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(bin)
        For Each prog As String In {"control.exe", "sndvol.exe", "sndvol32.exe"}
            ' Each fake writes its own name and arguments to "ran", for example "sndvol32.exe /r",
            ' ending with echo's newline.
            File.WriteAllText(Path.Combine(bin, prog), "#!/bin/sh" & vbLf & "echo $(basename $0) $@ > " & bin & "/ran" & vbLf)
            Process.Start("chmod", "+x " & Path.Combine(bin, prog)).WaitForExit()
        Next
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Dim oldVista As Boolean = clsGlobal.isVista
        ' Prepending puts the fakes ahead of any real program of the same name; PATH and isVista
        ' are restored in Finally.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        clsGlobal.isVista = vista
        Dim m As Main = StartMain()
        Try
            If input Then m.btnInputGain.PerformClick() Else m.btnOutputGain.PerformClick()
            ' The file can exist before its line is written, so the trailing newline marks a
            ' finished record.
            Assert.True(Pump(5000, Function() File.Exists(bin & "/ran") AndAlso File.ReadAllText(bin & "/ran").EndsWith(vbLf)))
            Assert.Equal(command, File.ReadAllText(bin & "/ran").Trim)
        Finally
            clsGlobal.isVista = oldVista
            Environment.SetEnvironmentVariable("PATH", oldPath)
            StopMain(m)
        End Try
    End Sub

    ''' <summary>CRC Check shows the text's CRC and whether a "text^HHHH" report passes.</summary>
    <Theory>
    <InlineData("", "fail")>
    <InlineData("^", "pass")>
    <InlineData("^0000", "fail")>
    <InlineData("^12", "fail")>
    <InlineData(Nothing, "")>
    Public Sub CrcCheckGivesTheVerdict(tail As String, verdict As String)
        Dim m As Main = StartMain()
        Try
            m.CRCCheckToolStripMenuItem.PerformClick()
            ' Single also checks that exactly one checker form is open.
            Dim f As CRCChecker = Application.OpenForms.OfType(Of CRCChecker).Single
            Dim report As String = "N0CALL>hk:[fn42aa]PHG5130/"
            f.txtReport.Text = report
            Assert.Matches("^CRC: [0-9A-F]{4}$", f.lblCRC.Text)
            ' For the "^" row the CRC shown after "CRC: " is appended, so a label "CRC: 1A2B"
            ' gives the tail "^1A2B", which must pass.
            If tail = "^" Then tail &= f.lblCRC.Text.Substring(5)
            ' Nothing clears the box, which must blank both the verdict and the CRC label.
            f.txtReport.Text = If(tail Is Nothing, "", report & tail)
            Assert.Equal(verdict, f.lblVerdict.Text)
            Assert.Equal(verdict = "", f.lblCRC.Text = "")
            f.Close()
        Finally
            StopMain(m)
        End Try
    End Sub
End Class

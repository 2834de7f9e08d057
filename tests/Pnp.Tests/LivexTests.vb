Imports System.Net
Imports System.Net.Sockets

''' <summary>LiveX reports through the server stand-in, and the views.</summary>
Public Class LivexTests
    ''' <summary>
    ''' Asks the OS for an unused loopback port by listening on port 0, reads the number it assigned
    ''' and releases it again, so the port can be handed to the server or left with nothing
    ''' listening on it.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Public Sub CatchReachesTheSecondHostAfterTheLoginLine()
        ' The server process listens on port. Nothing ever listens on closed, so a connection to
        ' it is refused.
        Dim port As Integer = FreePort(), closed As Integer = FreePort()
        Dim got As New List(Of String)
        ' The server is started under mono with the port as its argument. Its working directory is
        ' the test output folder so the relative exe name resolves, and its standard output is
        ' redirected so that each printed line can be collected into got.
        Dim psi As New ProcessStartInfo("mono", "LivexServer.exe " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Using p As Process = Process.Start(psi)
            AddHandler p.OutputDataReceived, Sub(s, e)
                                                 ' A Nothing Data marks the end of the stream and is
                                                 ' skipped. The handler runs off the test thread, so
                                                 ' additions to got are made under a lock.
                                                 If e.Data IsNot Nothing Then SyncLock got : got.Add(e.Data) : End SyncLock
                                             End Sub
            p.BeginOutputReadLine()
            ' Hosts 1 and 3 point at the refused port and host 2 at the server, under a different
            ' host name, so a successful connect can only come from trying the second host after
            ' the first fails.
            Dim m As Main = StartMain("LivexEnable=True", "Host1=127.0.0.1", "port1=" & closed, "Host2=localhost", "port2=" & port, "Host3=127.0.0.1", "port3=" & closed)
            Try
                ' The server's first output line is awaited before anything is sent, so the port
                ' is known to be listening. Later indexes count from it: got(1) is the login and
                ' got(2) the report.
                Assert.True(Pump(10000, Function() got.Count > 0))
                Dim host As String = Nothing
                AddHandler m.MyLivex.Connected, Sub(h) host = h
                Dim report As String = "W1AW>HK:[fn31pr]PHG5130/"
                ' The report ends with ^ and a four-digit hex CRC16 of the text before it, the
                ' form treated as a complete catch.
                report &= "^" & clsGlobal.crc16(report).ToString("X4")
                m.SendToLiveX(report, 0, clsGlobal.MySettings.TXFreq + 50, 7)
                Assert.True(Pump(10000, Function() got.Count >= 3))
                Assert.Equal("localhost", host)
                Assert.StartsWith("user N0CALL pass " & clsGlobal.dovalidationcode("N0CALL") & " vers ", got(1))
                ' Expected wire form: the report is upper-cased except the last two grid letters,
                ' the path ",N0CALL,TCPIP*" is inserted before the first colon, and a tail is
                ' appended. For example "[fn31pr]" becomes "[FN31pr]", and the tail is {PS, the
                ' own grid FN42AA, TMSTAMP, the offset as +0050, the value 7 as +07 and the
                ' version.
                Assert.Equal(report.ToUpper.Replace(":", ",N0CALL,TCPIP*:").Replace("PR]", "pr]") & "{PSFN42AATMSTAMP+0050+07" & clsGlobal.AppVersion & "}", got(2))
                ' Exactly three lines (banner, login, report) means the report was sent only once.
                Assert.Equal(3, got.Count)
                ' Gives the UI time to process the connection before the server label is read.
                Pump(500)
                Assert.Equal("localhost", m.lblServer.Text)
                Dim logfile As String = m.MyLivex.LogFileName
                ' The log file only gains the server's login response some time after the send, so
                ' it is polled for up to 8 seconds.
                Assert.True(Pump(8000, Function() File.Exists(logfile) AndAlso File.ReadAllText(logfile).Contains("# logresp N0CALL verified")))
                Assert.Contains("# logresp N0CALL verified", ReadView(Sub() CallPrivate(m, "LivexOutputToolStripMenuItem_Click", Nothing, EventArgs.Empty)))
                ' The catch cache drains once its entries have been delivered. The next step needs
                ' it empty so it can count fresh sends.
                Assert.True(Pump(5000, Function() clsGlobal.CatchCache.Count = 0))
                ' Two catches together: each report reaches the server once.
                Dim second As String = "K1ABC>HK:[io91wm]PHG2360/"
                m.SendToLiveX(second & "^" & clsGlobal.crc16(second).ToString("X4"), 0, clsGlobal.MySettings.TXFreq + 50, 7)
                m.SendToLiveX(report, 0, clsGlobal.MySettings.TXFreq + 50, 7)
                ' Seven lines are four more than the three before. The extra Pump afterwards lets
                ' any stray duplicate arrive before the lines are counted.
                Assert.True(Pump(10000, Function() got.Count >= 7))
                Pump(1000)
                ' The first report now appears twice in total, once from each send, and the new
                ' report appears once.
                Assert.Equal(2, got.Where(Function(l) l = got(2)).Count)
                Assert.Single(got, Function(l) l.StartsWith("K1ABC"))
            Finally
                StopMain(m)
                ' The server is killed in Finally so it never outlives the test, even when an
                ' assert fails.
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WithNoServerUpSendCatchRecordsTheSocketError()
        Dim closed As Integer = FreePort()
        ' All three hosts point at a refused port, so every send attempt must fail.
        Dim m As Main = StartMain("Host1=127.0.0.1", "port1=" & closed, "Host2=127.0.0.1", "port2=" & closed, "Host3=127.0.0.1", "port3=" & closed)
        Try
            ' Cleared so that only errors raised by this test are counted.
            clsGlobal.LivexErrorMessage.Clear()
            m.SendToLiveX("W1AW>HK:[fn31pr]PHG5130/^ABCD", 0, clsGlobal.MySettings.TXFreq - 50, 999)
            Dim cache() As String = ReadView(Sub() m.LiveXCacheToolStripMenuItem.PerformClick())
            Assert.Single(cache)
            ' Cache entries carry a prefix before "|". An offset of -50 is shown as -0050, and the
            ' value 999 is shown as "---" instead of two digits.
            Assert.EndsWith("|W1AW>HK,N0CALL,TCPIP*:[FN31pr]PHG5130/^ABCD{PSFN42AATMSTAMP-0050---" & clsGlobal.AppVersion & "}", cache(0))
            m.SendCatchToolStripMenuItem.PerformClick()
            Assert.True(Pump(10000, Function() clsGlobal.LivexErrorMessage.Count > 0))
            Dim errors() As String = ReadView(Sub() m.SocketErrorsToolStripMenuItem.PerformClick())
            Assert.Single(errors)
            ' The error names the host and port that failed, followed by a space.
            Assert.Contains("127.0.0.1:" & closed & " ", errors(0))
            Assert.Equal("Not Connected", m.lblServer.Text)
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' Catches hides lines sent by the own call, matched without regard to case, but keeps
    ''' yesterday's line. Fragments keeps only today's lines.
    ''' </summary>
    <Theory>
    <InlineData("CatchesToolStripMenuItem", "CatchList", "K1ABC,W1AW")>
    <InlineData("FragmentsToolStripMenuItem", "PartialList", "n0call,W1AW")>
    Public Sub FilterHidesMyCallsOrKeepsToday(ByVal item As String, ByVal file As String, ByVal kept As String)
        Dim m As Main = StartMain()
        Try
            ' The sortable "s" format gives the timestamp prefix that the viewers read dates from.
            Dim today As String = Date.UtcNow.ToString("s"), yesterday As String = Date.UtcNow.AddDays(-1).ToString("s")
            Dim lines() As String = {today & " - W1AW>HK:[fn31pr]PHG5130/^ABCD : 1550 Hz",
                                     today & " - n0call>hk:[fn42aa]PHG5130/^ABCD : 1550 Hz",
                                     yesterday & " - K1ABC>HK:[io91wm]PHG5130/^ABCD : 1550 Hz"}
            IO.File.WriteAllLines(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\" & file, lines)
            Dim menu As ToolStripMenuItem = GetPrivate(m, item)
            Assert.Equal(3, ReadView(Sub() menu.PerformClick()).Length)
            Dim shown() As String = ReadView(Sub() menu.PerformClick(), True)
            ' Each line splits on spaces into timestamp, "-", report and so on, so token 2 is the
            ' report and the text before ">" is the call. For example "…T12:00:00 - W1AW>HK:…"
            ' gives W1AW.
            Assert.Equal(kept, String.Join(",", shown.Select(Function(l) l.Split(" "c)(2).Split(">"c)(0))))
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub SummaryListsEachCaughtStationWithBearingAndDistance()
        Dim m As Main = StartMain()
        Try
            ' Channel 3's frequency label is set so that catches on that channel record an offset.
            Dim freqs() As Label = GetPrivate(m, "FreqBuffer")
            freqs(3).Text = "1550"
            ' W1AW is fed twice and K1ABC once, each line char by char with a valid CRC and a
            ' closing CR, on channel 3.
            For Each r As String In {"W1AW>HK:[fn31pr]PHG5130/", "K1ABC>HK:[io91wm]PHG2360/", "W1AW>HK:[fn31pr]PHG5130/"}
                For Each ch As Char In r & "^" & clsGlobal.crc16(r).ToString("X4") & vbCr
                    m.CharReady(Asc(ch), 3)
                Next
            Next
            Dim shown() As String = ReadView(Sub() CallPrivate(m, "SummaryToolStripMenuItem_Click", Nothing, EventArgs.Empty))
            ' A header plus one line per station: the repeated W1AW report is merged into one
            ' line.
            Assert.Equal(3, shown.Length)
            Dim hr As Integer = Date.UtcNow.Hour
            Assert.Matches("^K1ABC +IO91WM +53 +5346 PHG2360 ", shown(1))
            Assert.Matches("^W1AW +FN31PR +243 +70 PHG5130 ", shown(2))
            ' Each hour column in the header is 3 characters wide, starting 16 characters after
            ' "Last heard". W1AW's slot for the current UTC hour must read 2, one for each of its
            ' two catches.
            Assert.Equal("2", shown(2).Substring(shown(0).IndexOf("Last heard") + 16 + 3 * hr, 3).Trim)
            Assert.True(IO.File.Exists(clsGlobal.CatchListFileName))
        Finally
            StopMain(m)
        End Try
    End Sub
End Class

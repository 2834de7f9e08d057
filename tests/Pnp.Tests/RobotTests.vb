''' <summary>
''' These tests cover Robot's trigger counts, its QRU hold-off, its reply template and its log, both
''' on a bare Robot from NewRobot and through Main's buttons, menus and setup dialog. NewRobot
''' writes the settings into a fresh user folder, reads them into MySettings, clears the shared
''' RobotQRU table of callsigns and last-reply times, and only then builds the Robot from the config
''' file. Tests that may start a transmission abort it in Finally so no queued text carries into the
''' next test.
''' </summary>
Public Class RobotTests
    ''' <summary>A robot of N0CALL with these settings lines, replying at once.</summary>
    Private Shared Function NewRobot(ParamArray settings() As String) As Robot
        ' The base lines come first and the test's own lines follow. RobotTXDelay=0 makes the
        ' reply go out without waiting.
        NewUserDir(New String() {"Callsign=N0CALL", "Grid=FN42AA", "RobotTXDelay=0"}.Concat(settings).ToArray)
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        clsGlobal.RobotQRU.Clear()
        Return New Robot(clsGlobal.MySettings.FileNameConfig)
    End Function

    <Fact>
    Public Sub CallOnChannel2IsAnsweredThroughTheModemLoggedAndCleared()
        Dim m As Main = StartMain("RobotEnable=True", "RobotTXDelay=0", "RobotPreamble=QRV", "RobotReply=<CALL> DE <MYCALL> QSL")
        Try
            ' Cleared so that a W1AW entry left by an earlier test cannot hold off the reply.
            clsGlobal.RobotQRU.Clear()
            Dim freqs() As Label = GetPrivate(m, "FreqBuffer")
            ' Every channel label reads 1300, so the frequency logged for channel 2 is known in
            ' advance.
            For Each f As Label In freqs : f.Text = "1300" : Next
            Dim rx() As TextBox = GetPrivate(m, "RXBuffer")
            ' Two own calls, DE, then two DX calls, ending in LF so the line is complete.
            For Each c As Char In "N0CALL N0CALL DE W1AW W1AW" & vbLf
                m.CharReady(AscW(c), 2)
            Next
            ' The reply fills <CALL> and <MYCALL> and comes back as TX echo in channel 2's box.
            Assert.True(Pump(10000, Function() rx(2).Text.Contains("W1AW DE N0CALL QSL")))
            Assert.Contains("QRV", rx(2).Text)
            Assert.True(clsGlobal.RobotQRU.ContainsKey("W1AW"))
            Dim shown() As String = ReadView(Sub() m.RobotLogToolStripMenuItem.PerformClick())
            Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d - W1AW - 14\.098300 MHz - N0CALL N0CALL DE W1AW W1AW", shown(0))
            Dim adi As String = clsGlobal.UserDir & "robot.adi"
            CallPrivate(m, "ExportRobotLog", adi)
            ' Every ADIF field states its value's length: CALL:4 for W1AW, FREQ:9 for 14.098300,
            ' MODE:5 for PSK31.
            Assert.Matches("<CALL:4>W1AW <QSO_DATE:8>\d{8} <TIME_ON:6>\d{6} <FREQ:9>14\.098300 <MODE:5>PSK31 .*<EOR>", File.ReadAllText(adi))
            m.ClearLogFileToolStripMenuItem.PerformClick()
            ' Clearing empties the log file but keeps it in place.
            Assert.Equal("", File.ReadAllText(m.MyRobot.LogFileName))
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' Rows: lower case and a /p suffix still trigger; one own call fails a count of 2; two DX
    ''' calls fail a count of 3; a CQ has no own call; and a DX call of PNP is refused although it
    ''' is repeated.
    ''' </summary>
    <Theory>
    <InlineData(1, 2, "n0call de w1aw/p w1aw/p", True)>
    <InlineData(2, 2, "N0CALL DE W1AW W1AW", False)>
    <InlineData(1, 3, "N0CALL DE W1AW W1AW", False)>
    <InlineData(1, 2, "CQ CQ DE W1AW W1AW", False)>
    <InlineData(1, 2, "N0CALL DE PNP PNP", False)>
    Public Sub TriggerRules(mycall As Integer, dxcall As Integer, line As String, replied As Boolean)
        Dim r As Robot = NewRobot("RobotMycall=" & mycall, "RobotDxCall=" & dxcall)
        Try
            Assert.Equal(replied, r.Execute(line, 1550, New TLabelStatus))
            ' The log file only comes into being when a reply is made.
            Assert.Equal(replied, File.Exists(r.LogFileName))
            ' The key is checked both with and without /P, because either form may be the one
            ' stored.
            Assert.Equal(replied, clsGlobal.RobotQRU.ContainsKey("W1AW") Or clsGlobal.RobotQRU.ContainsKey("W1AW/P"))
        Finally
            pskcoreLib.fnAbortTX()
        End Try
    End Sub

    <Theory>
    <InlineData(9, False)>
    <InlineData(11, True)>
    Public Sub StationIsAnsweredAgainOnlyAfterTheQruPeriod(minutesAgo As Integer, replied As Boolean)
        ' The hold-off is 10 minutes, so a reply 9 minutes ago blocks a new one and a reply 11
        ' minutes ago does not. Debug logging records the refusal.
        Dim r As Robot = NewRobot("RobotQRU=10", "RobotShowDebug=True")
        clsGlobal.RobotQRU("W1AW") = Now.AddMinutes(-minutesAgo)
        Try
            Assert.Equal(replied, r.Execute("N0CALL DE W1AW W1AW", 1550, New TLabelStatus))
            ' A reply resets the station's time to now; a refusal leaves the old time in place.
            Assert.Equal(replied, Now.Subtract(clsGlobal.RobotQRU("W1AW")).TotalMinutes < 1)
            Assert.Equal(Not replied, File.ReadAllText(r.LogFileName).Contains(" - DEBUG - QRU W1AW - "))
        Finally
            pskcoreLib.fnAbortTX()
        End Try
    End Sub

    <Fact>
    Public Sub ReplyFieldsAreFilled()
        Dim r As Robot = NewRobot("FirstName=Hiram", "RobotReply=<CALL> DE <MYCALL> <MYNAME> <MYGRID> <FREQ><LF><STATUS>")
        ' <STATUS> joins xcvr and power. The expected text keeps the spaces between them but loses
        ' the trailing ones.
        Dim st As New TLabelStatus With {.xcvr = "14.097 (HK)  ", .power = "RF Power: 5 Watts   "}
        Assert.Equal("W1AW DE N0CALL Hiram FN42AA 1550" & vbLf & "14.097 (HK)  RF Power: 5 Watts", r.Reply("W1AW", 1550, st))
    End Sub

    <Fact>
    Public Sub ToggleAndRobotTestFromMain()
        Dim m As Main = StartMain("RobotEnable=True", "RobotMycall=2")
        Try
            ' The click turns the robot off. The second Robot shows the change was saved, and the
            ' Callsign check shows the save kept the other keys.
            m.btnRobot.PerformClick()
            Assert.False(m.MyRobot.Enable)
            Assert.Equal(Color.Gray, m.btnRobot.ForeColor)
            Assert.False(New Robot(clsGlobal.MySettings.FileNameConfig).Enable)
            Assert.Contains("Callsign=N0CALL", File.ReadAllText(clsGlobal.MySettings.FileNameConfig))
            Dim shown() As String = ReadView(Sub() m.RobotTestToolStripMenuItem.PerformClick())
            Assert.Equal("Heard: N0CALL N0CALL DE W1AW W1AW", shown(0))
            Assert.StartsWith("Reply to W1AW", shown(1))
            ' The robot test only shows the sample line and the reply; nothing is queued for
            ' transmission.
            Assert.Equal(0, pskcoreLib.fnGetTXCharsRemaining())
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub SetupPagesSaveKeepOtherKeysAndTestTheSpeakerAlert()
        NewRobot()
        Dim beeps As String = clsGlobal.UserDir & "beeps.txt"
        ' While this variable is set, the beep from the Alert page's test button is expected as a
        ' line in beeps.txt. It is cleared again before the asserts so later tests do not log.
        Environment.SetEnvironmentVariable("PNP_KERNEL32_LOG", beeps)
        Using c As New config
            c.Show()
            CallPrivate(c, "LoadRobotPage")
            c.TabControl1.SelectedTab = c.TabPageRobot
            c.rbMycall3.PerformClick()
            c.rbDxcall3.PerformClick()
            c.TabControl1.SelectedTab = c.TabPageAlert
            c.rbSpeaker.PerformClick()
            c.txtTXDelay.Text = "9000"
            c.txtRobotPreamble.Text = "QRV" & ChrW(233) & vbCrLf & "ROBOT"
            c.btnTest.PerformClick()
            CallPrivate(c, "SaveRobotPage")
        End Using
        Environment.SetEnvironmentVariable("PNP_KERNEL32_LOG", Nothing)
        Assert.Equal("Beep 1000 500", File.ReadAllText(beeps).Trim)
        Dim r As New Robot(clsGlobal.MySettings.FileNameConfig)
        ' The two third radio buttons give counts of 3, a typed delay of 9000 is read back as
        ' 4000, and the speaker choice is alert type 4.
        Assert.Equal({3, 3, 4000, 4}, {r.MyCallCount, r.DxCallCount, r.TXDelay, r.AlertType})
        ' The non-ASCII character is not kept in the saved preamble.
        Assert.Equal("QRV" & vbCrLf & "ROBOT", r.Preamble)
        Assert.Contains("Grid=FN42AA", File.ReadAllLines(clsGlobal.MySettings.FileNameConfig))
    End Sub
End Class

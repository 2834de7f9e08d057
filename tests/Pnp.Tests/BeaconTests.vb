Imports System.Timers

''' <summary>
''' Each test builds a fresh Main through StartMain, with its own settings file, and ends through
''' Finish. This works because Main's state lives largely in shared clsGlobal fields that the next
''' test reuses.
''' </summary>
Public Class BeaconTests
    ''' <summary>Ends a test: the preamble timer is stopped before the form goes.</summary>
    Private Shared Sub Finish(ByVal m As Main)
        ' PreambleTimer is a System.Timers.Timer, so its Elapsed runs on a pool thread whether or
        ' not the form still exists. It is therefore stopped before StopMain disposes Main.
        CType(GetPrivate(m, "PreambleTimer"), Timer).Stop()
        StopMain(m)
    End Sub

    <Fact>
    Public Sub IdButtonSendsPreambleThenPayloadWithCrc()
        Dim m As Main = StartMain("Preamble=PNP")
        Try
            ' Setting the countdown low first means a value of 560 to 630 afterwards can only come
            ' from the restart that the ID performs.
            SetPrivate(m, "TXCountDown", 5)
            m.btnID.PerformClick()
            Assert.True(CType(GetPrivate(m, "PreambleTimer"), Timer).Enabled)
            ' The preamble text shows up first and without the callsign, because the payload
            ' follows only when the preamble timer fires.
            Assert.True(Pump(2000, Function() m.RxBuf4.Text.Contains("PNP")))
            Assert.DoesNotContain("N0CALL", m.RxBuf4.Text)
            ' The "^" marks the CRC at the payload's end. The wait lasts until that line is shown
            ' and transmission has also ended.
            Assert.True(Pump(12000, Function() m.RxBuf4.Text.Contains("^") AndAlso Not clsGlobal.Transmitting))
            Dim line As String = m.RxBuf4.Lines.First(Function(l) l.Contains("^"))
            ' The grid FN42AA and PHG5130 come from StartMain's settings. The grid appears in
            ' lower case inside brackets, followed by four upper-case hex digits after "^".
            Assert.Matches("^N0CALL>hk:\[fn42aa\]PHG5130/\^[0-9A-F]{4}$", line)
            Assert.True(clsGlobal.CRCCheck(line))
            ' The same line is also shown as a catch in catch4.
            Assert.Equal(line, m.catch4.Text)
            ' Restarted at 3600 / 6 plus -30, 0 or +30, less the seconds the payload took.
            Assert.InRange(CInt(GetPrivate(m, "TXCountDown")), 560, 630)
        Finally
            Finish(m)
        End Try
    End Sub

    <Fact>
    Public Sub FirstIdGoesOutAfterTheSelfIdDelay()
        ' StartMain turns SelfDelay=1 into a 1000 ms tmrFirstRun interval, so the first ID is due
        ' about one second after start.
        Dim m As Main = StartMain("SelfDelay=1")
        Try
            Assert.False(CType(GetPrivate(m, "PreambleTimer"), Timer).Enabled)
            Assert.True(Pump(3000, Function() CType(GetPrivate(m, "PreambleTimer"), Timer).Enabled))
            ' Once it has fired, the first-run timer is off, so the delayed ID happens once.
            Assert.False(m.tmrFirstRun.Enabled)
        Finally
            Finish(m)
        End Try
    End Sub

    ''' <summary>
    ''' The TX frequency 1500 lies in channel 4 (channels 100 Hz wide from 1050), channel 0 with All
    ''' Above (scan type 1) and channel 8 with All Below (2); busy channels move the beacon to
    ''' another of the nine channels' centre, or skip it for BusyDelay minutes.
    ''' </summary>
    <Theory>
    <InlineData(False, 0, "4", 1600)>
    <InlineData(False, 0, "4 5", 1400)>
    <InlineData(False, 0, "4 5 3", 1700)>
    <InlineData(False, 0, "4 5 3 6", 1300)>
    <InlineData(False, 0, "4 5 3 6 2", 0)>
    <InlineData(False, 0, "5 6", 1500)>
    <InlineData(True, 0, "5", 1700)>
    <InlineData(True, 0, "6 4", 1300)>
    <InlineData(True, 0, "6 2", 0)>
    <InlineData(True, 0, "3 7", 1500)>
    <InlineData(False, 1, "0 1", 1700)>
    <InlineData(True, 1, "0 2", 0)>
    <InlineData(False, 2, "8", 1400)>
    <InlineData(True, 2, "8", 1300)>
    Public Sub BusyChannelsMoveTheBeacon(ByVal aboveBelow As Boolean, ByVal scan As Integer, ByVal busy As String, ByVal freq As Integer)
        ' Worked example: with DCDAboveBelow False and channels 4 and 5 busy, the beacon moves to
        ' 1400, the centre of channel 3 (1350 to 1450). With 4, 5, 3, 6 and 2 all busy it is
        ' skipped.
        Dim m As Main = StartMain("DCDAboveBelow=" & aboveBelow, "BusyDelay=7", "ScanType=" & scan)
        Try
            SetPrivate(m, "TXCountDown", 5)
            ' The field holds an array, so writes through this reference change Main's own busy
            ' flags, which SendBeacon then reads.
            Dim dcd() As Boolean = GetPrivate(m, "dcd")
            For Each c As String In busy.Split(" "c)
                dcd(CInt(c)) = True
            Next
            CallPrivate(m, "SendBeacon")
            If freq = 0 Then
                ' 420 is BusyDelay=7 minutes times 60 seconds. A skipped beacon queues nothing for
                ' the modem and starts no preamble.
                Assert.Equal(420, GetPrivate(m, "TXCountDown"))
                Assert.Equal(0, pskcoreLib.fnGetTXCharsRemaining())
                Assert.False(CType(GetPrivate(m, "PreambleTimer"), Timer).Enabled)
            Else
                Assert.Equal(freq, clsGlobal.txfrequency)
                Assert.True(pskcoreLib.fnGetTXCharsRemaining() > 0)
            End If
        Finally
            Finish(m)
        End Try
    End Sub

    ''' <summary>Abort TX or the TX watchdog during an ID's preamble drops the ID's payload.</summary>
    <Theory>
    <InlineData("AbortTXToolStripMenuItem_Click")>
    <InlineData("TimeOutTimer_OnTimer")>
    Public Sub EndingTXDuringThePreambleDropsThePayload(ByVal ender As String)
        Dim m As Main = StartMain("Preamble=PNP")
        Try
            m.btnID.PerformClick()
            Dim preamble As Timer = GetPrivate(m, "PreambleTimer")
            Assert.True(Pump(2000, Function() m.RxBuf4.Text.Contains("PNP")))
            ' Both handlers take a sender and event arguments, so two Nothing values are passed.
            CallPrivate(m, ender, Nothing, Nothing)
            ' This waits past the moment the preamble timer would have fired, plus 500 ms, so a
            ' payload sent late would be caught.
            Pump(CInt(preamble.Interval) + 500)
            Assert.Equal(0, pskcoreLib.fnGetTXCharsRemaining())
            Assert.DoesNotContain("N0CALL", m.RxBuf4.Text)
        Finally
            Finish(m)
        End Try
    End Sub

    <Fact>
    Public Sub RxOnlyModeSendsNothing()
        Dim m As Main = StartMain()
        Try
            ' The click switches Main into lurker mode, which the status shows as an ID rate of 0
            ' per hour.
            m.LurkerModeToolStripMenuItem.PerformClick()
            Assert.True(clsGlobal.MySettings.LurkerMode)
            Assert.Contains("Auto ID Rate: 0/hr", m.pnpStatus.Text)
            SetPrivate(m, "TXCountDown", 1)
            ' In lurker mode a tick leaves the countdown at 1 instead of counting it down to a
            ' send.
            CallPrivate(m, "Timer2_Tick", m, EventArgs.Empty)
            Assert.Equal(1, GetPrivate(m, "TXCountDown"))
            ' Neither the ID button nor the self-ID menu item may transmit while lurking.
            m.btnID.PerformClick()
            m.SelfidToolStripMenuItem.PerformClick()
            Pump(300)
            Assert.False(clsGlobal.Transmitting)
            Assert.Equal(0, pskcoreLib.fnGetTXCharsRemaining())
            Assert.Equal("", m.RxBuf4.Text)
            ' A second click leaves lurker mode and the rate returns to 6 per hour.
            m.LurkerModeToolStripMenuItem.PerformClick()
            Assert.False(m.LurkerModeToolStripMenuItem.Checked)
            Assert.Contains("Auto ID Rate: 6/hr", m.pnpStatus.Text)
        Finally
            Finish(m)
        End Try
    End Sub

    <Theory>
    <InlineData("<TX>CQ de <MYCALL><RX>", "CQ de N0CALL")>
    <InlineData("<TX>73 Ω<RXCLEAR>", "73 ?")>
    <InlineData("", "")>
    Public Sub MacroClickSendsTheExpandedText(ByVal macro As String, ByVal sent As String)
        Dim m As Main = StartMain("MacroText0=" & macro)
        Try
            Dim started As Boolean = False
            ' A left click sends the macro, while a right click opens the editor, as the editor
            ' test below does.
            CallPrivate(m, "btnMacro0_MouseUp", m.btnMacro0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            ' The started flag latches any moment of transmitting, because a short send can start
            ' and end between two checks. For the empty macro the condition never holds, so this
            ' simply waits one second.
            Pump(If(sent = "", 1000, 8000), Function()
                                                started = started Or clsGlobal.Transmitting
                                                Return sent <> "" AndAlso m.RxBuf4.Text.Contains(sent) AndAlso Not clsGlobal.Transmitting
                                            End Function)
            Assert.Equal(sent <> "", started)
            ' Chr(3) and Chr(4) are stripped before comparing. The "Ω" case expects "?", because
            ' that character is sent as "?".
            Assert.Equal(sent, m.RxBuf4.Text.Replace(Chr(3), "").Replace(Chr(4), ""))
            If macro.Contains("<RXCLEAR>") Then Assert.Equal("", m.TXBuf.Text)
            Assert.False(clsGlobal.Transmitting)
        Finally
            Finish(m)
        End Try
    End Sub

    <Fact>
    Public Sub MacroEditorOkKeepsTheMacroAcrossAReload()
        Dim m As Main = StartMain()
        Dim shown As String = Nothing
        ' WhenOpen is armed before the click, because the editor runs its own modal loop and the
        ' click returns only after the editor closes.
        Dim t As Windows.Forms.Timer = WhenOpen(Of MacroEditor)(Sub(ed)
                                                                    shown = ed.ButtonText
                                                                    ed.ButtonText = "Hello"
                                                                    ed.MacroText = "<TX>Hello de <MYCALL><RX>"
                                                                    ed.AcceptButton.PerformClick()
                                                                End Sub)
        Try
            CallPrivate(m, "btnMacro0_MouseUp", m.btnMacro0, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0))
            Assert.Equal("CQ", shown)
            Assert.Equal("Hello", m.btnMacro0.Text)
            ' Settings are read back from the user folder into a new object, to prove that OK
            ' wrote them to disk and did not only change memory.
            clsGlobal.MySettings = New tsetting
            clsGlobal.MySettings.Read(clsGlobal.UserDir)
            Assert.Equal("Hello", clsGlobal.MySettings.MacroId(0))
            Assert.Equal("<TX>Hello de <MYCALL><RX>", clsGlobal.MySettings.MacroText(0))
        Finally
            t.Dispose()
            Finish(m)
        End Try
    End Sub

    <Fact>
    Public Sub QsoButtonSwapsLayoutsAndModeMenuKeepsItsItems()
        Dim m As Main = StartMain()
        Try
            ' In QSO mode propnet is off, Panel7 shows instead of layout2, and the button offers
            ' the way back.
            m.btnQSO.PerformClick()
            Assert.False(clsGlobal.Enablepropnet)
            Assert.True(m.Panel7.Visible)
            Assert.False(m.layout2.Visible)
            Assert.Equal("Auto ID Mode (F4)", m.btnQSO.Text)
            m.btnTX.PerformClick()
            Assert.True(Pump(2000, Function() clsGlobal.Transmitting))
            m.btnRX.PerformClick()
            Assert.True(Pump(2000, Function() Not clsGlobal.Transmitting))
            m.RxBuf.Text = "rx"
            m.TXBuf.Text = "tx"
            m.ClearRXBufferToolStripMenuItem.PerformClick()
            m.ClearTXBufferToolStripMenuItem.PerformClick()
            Assert.Equal("", m.RxBuf.Text & m.TXBuf.Text)
            m.PSK63ToolStripMenuItem.PerformClick()
            ' Choosing PSK63 sets PSK_MODE to 8 and checks its menu item.
            Assert.Equal(8, clsGlobal.PSK_MODE)
            Assert.True(m.PSK63ToolStripMenuItem.Checked)
            m.btnQSO.PerformClick()
            Assert.True(clsGlobal.Enablepropnet)
            Assert.True(m.layout2.Visible)
            Assert.Equal("QSO Mode (F4)", m.btnQSO.Text)
            ' Returning to auto ID puts PSK_MODE back to 0 and leaves the mode menu at six items.
            Assert.Equal(0, clsGlobal.PSK_MODE)
            Assert.Equal(6, m.ModeToolStripMenuItem.DropDownItems.Count)
            ' The return to auto ID sends an ID at once.
            Assert.True(CType(GetPrivate(m, "PreambleTimer"), Timer).Enabled)
        Finally
            Finish(m)
        End Try
    End Sub
End Class

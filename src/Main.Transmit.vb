' Drives the transmit side of the main form: macro text is expanded and fed one character at a
' time into the TX window, keystrokes there go on to the modem, and menu items switch between
' transmit and receive, abort, or send the ID. The automatic beacon works in two steps that share
' the payload field. SendBeacon picks a free channel, keys up and sends the preamble, then
' PreambleTimer fires to send the payload, return to receive and reset TXCountDown. Catch text
' passed to SendToLiveX is formatted into a shared cache under a lock, and a background thread
' drains that cache in one batch for upload. The rest handles band lookup, mode selection, log
' viewers, window placement and the status label text.
Option Explicit On
Imports NDde.Client
Imports System.Threading
Imports System.IO
Imports System.Media
Imports System.Runtime.InteropServices
Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits Form

    '================================================================================
    Private Sub CompileMacro(num As Integer)
        Dim st As StreamReader
        Dim MyFile As String
        Dim MyText As String
        Dim ex As Exception
        ' Expands macro number num into sendable text and passes it to SendMacro; an index past
        ' the end of MacroText or an empty macro sends nothing.
        If num >= clsGlobal.MySettings.MacroText.Length Then Exit Sub

        MyText = clsGlobal.MySettings.MacroText(num)
        If MyText = "" Then Exit Sub
        ' The <TX> tag is tested before expansion because it is later replaced by nothing; finding
        ' it anywhere in the macro keys the transmitter at the configured TX frequency before any
        ' text is queued.
        If InStr(MyText, "<TX>") Then
            clsGlobal.TXRX(True, clsGlobal.MySettings.TXFreq)
        End If

        MyText = Replace(MyText, "<MYCALL>", clsGlobal.MySettings.Callsign)
        MyText = Replace(MyText, "<MYNAME>", clsGlobal.MySettings.FirstName)
        MyText = Replace(MyText, "<MYQTH>", clsGlobal.MySettings.QTH)
        MyText = Replace(MyText, "<MYCOUNTY>", clsGlobal.MySettings.County)
        MyText = Replace(MyText, "<MYGRID>", clsGlobal.MySettings.Grid)
        MyText = Replace(MyText, "<MYTENTEN>", clsGlobal.MySettings.TenTen)
        MyText = Replace(MyText, "<MYVP>", clsGlobal.MySettings.VP)
        MyText = Replace(MyText, "<MYEPC>", clsGlobal.MySettings.EPC)
        MyText = Replace(MyText, "<MY070>", clsGlobal.MySettings.P070)

        MyText = Replace(MyText, "<MYEMAIL>", clsGlobal.MySettings.Email)
        MyText = Replace(MyText, "<MYWEB>", clsGlobal.MySettings.WebSite)
        ' Control tags become single characters that SendMacro acts on: <RX> becomes character 3
        ' and <RXCLEAR> character 4, both of which return to receive, and <CWID> becomes character
        ' 5; <EOL> and <LF> both become a line feed.
        MyText = Replace(MyText, "<EOL>", Chr(10))
        MyText = Replace(MyText, "<LF>", Chr(10))
        MyText = Replace(MyText, "<RX>", Chr(3))
        MyText = Replace(MyText, "<RXCLEAR>", Chr(4))
        ' <DATETIME> uses the local clock with the default format, while <DATETIME_UTC> uses UTC
        ' with DATEFORMAT; replacing the plain tag first does no harm because "<DATETIME_UTC>"
        ' does not contain "<DATETIME>".
        MyText = Replace(MyText, "<DATETIME>", Date.Now.ToString)
        MyText = Replace(MyText, "<DATETIME_UTC>", System.DateTime.UtcNow.ToString(clsGlobal.DATEFORMAT))
        MyText = Replace(MyText, "<TX>", "")
        MyText = Replace(MyText, "<CWID>", Chr(5))
        ' The QSO tags take the current text of the logging fields at the moment the macro runs,
        ' so an empty field replaces its tag with nothing.
        MyText = Replace(MyText, "<CALL>", edcallsign.Text)
        MyText = Replace(MyText, "<NAME>", edname.Text)
        MyText = Replace(MyText, "<RST>", edrstsnt.Text)
        MyText = Replace(MyText, "<MYRST>", edrstrcvd.Text)


        Try
            ' With <FILE>, the file name is the text between the first and second ">", so
            ' "<FILE>C:\notes.txt" names C:\notes.txt, and the whole macro is replaced by the file
            ' contents plus a carriage return. If opening or reading fails, a message box is shown
            ' and the macro text, tag included, is still sent.
            If InStr(MyText, "<FILE>") Then
                MyFile = MyText.Split(">")(1)
                st = File.OpenText(MyFile)
                MyText = st.ReadToEnd & vbCr
                st.Close()
            End If
        Catch ex
            MessageBox.Show(ex.Message & ex.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        SendMacro(MyText.ToCharArray)
    End Sub

    '================================================================================
    '================================================================================
    Private Sub RadioButton1_Click(sender As Object, e As System.EventArgs) Handles RadioButton1.Click
        If Not appenabled Then Exit Sub
        ' Macro buttons show pages of ten; MacroIndex records the page offset 0, 10 or 20, and the
        ' button captions are reloaded from MacroId for that page. Clicks are ignored until
        ' appenabled is set.
        clsGlobal.MySettings.MacroIndex = 0
        For ix As Integer = 0 To 9
            MacroButtons(ix).Text = clsGlobal.MySettings.MacroId(ix)
        Next
    End Sub


    '================================================================================
    Private Sub RadioButton2_Click(sender As Object, e As System.EventArgs) Handles RadioButton2.Click
        If Not appenabled Then Exit Sub
        ' Second page: button ix shows MacroId(ix + 10), so button 0 shows macro 10.
        clsGlobal.MySettings.MacroIndex = 10
        For ix As Integer = 0 To 9
            MacroButtons(ix).Text = clsGlobal.MySettings.MacroId(ix + 10)
        Next
    End Sub


    '================================================================================
    Private Sub RadioButton3_Click(sender As Object, e As System.EventArgs) Handles RadioButton3.Click
        If Not appenabled Then Exit Sub
        ' Third page: button ix shows MacroId(ix + 20), so button 9 shows macro 29.
        clsGlobal.MySettings.MacroIndex = 20
        For ix As Integer = 0 To 9
            MacroButtons(ix).Text = clsGlobal.MySettings.MacroId(ix + 20)
        Next
    End Sub


    '================================================================================
    Private Sub SendMacro(ByVal macro As Char())
        Dim b As Byte

        ' Every character, markers included, is posted as a WM_CHAR message to TXBuf, so it
        ' appears in the TX window and passes through TXBuf_KeyPress to the modem; the posts are
        ' queued, not handled at once, and characters 0 to 2 need nothing more.
        For Each c In macro
            b = Asc(c)
            clsGlobal.PostMessage(TXBuf.Handle, clsGlobal.WM_CHAR, b, 0)
            Select Case b
                Case 0 To 2                          '// Keyboard control character
                Case 3, 4
                    ' The characters posted so far reach TXBuf and the modem first.
                    Application.DoEvents()
                    ' Character 4 also empties the TX window before returning to receive;
                    ' character 3 leaves its text in place.
                    If b = 4 Then TXBuf.Clear()
                    clsGlobal.TXRX(False, clsGlobal.MySettings.TXFreq)
                Case 5
                    ' Character 5 sends fnSendTXCharacter(2, 1) after the queued text, the same
                    ' call the Send CW ID menu makes.
                    Application.DoEvents()
                    pskcoreLib.fnSendTXCharacter(2, 1)
            End Select
        Next c
    End Sub


    '================================================================================
    Private Sub TXBuf_KeyPress(ByVal sender As Object, _
         ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXBuf.KeyPress
        Dim b As Byte                                                               ' Allow keystrokes into TX Window to be sent directly to modem

        ' Characters posted by SendMacro land here too, so typed and macro text both go to the
        ' modem one byte at a time with a second argument of 0.
        b = Asc(e.KeyChar)
        pskcoreLib.fnSendTXCharacter(b, 0)
    End Sub


    '================================================================================
    Private Sub SwitchToTXToolStripMenuItem_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles SwitchToTXToolStripMenuItem.Click, btnTX.Click
        ' Both the menu item and the TX button key the transmitter at the configured TX frequency.
        clsGlobal.TXRX(True, clsGlobal.MySettings.TXFreq)
    End Sub

    Private Sub SwitchToRXToolStripMenuItem_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles SwitchToRXToolStripMenuItem.Click, btnRX.Click
        clsGlobal.TXRX(False, clsGlobal.MySettings.TXFreq)
    End Sub

    Private Sub AbortTXToolStripMenuItem_Click(ByVal sender As System.Object, _
                         ByVal e As System.EventArgs) Handles AbortTXToolStripMenuItem.Click
        ' Stopping PreambleTimer as well keeps a beacon in progress from sending its payload and
        ' switching to receive after the abort.
        pskcoreLib.fnAbortTX()
        PreambleTimer.Stop()
        StatusChange(0, 0)
    End Sub

    '================================================================================
    Private Sub TXIdleTonesTuneToolStripMenuItem_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles TXIdleTonesTuneToolStripMenuItem.Click
        pskcoreLib.fnStartTX(3)
    End Sub

    '================================================================================
    Private Sub SendCWIDToolStripMenuItem_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles SendCWIDToolStripMenuItem.Click
        If Not clsGlobal.Transmitting Then                                  ' Added so that if TX off, 
            clsGlobal.TXRX(True, clsGlobal.MySettings.TXFreq)               ' Put Into TX so CW ID Macro is 
        End If                                                              ' Can be Sent Manually.
        ' fnStopTX is called whether or not transmit was already on when the menu was used.
        pskcoreLib.fnSendTXCharacter(2, 1)
        pskcoreLib.fnStopTX()
    End Sub

    '================================================================================
    Private Sub TXPropnetIDToolStripMenuItem_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles mnuTXPropNetID.Click, btnID.Click
        ' The menu item and the ID button share the beacon path, including its lurker mode check
        ' and busy channel search.
        SendBeacon()
    End Sub

    '================================================================================
    Private Sub mnuLockTX_Click(ByVal sender As System.Object, _
                     ByVal e As System.EventArgs) Handles mnuLockTX.Click
        ' Each click flips the lock; when locked, the TX frequency is forced to FreqArray(0). In
        ' either case the current txfrequency is pushed to the modem, so unlocking keeps the last
        ' value.
        lockTXRX = Not lockTXRX
        mnuLockTX.Checked = lockTXRX
        If lockTXRX Then clsGlobal.txfrequency = FreqArray(0)
        pskcoreLib.fnSetTXFrequency(clsGlobal.txfrequency)

    End Sub
    ''' <summary>
    ''' Maps a frequency in MHz to a band index and reports whether that index changed. band is left
    ''' as it was when no range matches, so an unknown frequency returns False. For example 14.070
    ''' sets band 13 and returns True unless band was already 13. Ranges are half-open except 0.5 to
    ''' 0.6, which includes 0.6.
    ''' </summary>
    Private Function GetBand(freq As Single, ByRef band As Integer) As Boolean
        Dim temp As Integer
        temp = band
        If (freq >= 0.13 And freq < 0.14) Then   '2200m
            band = 0                    '//2200m
        ElseIf (freq >= 1.8 And freq < 2.0) Then  '160m
            band = 7                    '//160m
        ElseIf (freq >= 3.5 And freq < 4.0) Then  '80m
            band = 8                    '//80m
        ElseIf (freq >= 7.0 And freq < 7.5) Then  '40m
            band = 10                   '//40m
        ElseIf (freq >= 10.0 And freq < 10.5) Then '30m
            band = 11                   '//30m
        ElseIf (freq >= 14.0 And freq < 14.5) Then '20m
            band = 13                   '//20m
        ElseIf (freq >= 18.0 And freq < 18.5) Then '17m
            band = 14                   '//17m
        ElseIf (freq >= 21.0 And freq < 21.5) Then  '15m
            band = 15                   '//15m
        ElseIf (freq >= 24.5 And freq < 25.0) Then  '12m
            band = 16                   '//12m
        ElseIf (freq >= 28.0 And freq < 30.0) Then  '10m
            band = 17                   '//10m
        ElseIf (freq >= 50.0 And freq < 54.0) Then  '6m
            band = 18                   '//6m
        ElseIf (freq >= 72.0 And freq < 75.0) Then  '4m
            band = 19                   '4m
        ElseIf (freq >= 144.0 And freq < 148.0) Then  '2m
            band = 20                   '2m
        ElseIf (freq >= 220.0 And freq < 225.0) Then  '1.25m
            band = 21                   '1.25m
        ElseIf (freq >= 430.0 And freq < 450.0) Then  '70cm
            band = 22                   '70cm
        ElseIf (freq >= 0.15 And freq < 0.17) Then  '1900m
            band = 1                    '//1900m
        ElseIf (freq >= 0.17 And freq < 0.18) Then
            band = 2
        ElseIf (freq >= 0.18 And freq < 0.19) Then
            band = 3
        ElseIf (freq >= 0.3 And freq < 0.5) Then
            band = 4
        ElseIf (freq >= 0.5 And freq <= 0.6) Then
            band = 5
        ElseIf (freq >= 1.7 And freq < 1.8) Then
            band = 6
        ElseIf (freq >= 5.0 And freq < 6.0) Then  '60m
            band = 9                    '//60m
        ElseIf (freq >= 1200.0 And freq < 1300.0) Then  '23cm
            band = 23                   '23cm
        ElseIf (freq >= 13.0 And freq < 14.0) Then
            band = 12
        End If
        ' Comparing with the value saved on entry gives the changed flag.
        Return (Not temp = band)
    End Function

    Private Sub PropnetMapsToolStripMenuItem_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles PropnetMapsToolStripMenuItem.Click
        Dim th As System.Threading.Thread
        Dim mp As String
        ' The band name and map centre come from lookup tables indexed by settings; a map entry of
        ' "me" is replaced by the station callsign.
        Dim bd As String = clsGlobal.tband(clsGlobal.MySettings.Band)
        mp = clsGlobal.pmap(clsGlobal.MySettings.PropNetMap)
        If mp = "me" Then mp = clsGlobal.MySettings.Callsign
        webAddress = "http://propnet.org/catch3.php?band=" & bd & "&last=1&call=&center=" & mp
        ' The address reaches ShowWebSite through the webAddress field and is opened on a separate
        ' thread so the form is not blocked; the thread is not marked as background.
        th = New Thread(New System.Threading.ThreadStart(AddressOf ShowWebSite))
        th.Name = "IE Background Thread"
        th.Start()
    End Sub


    '================================================================================
    Private Sub lblfreq_DoubleClick(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles lblfreq.DoubleClick
        ' Double-click swaps the frequency label for an empty edit box; edfreq_KeyUp swaps them
        ' back.
        lblfreq.Visible = False
        edfreq.Visible = True
        edfreq.Focus()
        edfreq.Clear()

    End Sub

    '================================================================================
    Private Sub edfreq_KeyUp(ByVal sender As Object, _
                            ByVal e As KeyEventArgs) Handles edfreq.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter sends the typed text and the current mode label to the rig; other keys only
            ' edit the box.
            myrig.SendData(edfreq.Text, lblMode.Text)
            '// Swap
            edfreq.Visible = False
            lblfreq.Visible = True
        End If
    End Sub

    '#################################################################################
    Private Sub PSK31ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) _
                                            Handles PSK31ToolStripMenuItem.Click,
                                            PSK63ToolStripMenuItem.Click,
                                            QPSK31USBToolStripMenuItem.Click,
                                            QPSK63USBToolStripMenuItem.Click,
                                            QPSK31LSBToolStripMenuItem.Click,
                                            QPSK63LSBToolStripMenuItem.Click
        ' Every item in the Mode menu is unchecked before the clicked one is checked, so one mode
        ' shows as selected; the item's Tag supplies the PSK mode value passed to the receive side
        ' of the modem.
        Dim mi As ToolStripMenuItem = CType(sender, ToolStripMenuItem)
        Dim menuKey As Object
        Dim tsi As ToolStripMenuItem
        For Each menuKey In ModeToolStripMenuItem.DropDownItems
            tsi = CType(menuKey, ToolStripMenuItem)
            tsi.Checked = False
        Next
        clsGlobal.PSK_MODE = mi.Tag
        pskcoreLib.fnSetRXPSKMode(clsGlobal.PSK_MODE, 0)
        mi.Checked = True
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Clears the QSO fields that CompileMacro reads for <CALL>, <NAME>, <RST> and <MYRST>,
        ' along with QTH and comments.
        edcallsign.Clear()
        edname.Clear()
        edrstrcvd.Clear()
        edrstsnt.Clear()
        edqth.Clear()
        edcomments.Clear()
    End Sub
    ''' <summary>
    ''' Opens a document or address with its associated program; any exception from the start
    ''' becomes a False result.
    ''' </summary>
    Public Function OpenDocument(DocName As String) As Boolean
        Try
            System.Diagnostics.Process.Start(DocName)
            Return True
        Catch
            Return False
        End Try
    End Function

    '################################################################################
    Private Sub SendBeacon()
        ' Starts one beacon transmission. It maps the configured TX frequency to a channel, does
        ' nothing in lurker mode, and looks for a free channel using the dcd flags. If none is
        ' free, TXCountDown is set to BusyDelay * 60, so a BusyDelay of 5 gives 300, and nothing
        ' is sent. Otherwise it builds the payload, keys up and sends the preamble, leaving
        ' PreambleTimer to send the payload later.
        Dim de As String
        Dim chk As Integer
        Dim channel As Integer
        Dim xfreq As Integer
        Dim preamtime As Integer
        Dim preamble As String
        Dim pb As Integer
        Dim ex As Exception
        Dim errstring As String
        Dim band As String
        Dim ex2 As Exception
        Dim errstr As String

        Try
            channel = clsGlobal.GetChannel(clsGlobal.MySettings.TXFreq)
        Catch ex
            errstring = ex.Message & vbCrLf & "TXFREQ=" & clsGlobal.MySettings.TXFreq _
                                    & vbCrLf & "Channel=" & channel
            MessageBox.Show(errstring, "Exception Error at 1459")
        End Try
        xfreq = clsGlobal.MySettings.TXFreq
        If clsGlobal.MySettings.LurkerMode Then Exit Sub
        ' In above-and-below mode, activity on the base channel or either of the next two moves
        ' the beacon to base + 2, then to base - 2 if that is busy. With base channel 3, activity
        ' on 3, 4 or 5 tries 5, then 1, then gives up.
        If clsGlobal.MySettings.DCDAboveBelow Then
            If (dcd(channel) Or dcd(channel + 1) Or dcd(channel + 2)) Then
                channel = channel + 2                    '//Incr Channel to center of span
                If ChannelBusy(channel) Then
                    channel = channel - 4                '//Check Channel 2 down
                    If ChannelBusy(channel) Then
                        TXCountDown = clsGlobal.MySettings.BusyDelay * 60
                        Exit Sub
                    End If
                End If
            End If
        ElseIf dcd(channel) Then
            channel = channel + 1                        '//Incr Channel
            If ChannelBusy(channel) Then
                channel = channel - 2                    '//Check next Channel
                If ChannelBusy(channel) Then
                    channel = channel + 3                '//Check next Channel
                    If ChannelBusy(channel) Then
                        channel = channel - 4            '//Check next Channel
                        If ChannelBusy(channel) Then     '//If all full the exit
                            TXCountDown = clsGlobal.MySettings.BusyDelay * 60
                            Exit Sub                     '//All Busy, so skip Xmission
                        End If
                    End If
                End If
            End If
        End If
        ' A beacon moved off its own channel goes 50 Hz into the channel it moved to.
        If channel <> clsGlobal.GetChannel(xfreq) Then xfreq = clsGlobal.MySettings.Channels(channel) + 50
        chk = False
        Try
            ' The band name comes from tband indexed by the Band setting; an index outside the
            ' array is caught, lurker mode is switched on and this beacon is dropped after the
            ' message.
            band = clsGlobal.tband(clsGlobal.MySettings.Band)
        Catch ex2
            errstr = ex2.Message & vbCrLf
            errstr = errstr & "An index error has occurred.  The band setting in the INI file is "
            errstr = errstr & clsGlobal.MySettings.Band.ToString & ".  The band array has "
            errstr = errstr & clsGlobal.tband.Length.ToString & " Elements.  The band has been force to 10 Meters for this iteration and the program"
            errstr = errstr & " will be placed into RX Only mode.  Please advise the developer of this message"
            SetLurkerMode(True)
            band = "HY"
            MessageBox.Show(errstr, "Index Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try


        ' The beacon line has the form CALLSIGN>band:[grid]PHG/, with the callsign in upper case
        ' and band and grid in lower case. crc16 of that text is appended after "^" as four
        ' upper-case hex digits, so a CRC of 6699 gives "^1A2B".
        de = clsGlobal.MySettings.Callsign.ToUpper & _
             ">" & band.ToLower & ":[" & _
             clsGlobal.MySettings.Grid.ToLower & "]" & clsGlobal.MySettings.PHG & "/"
        chk = clsGlobal.crc16(de)
        ' payload is a field because it is sent later by PreambleTimer_Timeout, not here.
        payload = de & "^" & chk.ToString("X4") & vbLf
        If MyRobot.Enable Then
            ' When MyRobot is enabled, its preamble replaces the one from settings.
            preamble = MyRobot.Preamble
        Else
            preamble = clsGlobal.MySettings.Preamble
        End If
        preamtime = 0
        ' The timer delay follows the preamble length: each character adds its VariBits entry, and
        ' the total is divided by 20.55, multiplied by 1000 and given 2500 ms more for keying. A
        ' total of 411 gives 20000, so the timer is set to 22500 ms.
        For Each cc As Char In preamble.ToCharArray
            pb = Asc(cc)
            preamtime = preamtime + clsGlobal.VariBits(pb)
        Next cc
        PreambleTimer.Interval = CInt(preamtime / 20.55 * 1000) + 2500    'Some Delay time for keying
        PreambleTimer.Enabled = True
        ' txfrequency is set to the frequency actually used before keying up, and the preamble is
        ' framed by line feeds.
        clsGlobal.txfrequency = xfreq
        clsGlobal.TXRX(True, xfreq)
        pskcoreLib.fnSendTXString(vbLf & preamble & vbLf)
    End Sub
    ''' <summary>
    ''' A busy search candidate outside the nine channels 0 to 8 counts as busy.
    ''' </summary>
    Private Function ChannelBusy(ByVal channel As Integer) As Boolean
        Return channel < 0 OrElse channel > 8 OrElse dcd(channel)
    End Function
    Private Sub PreambleTimer_Timeout() Handles PreambleTimer.Elapsed
        ' The timer is disabled first so it does not repeat for this beacon. The payload then
        ' follows, the transmitter returns to receive at the configured TX frequency, and the
        ' countdown to the next beacon becomes 3600 / tmpTxInterval plus AdjustTxInterval, so an
        ' interval of 2 gives 1800 plus the adjustment.
        PreambleTimer.Enabled = False
        pskcoreLib.fnSendTXString(payload & vbLf)
        clsGlobal.TXRX(False, clsGlobal.MySettings.TXFreq)
        TXCountDown = (3600 / tmpTxInterval) + clsGlobal.AdjustTxInterval()
    End Sub
    ''' <summary>
    ''' Formats one catch as a line for the live exchange, adds it to CatchCache with a UTC
    ''' timestamp, and starts an upload when LivexEnable is set. CatchType 0 reworks buf itself,
    ''' while 1 and any other value build a header and place buf after it, using "{PF" and "{PQ"
    ''' respectively.
    ''' </summary>
    Public Sub SendToLiveX(buf As String, CatchType As Integer, freq As Integer, imd_s As Integer)
        Dim sfrq As String
        Dim simd As String
        Dim sbuff As String
        Dim tidx As Integer
        Dim tstr As String
        Dim MsgEnd As String

        ' The offset from the TX frequency gets an explicit sign and at least four digits: 1500
        ' against a TX frequency of 1000 gives "+0500", and 900 gives "-0100".
        If Not (freq - clsGlobal.MySettings.TXFreq) < 0 Then
            sfrq = "+" & (freq - clsGlobal.MySettings.TXFreq).ToString("D4")
        Else
            sfrq = (freq - clsGlobal.MySettings.TXFreq).ToString("D4")
        End If
        ' An imd_s of 999 is shown as "---"; other values get a sign and two digits, so 5 gives
        ' "+05" and -12 gives "-12".
        simd = "---"
        If (imd_s <> 999) Then
            simd = imd_s.ToString("D2")
            If Not (imd_s < 0) Then
                simd = "+" & simd
            End If
        End If

        MsgEnd = "TMSTAMP"
        If CatchType = 0 Then
            sbuff = buf.ToUpper
            ' The bracket and the two characters before the first "]" or, failing that, "</" are
            ' lower-cased, and Replace changes every occurrence of those three characters, so
            ' "[FN31PR]" becomes "[FN31pr]". An index of 0 is not treated as found.
            tidx = sbuff.IndexOf("]")
            If tidx < 0 Then tidx = sbuff.IndexOf("</")
            If (tidx > 0) Then
                tstr = sbuff.Substring(tidx - 2, 3)
                sbuff = sbuff.Replace(tstr, tstr.ToLower)
            End If

            ' If the catch starts with this station's callsign, only ",TCPIP*" is inserted before
            ' the first ":"; otherwise this station's callsign is inserted ahead of it.
            If (buf.ToUpper.Substring(0, clsGlobal.MySettings.Callsign.Length) = clsGlobal.MySettings.Callsign.ToUpper) Then
                sbuff = sbuff.Insert(sbuff.IndexOf(":"), ",TCPIP*")
            Else
                sbuff = sbuff.Insert(sbuff.IndexOf(":"), "," & clsGlobal.MySettings.Callsign & ",TCPIP*")
            End If

            ' Each form ends in a block holding the grid, the TMSTAMP marker, the frequency
            ' offset, the IMD text and the application version inside braces.
            sbuff = sbuff & "{PS" & clsGlobal.MySettings.Grid.ToUpper & _
                            MsgEnd & sfrq & simd & clsGlobal.AppVersion & "}"
        ElseIf CatchType = 1 Then
            sbuff = "NOKNOW>"
            sbuff = sbuff & clsGlobal.tband(clsGlobal.MySettings.Band)
            sbuff = sbuff & "," & clsGlobal.MySettings.Callsign.ToUpper
            sbuff = sbuff & ",TCPIP*:{PF"
            sbuff = sbuff & clsGlobal.MySettings.Grid.ToUpper & _
                            MsgEnd & sfrq & simd & clsGlobal.AppVersion & "}" & buf
        Else
            sbuff = "NOKNOW>"
            sbuff = sbuff & clsGlobal.tband(clsGlobal.MySettings.Band)
            sbuff = sbuff & "," & clsGlobal.MySettings.Callsign.ToUpper
            sbuff = sbuff & ",TCPIP*:{PQ"
            sbuff = sbuff & clsGlobal.MySettings.Grid.ToUpper & _
                            MsgEnd & sfrq & simd & clsGlobal.AppVersion & "}" & buf
        End If
        ' The cache is shared with the upload thread, so adds and the drain in Livex_Connect_tcp
        ' take the same lock; each entry carries the UTC time in the sortable yyyy-MM-ddTHH:mm:ss
        ' form before "|".
        SyncLock clsGlobal.CatchCache
            clsGlobal.CatchCache.Add(Date.UtcNow.ToString("s") + "|" + sbuff)
        End SyncLock
        If clsGlobal.MySettings.LivexEnable Then
            ConnectToLivex()
        End If
    End Sub

    '  /// <summary>
    '  /// This procedure connects to Livex to post the cached catches to
    '/// Live Exchange. The post is done in a background thread so 
    '/// that the UI does not hang.
    '/// </summary>
    Private Sub ConnectToLivex()
        Dim th As System.Threading.Thread                   '  ' Create a new thread.
        ' Each call starts a new background thread, so uploads do not block the form and do not
        ' keep the process alive on exit.
        th = New Thread(New System.Threading.ThreadStart(AddressOf Livex_Connect_tcp))
        th.Name = "Livex Connect Background Thread"
        th.IsBackground = True
        th.Start()
    End Sub

    Private Sub Main_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        If Not appenabled Then Exit Sub
        ' Minimising hides the form and shows the tray icon; any other resize stores position and
        ' size in the per-user settings store under "PNP" and the form name.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            NotifyIcon1.Visible = True
        Else
            SaveSetting("PNP", Me.Name, "Top", Me.Top)
            SaveSetting("PNP", Me.Name, "Left", Me.Left)
            SaveSetting("PNP", Me.Name, "Width", Me.Width)
            SaveSetting("PNP", Me.Name, "Height", Me.Height)
        End If
    End Sub

    Private Sub CatchesToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                            Handles CatchesToolStripMenuItem.Click
        Using form As Viewer = New Viewer
            ' The catch list is read whole and reversed, so the last line of the file is shown
            ' first; a missing file leaves the viewer empty. viewtype 0 and its filter box mark
            ' this as the catches view.
            If System.IO.File.Exists(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\CatchList") Then
                form.lines = System.IO.File.ReadAllLines(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\CatchList")
                Array.Reverse(form.lines)
                form.TextBox1.Lines = form.lines
            End If
            form.cbFilter.Text = "Filter out My Callsign"
            form.cbFilter.Visible = True
            form.viewtype = 0
            form.Text = "Catches Viewer"
            form.TextBox1.Focus()
            form.TextBox1.SelectionStart = 0
            form.ShowDialog(Me)
        End Using
    End Sub

    Private Sub FragmentsToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                Handles FragmentsToolStripMenuItem.Click
        Using form As Viewer = New Viewer
            ' Same viewer for the partial list, with viewtype 1 and a date filter.
            If System.IO.File.Exists(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\PartialList") Then
                form.lines = System.IO.File.ReadAllLines(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\PartialList")
                Array.Reverse(form.lines)
                form.TextBox1.Lines = form.lines
            End If
            form.cbFilter.Text = "Filter by Today's Date"
            form.cbFilter.Visible = True
            form.viewtype = 1
            form.TextBox1.Focus()
            form.TextBox1.SelectionStart = 0
            form.Text = "Partials Viewer"
            form.ShowDialog(Me)
        End Using
    End Sub

    Private Sub ClearAllBuffersToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                         Handles ClearAllBuffersToolStripMenuItem.Click
        ClearBuffers()
    End Sub
    Private Sub ClearBuffers()
        ' Nine receive channels, 0 to 8, each with a receive buffer and a catch box, are cleared
        ' along with the TX window.
        For c As Integer = 0 To 8
            RXBuffer(c).Clear()
            CatchBuffer(c).Text = ""
        Next
        TXBuf.Clear()
    End Sub
    Private Sub Livex_Connect_tcp()
        ' The cache is copied and emptied under the lock, so catches added during the upload wait
        ' for the next batch; the upload itself runs outside the lock.
        Dim snapshot() As String
        SyncLock clsGlobal.CatchCache
            snapshot = clsGlobal.CatchCache.ToArray()
            clsGlobal.CatchCache.Clear()
        End SyncLock
        MyLivex.Execute(snapshot)

    End Sub

    ''' <summary>
    ''' Builds the parts of the status label for a band index: rig frequency and band name come from
    ''' the two lookup tables, then stream offset, beacon rate, power, gain, antenna height and
    ''' altitude come from settings. Lurker mode shows a rate of 0/hr.
    ''' </summary>
    Private Function GetLabelStatus(phg As String, band As Integer) As TLabelStatus
        ' "Auto ID Stream: +3255 Hz, Auto ID Rate: 2 /hr, Relative Output: 0.1 Watts   PHG 53537/ "
        Dim myband As String
        Dim myfrequency As String
        Dim MySection As New TLabelStatus

        myfrequency = clsGlobal.taFreq(band).ToString
        myband = clsGlobal.tband(band)

        MySection.xcvr = myfrequency + " (" + myband + ")  "
        MySection.Stream = "Auto ID Stream: +" + clsGlobal.MySettings.TXFreq.ToString + " Hz   "
        If clsGlobal.MySettings.LurkerMode Then
            MySection.rate = "Auto ID Rate: 0/hr   "
        Else
            MySection.rate = "Auto ID Rate: " + clsGlobal.MySettings.TXinterval.ToString + "/hr   "
        End If
        MySection.power = "RF Power: " + clsGlobal.MySettings.RFOutput.ToString + " Watts   "
        MySection.gain = "Gain: " + clsGlobal.MySettings.AntGain.ToString + " dBi   "
        MySection.ant = "Antenna Height: " + clsGlobal.MySettings.AntHeight.ToString + " feet   "
        MySection.Alt = "Station Altitude: " + clsGlobal.MySettings.Altitude.ToString + " feet   "
        Return MySection
    End Function
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''' Update Computer Time
    Private Sub UpdateComputerTime()
        ' The label turns red only while the clock is checked and set, then gets its previous
        ' colour back; without a connection nothing is checked and the colour is unchanged.
        Dim current As Color
        current = lblDateTime.BackColor
        If Not clsGlobal.IsConnectionAvailable Then Exit Sub
        lblDateTime.BackColor = Color.Red
        If Daytime.WindowsClockIncorrect() Then
            Daytime.SetWindowsClock(Daytime.GetTime())
        End If
        lblDateTime.BackColor = current
    End Sub
    Private Sub SendCatchToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                        Handles SendCatchToolStripMenuItem.Click
        ' Sends the cached catches at once, without the LivexEnable check made by SendToLiveX.
        ConnectToLivex()
    End Sub
End Class

' Routes the modem engine's custom window messages on the main form and keeps the display and
' transmit state in step with them. Data-ready messages refresh the FFT and level data, and
' character messages append decoded text to a per-channel receive box. Status messages switch
' transmit state, radio PTT and the watchdog timer, and IMD messages store a per-channel IMD
' reading. With Enablepropnet set, each completed receive line is checked with CRCCheck or
' CheckPartial, then queued, sent to LiveX and optionally handed to MyRobot. The four message
' handlers do nothing until appenabled is true.
Imports Pnp.GlobalStuff.clsGlobal
Imports NDde.Client
Imports Pnp.LivexStuff.clsLivex
Imports System.Timers
Imports System.Net.Sockets


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "variables"
  Public WithEvents MyRobot As Robot
  Public WithEvents MyLivex As Pnp.LivexStuff.clsLivex
  Public WithEvents myrig As clsRigDDE
  Public WithEvents TimeOutTimer As System.Timers.Timer
  Private WithEvents SelfIdTimer As System.Timers.Timer
  Private WithEvents PreambleTimer As System.Timers.Timer


  ''' <summary>
  ''' Setting true shows a red overload warning; setting false restores DLLVersion only when the
  ''' label still holds overload text, so other label messages survive. DataReady writes fOverload
  ''' directly and bypasses this label update.
  ''' </summary>
  Public Property SigOverload() As Boolean
    Get
      Return fOverload
    End Get
    Set(ByVal value As Boolean)
      fOverload = value
      If (fOverload) Then
        lblVersion.Text = "Audio input overload"
        lblVersion.ForeColor = Color.Red
      Else
        If (lblVersion.Text.Contains("overload")) Then
          lblVersion.Text = DLLVersion
          lblVersion.ForeColor = Color.Black
        End If
      End If
    End Set
  End Property
#End Region
#Region "My Windows procedures"
  Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
    Try
      ' Each recognised modem message is handled and returned without reaching the base WndProc.
      If m.Msg = MSG_DATARDY Then DataReady(m.WParam, m.LParam) : Exit Sub
      If m.Msg = MSG_PSKCHARRDY Then CharReady(m.WParam, m.LParam) : Exit Sub
      If m.Msg = MSG_STATUSCHANGE Then StatusChange(m.WParam, m.LParam) : Exit Sub
      If m.Msg = MSG_IMDRDY Then IMDReady(m.WParam, m.LParam) : Exit Sub
      ' WM_ENDSESSION is swallowed, so the base form never handles it.
      If m.Msg = WM_ENDSESSION Then Exit Sub
      MyBase.WndProc(m)
    Catch ex As Exception
      ' Exceptions raised while handling modem messages in the MSG_DATARDY to MSG_CLKERROR range
      ' are dropped silently, while any other message shows the error and its parameters.
      If (m.Msg >= MSG_DATARDY And m.Msg <= MSG_CLKERROR) Then Exit Sub
      Dim s As String = ex.Message & vbCrLf
      s = s + ex.StackTrace & vbCrLf
      s = s + "message number = " & m.Msg.ToString & vbCrLf
      s = s + "WParam = " & m.WParam.ToInt64.ToString & vbCrLf
      s = s + "LParam = " & m.LParam.ToInt64.ToString
      MessageBox.Show(s)
    End Try

  End Sub
#End Region
#Region "My Event Logic"
  Private Sub DataReady(ByVal wParam As Integer, ByVal LParam As Integer)

    If (Not appenabled) Then Exit Sub
    ' Fills FFTData from bins 0 to 1023; the returned overload flag is stored without updating the
    ' label.
    fOverload = fnGetFFTData(FFTData(0), 0, 1023)

    ' Only single-channel mode tracks channel 0 here, and lockTXRX makes the transmit frequency
    ' follow it.
    If (Not Enablepropnet) Then
      FreqArray(0) = fnGetRXFrequency(0)
      lblRobotStatus.Text = FreqArray(0).ToString + " Hz"
      If (lockTXRX) Then txfrequency = FreqArray(0)
      SigArray(0) = fnGetSignalLevel(0)
      MMLevel(0).Refresh()
      PictureBox1.Refresh()
    End If


  End Sub
  ''' <summary>
  ''' Watchdog expiry aborts transmission if StatusChange has not stopped the timer first.
  ''' </summary>
  Private Sub TimeOutTimer_OnTimer(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles TimeOutTimer.Elapsed

    fnAbortTX()
    TimeOutTimer.Stop()
    PreambleTimer.Stop()

  End Sub
  Public Sub CharReady(ByVal wParam As Integer, ByVal lParam As Integer)

    Dim s1 As String, s As String
    Dim channel, rxfreq, curline As Integer
    Dim flineadded As Boolean = False

    If Not appenabled Then Exit Sub
    ' Channel numbers above 8 and character codes above 255 are ignored.
    If lParam > 8 Then Exit Sub
    If wParam > 255 Then Exit Sub
    If Enablepropnet Then
      ' A negative lParam means the channel is derived from txfrequency; the value -1 also keeps
      ' MyRobot from responding further down.
      If lParam < 0 Then
        channel = GetChannel(txfrequency)
        rxfreq = fnGetRXFrequency(channel)
      Else
        channel = lParam
        rxfreq = fnGetRXFrequency(lParam)
      End If
    Else
      channel = 0
      rxfreq = fnGetRXFrequency(channel)
    End If


    Dim ch As Integer = RXBuffer(channel).Text.Length

    curline = RXBuffer(channel).Lines.Length
    ' Backspace removes the last character only while the buffer holds more than 2 characters.
    If wParam = 8 And ch > 2 Then
      RXBuffer(channel).Text = RXBuffer(channel).Text.Remove(ch - 1, 1)
      flineadded = False
    Else
      ' CR and LF each end a line, and ParaMarks adds a visible mark first so the two can be told
      ' apart.
      If (wParam = 13) Then
        If MySettings.ParaMarks Then RXBuffer(channel).AppendText(Chr(171))
        RXBuffer(channel).AppendText(vbCrLf)
        flineadded = True
      ElseIf wParam = 10 Then
        If MySettings.ParaMarks Then RXBuffer(channel).AppendText(Chr(182))
        RXBuffer(channel).AppendText(vbCrLf)
        flineadded = True
      Else
        RXBuffer(channel).AppendText(Chr(wParam))
        flineadded = False
      End If
    End If
    If curline > 0 Then
      ' In propnet mode a line over 79 characters is forced to break, so it still reaches the
      ' completed-line check.
      If Enablepropnet And RXBuffer(channel).Lines(curline - 1).Length > 79 Then
        If MySettings.ParaMarks Then RXBuffer(channel).AppendText(Chr(182))
        RXBuffer(channel).AppendText(vbCrLf)
        flineadded = True
      End If
      ' Once the length before this character exceeds 32000, the oldest 31000 characters are
      ' dropped, e.g. 32001 leaves about 1001.
      If ch > 32000 Then RXBuffer(channel).Text = RXBuffer(channel).Text.Remove(0, 31000)
      RXBuffer(channel).Select(ch, 0)
      RXBuffer(channel).ScrollToCaret()
    End If
    If flineadded And Enablepropnet Then
      Dim len As Integer = RXBuffer(channel).Lines.Length
      ' After a break the last entry of Lines is the empty new line, so len - 2 is the line just
      ' completed; the marks are stripped before checking.
      s1 = RXBuffer(channel).Lines(len - 2).Replace(Chr(182), "").Replace(Chr(171), "")
      s = s1.Replace(vbLf, "").Replace(vbCr, "").Trim
      ' A full CRC match goes to CatchQueue with LiveX flag 0; a partial match goes to
      ' PartialQueue with flag 1 and may trigger MyRobot.
      If CRCCheck(s) Then
        CatchBuffer(channel).Text = s
        CatchQueue.Enqueue(DateTime.UtcNow.ToString("s") + " - " + s + " : " + rxfreq.ToString + " Hz" + vbCrLf)
        SendToLiveX(s, 0, CInt(FreqBuffer(channel).Text), imd(channel))
        UpdateCatchList(s)
      ElseIf CheckPartial(s) Then
        CatchBuffer(channel).Text = s
        PartialQueue.Enqueue(DateTime.UtcNow.ToString("s") + " - " + s + " : " + rxfreq.ToString + " Hz" + vbCrLf)
        SendToLiveX(s, 1, CInt(FreqBuffer(channel).Text), imd(channel))
        If MyRobot.Enable And lParam <> -1 Then
          If MyRobot.Execute(s, rxfreq, LabelStatus) Then
            ' Busy-waits while pumping messages until the robot's reply has been fully sent.
            While fnGetTXCharsRemaining > 0 : Application.DoEvents() : End While
          End If
        End If
      End If

    End If

  End Sub
  Private Sub StatusChange(ByVal wParam As Integer, ByVal lParam As Integer)

    If Not appenabled Then Exit Sub

    ' wParam 0 means transmit ended and 1 means it started; other values only update the status
    ' text.
    Select Case (wParam)

      Case 0
        If MySettings.CatEnable And MySettings.RadioPTT Then myrig.DoTX(False)
        Transmitting = False
        LurkerModeToolStripMenuItem.Enabled = True
        If MySettings.WatchDogEnable And Enablepropnet Then
          TimeOutTimer.Stop()
          ' Reloads the watchdog period from seconds, e.g. 120 gives 120000 ms, for the next
          ' transmit start.
          WatchDogTimerInterval = MySettings.WatchDogTimer * 1000
        End If
      Case 1
        Transmitting = True
        If Enablepropnet Then fnSetRXFrequency(txfrequency, 0, GetChannel(txfrequency))
        LurkerModeToolStripMenuItem.Enabled = False
        If MySettings.CatEnable And MySettings.RadioPTT Then
          myrig.DoTX(True)
        End If
        If MySettings.WatchDogEnable And Enablepropnet Then
          TimeOutTimer.Interval = WatchDogTimerInterval
          TimeOutTimer.Start()
        End If

    End Select
    Me.lblStatus.ForeColor = Color.Black
    lblStatus.Text = MsgToString(wParam)

  End Sub
  Private Sub IMDReady(ByVal wParam As Integer, ByVal lParam As Integer)

    If (Not appenabled) Then Exit Sub
    Dim offset As Integer = lParam
    ' Values below 9 are channel numbers; larger values have bit 0x80 cleared, e.g. 0x83 becomes
    ' channel 3.
    If offset < 9 Then
      offset = lParam ' Scope
    ElseIf offset <> 0 Then
      offset = offset Xor &H80 ' Spectrum
    End If

    If (offset < 9) Then
      ' Readings taken at signal levels below 40 are stored as 999, which also keeps the label
      ' unchanged.
      If SigArray(offset) >= 40 Then
        imd(offset) = wParam
      Else
        imd(offset) = 999
      End If

    End If
    If (offset = 0 And imd(0) <> 999 And Not Enablepropnet) Then
      Me.lblStatusIMD.Text = CType(imd(0), String)
    End If

  End Sub
  Private Sub TerminateApplication()

    Application.Exit()

  End Sub
  Private Function LoadDLLS() As Boolean

    Return True
  End Function
  Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Closing is refused while transmitting so the transmission and PTT are not left active.
    If (Transmitting) Then
      MessageBox.Show("Unable to close application while transmitting, please wait", "Unable to close", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      e.Cancel = True
      Exit Sub
    End If
    e.Cancel = False
    PerformExitFunctions()
    Application.Exit()
  End Sub

#End Region

End Class

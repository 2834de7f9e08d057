' Starts up and runs the main window of a beaconing and receiving program that drives a sound-card
' decoding library, a radio-control link and a network reporting client. Main_Load reads the
' settings, checks expiry and required setup, and then configures the nine receive channels,
' timers, rig control, the network client and the window in order, closing the form when either
' check fails. Timer2_Tick does the recurring work once loading has set appenabled: the clock
' label, the transmit countdown that fires SendBeacon, the daily summary-file rollover and
' draining the catch queues to disk. PropNet_AutoID switches the decoder and the UI between Auto
' ID mode (channels 1 to 8 active) and terminal mode (channel 0 only), and the mouse handlers
' retune channels, set notches and run or edit macros.
Imports System.Threading
Imports System.IO
Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Load"

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isAbort = False
        NotifyIcon1.Icon = Me.Icon
        ' Makes the application folder the current directory so relative file paths used later
        ' resolve against it.
        ChDir(Application.StartupPath)
        CheckForIllegalCrossThreadCalls = False
        ' Fixed en-US culture set before any parsing, so CDate of the expiry value here and CDbl
        ' of the frequency label later read the same way on any machine.
        Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", False)
        MenuStrip1.Renderer = New clsMenuRenderer
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        ' The Robot is built only after Read has filled the settings, because it takes its config
        ' file name from them.
        MyRobot = New Robot(clsGlobal.MySettings.FileNameConfig)


        If Now > CDate(clsGlobal.expiredate) Then
            MessageBox.Show("This version has expired, please update to a current version.  Program will terminate", "Expired", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            isAbort = True
        ElseIf clsGlobal.MySettings.PHG = "" Or clsGlobal.MySettings.Callsign = "" Or clsGlobal.MySettings.Grid = "" Then
            SplashScreen1.Hide()
            config.Text = "Setup PNP - " & My.Application.Info.Version.ToString & " " & clsGlobal.MySettings.ConfigFileName
            If config.ShowDialog <> DialogResult.OK Then
                MessageBox.Show("The software has not been setup correctly.  You must configure the program with all the required parameters before it will run properly. The program will now abort and exit", "Configuration error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                isAbort = True
            End If
        End If

        ' Every step below runs only when neither the expiry check nor the setup check set
        ' isAbort; otherwise the form is closed at the Else branch.
        If isAbort = False Then

        Dim arg As Integer

        ' Settings hold these delays in seconds and timers need milliseconds, e.g. a WatchDogTimer
        ' of 30 becomes 30000.
        clsGlobal.WatchDogTimerInterval = clsGlobal.MySettings.WatchDogTimer * 1000
        tmrFirstRun.Interval = clsGlobal.MySettings.SelfDelay * 1000

        clsGlobal.LoadPaletteFile()
        ' Clamps the beacon interval: a value of 0 or below becomes 6 and forces lurker mode, and
        ' anything over 15 becomes 15, e.g. 20 is stored as 15.
        If clsGlobal.MySettings.TXinterval <= 0 Then
            clsGlobal.MySettings.TXinterval = 6
            clsGlobal.MySettings.LurkerMode = True
        End If
        If clsGlobal.MySettings.TXinterval > 15 Then
            clsGlobal.MySettings.TXinterval = 15
        End If

        ChangeColors(Color.FromArgb(clsGlobal.MySettings.BackgroundColor))
        ParagraphMarkersToolStripMenuItem.Checked = clsGlobal.MySettings.ParaMarks


        ' The per-config folder must exist before the cache, summary and catch files below are
        ' read or appended.
        If Directory.Exists(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName) = False Then
            Directory.CreateDirectory(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName)
        End If


        'Load Caching
        Dim tfname As String = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\LivexCache"
        clsGlobal.CatchCache = clsGlobal.LoadArrayList(tfname)
        ' The summary file is named per UTC day with the MMMddyyyy pattern; Timer2_Tick rebuilds
        ' this same name at UTC midnight.
        clsGlobal.CatchListFileName = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\SummaryList" & Date.UtcNow.ToString("MMMddyyyy") & ".bin"
        clsGlobal.LoadCatchList(clsGlobal.CatchListFileName)

        DLLVersion = "PSKCORE Version " & pskcoreLib.fnGetDLLVersion().ToString

        lblVersion.Text = DLLVersion

        stlblVersion.Text = "PNP Version " & Application.ProductVersion
        Panel7.Dock = DockStyle.Fill
        For arg = 0 To 9
            MacroButtons(arg).Text = clsGlobal.MySettings.MacroId(arg)

        Next
        clsGlobal.MySettings.ScanType = clsGlobal.MySettings.ScanType

        ' Channels 0 to 8 each get their own squelch setting, a fixed AFC limit of 100 and their
        ' label colour.
        For arg = 0 To 8
            pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(arg), clsGlobal.MySettings.SquelchResponse, arg)
            pskcoreLib.fnSetAFCLimit(100, arg)
            FreqBuffer(arg).BackColor = clsGlobal.labelColor(arg)
            FreqBuffer(arg).ForeColor = Color.WhiteSmoke
        Next


        NotifyIcon1.Text = "PNP - " & clsGlobal.tband(clsGlobal.MySettings.Band) & " " & clsGlobal.tband1(clsGlobal.MySettings.Band)

        tmpTxInterval = clsGlobal.MySettings.TXinterval
        ' Ticks left until the next beacon: beacons per hour turned into a count, e.g. an interval
        ' of 6 gives 3600 / 6 = 600 plus AdjustTxInterval.
        TXCountDown = (3600 / tmpTxInterval) + clsGlobal.AdjustTxInterval


        SetLurkerMode(clsGlobal.MySettings.LurkerMode)
        Timer1.Enabled = True
        wftimer.Interval = clsGlobal.MySettings.WaterFallSpeed
        wftimer.Enabled = True
        Timer_SigLvel.Enabled = True
        pskcoreLib.fnSetFFTMode(clsGlobal.MySettings.FFTAverage, clsGlobal.MySettings.FFTMaxScale, clsGlobal.MySettings.FFTClip)
        pskcoreLib.fnSetCWIDString(clsGlobal.MySettings.CwID & "  ")
        clsGlobal.SetPTT()

        DoPnpStatus()

        ' AutoReset keeps the self-ID timer firing repeatedly rather than once.
        SelfIdTimer.AutoReset = True
        SelfIdTimer.Start()

        SplashScreen1.Close()
            ' The robot menu check mirrors the Robot's state loaded from its config file.
            mnuEnableRobot.Checked = MyRobot.Enable
        If clsGlobal.MySettings.RadioAutoStart = True Then
            EnableCAT(True)
        End If

        SetWaterfallHeight(clsGlobal.MySettings.wfHeight)

        'Setup the livex stuff
        Dim mypt As String = "user " & clsGlobal.MySettings.Callsign & " pass " & clsGlobal.dovalidationcode(clsGlobal.MySettings.Callsign) & " vers " & Application.ProductName & " " & clsGlobal.AppVersion & " (" & clsGlobal.tband(clsGlobal.MySettings.Band) & ")"
        ' Three host and port pairs from the settings are handed to the client.
        MyLivex = New LivexStuff.clsLivex(mypt, clsGlobal.MySettings.Host1, clsGlobal.MySettings.port1, clsGlobal.MySettings.Host2, clsGlobal.MySettings.port2, clsGlobal.MySettings.Host3, clsGlobal.MySettings.port3)
        MyLivex.LogFileName = clsGlobal.UserDir & "\LivexLogger.txt"
        ' The first-run timer is started only now, after the network client exists, and fires
        ' after SelfDelay seconds.
        tmrFirstRun.Enabled = True

        StartSoundCards()

            ' Restores the saved window geometry; only negative Top or Left is corrected, to 100,
            ' so a saved position off the top or left edge comes back on screen.
            Me.Top = clsGlobal.MySettings.Top
            Me.Left = clsGlobal.MySettings.Left
            Me.Width = clsGlobal.MySettings.Width
            Me.Height = clsGlobal.MySettings.Height
        If Me.Top < 0 Then Me.Top = 100
        If Me.Left < 0 Then Me.Left = 100
        ' Opens the gate that Timer2_Tick checks, so its periodic work does not run until loading
        ' is complete.
        appenabled = True

            mnuOptionsHideWaterFall.Checked = clsGlobal.MySettings.HideWaterfall
            pnlDisplay.Visible = Not clsGlobal.MySettings.HideWaterfall
            If clsGlobal.MySettings.HideWaterfall = True Then
                mnuOptionsHideWaterFall.Text = "Show Waterfall"
            Else
                mnuOptionsHideWaterFall.Text = "Hide Waterfall"
            End If
        Else
            Me.Close()

        End If

    End Sub


    Private Function CheckConfiguration() As Boolean

        ' Stricter than the check in Main_Load: needs Callsign, Grid, CwID and Preamble all
        ' non-empty, and with And every test is evaluated.
        CheckConfiguration = (clsGlobal.MySettings.Callsign <> "") And (clsGlobal.MySettings.Grid <> "") And (clsGlobal.MySettings.CwID <> "") And (clsGlobal.MySettings.Preamble <> "")


    End Function

#End Region

#Region "Form utility functions"
    Private Sub DoPnpStatus()

        ' Builds the status line by concatenating the six parts GetLabelStatus derives from PHG
        ' and band, with the transceiver part shown in the title instead.
        LabelStatus = GetLabelStatus(clsGlobal.MySettings.PHG, clsGlobal.MySettings.Band)

        pnpStatus.Text = ""
        Me.Text = "PNP - " & clsGlobal.MySettings.ConfigFileName & ": " & LabelStatus.xcvr

        pnpStatus.Text += LabelStatus.Stream
        pnpStatus.Text += LabelStatus.rate
        pnpStatus.Text += LabelStatus.power
        pnpStatus.Text += LabelStatus.gain
        pnpStatus.Text += LabelStatus.Alt
        pnpStatus.Text += LabelStatus.ant


        ' Robot button colour reflects whether the Robot is enabled: green when on, gray when off.
        If MyRobot.Enable Then
            btnRobot.ForeColor = Color.Green
        Else
            btnRobot.ForeColor = Color.Gray
        End If


    End Sub

#End Region

#Region "Exit Menu Item"

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

#End Region

#Region "Rig Control"

    Private Sub Radio_OnModes(ByVal modes As String()) Handles myrig.OnModeList
        cboRadioModes.Items.Clear()
        cboRadioModes.Items.AddRange(modes)
        ' Keeps the rig's mode list globally as well as in the combo box.
        clsGlobal.RadioModeList = modes
    End Sub

    Private Sub EnableCAT(ByVal state As Boolean)

        If state = True Then


            ' Radio setting 0 selects the Commander interface; any other value selects HRD, and
            ' the matching client path is picked from that choice.
            If clsGlobal.MySettings.Radio = 0 Then
                myrig.InterfaceType = clsRigDDE.enuInterFaceType.INTER_CMDR
            Else
                myrig.InterfaceType = clsRigDDE.enuInterFaceType.INTER_HRD
            End If


            Dim tmpPath As String
            If myrig.InterfaceType = clsRigDDE.enuInterFaceType.INTER_CMDR Then
                tmpPath = clsGlobal.MySettings.RadioClientCmdr
            Else
                tmpPath = clsGlobal.MySettings.RadioClientHrd
            End If

            Dim clientname As String = System.IO.Path.GetFileName(tmpPath)
            ' Process name is the file name up to its first dot, used to see if the rig client is
            ' already running.
            Dim clientprogramname As String = clientname.Split("."c)(0)


            ' On enabling, a client that is not running is launched minimized; if its path is
            ' missing the method returns before any CAT state changes.
            If clsGlobal.IsProcessRunning(clientprogramname) = False And state = True Then
                If File.Exists(tmpPath) = False Then
                    MessageBox.Show("The path to the radio client does not exist." & vbCrLf & tmpPath)
                    Exit Sub
                End If
            Dim myfilenfo As New ProcessStartInfo(tmpPath)
            myfilenfo.WindowStyle = ProcessWindowStyle.Minimized
            Process.Start(myfilenfo)
            Dim timer As DateTime = DateTime.Now
            Dim timespan As TimeSpan = DateTime.Now.Subtract(timer)
            ' Waits 15 seconds for the client to start while DoEvents keeps the UI responsive;
            ' Seconds is the seconds component, which is enough for a wait under a minute.
            Do While timespan.Seconds < 15
                Application.DoEvents()
                timespan = DateTime.Now.Subtract(timer)
            Loop
        End If

        End If

        ' Stores and shows the new CAT state, and locks the radio group in the setup dialog while
        ' CAT is on.
        clsGlobal.MySettings.CatEnable = state
        cbCatEnable.Checked = state
        lblMode.Visible = state
        lblfreq.Visible = state
        config.gbRadio.Enabled = Not state

        myrig.Connect(state, Me)

    End Sub
    Private Sub cbCatEnable_Click(sender As System.Object, e As System.EventArgs) Handles cbCatEnable.Click

        ' Toggles from the stored setting, not from the checkbox, so the checkbox is reset to
        ' match inside EnableCAT.
        EnableCAT(Not clsGlobal.MySettings.CatEnable)

    End Sub

#End Region

#Region "Things that occur at one second intervals"

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Does nothing until Main_Load has finished, and while the tray restore below holds
        ' appenabled False.
        If appenabled = False Then Exit Sub

        If clsGlobal.MySettings.ShowUTC = True Then
            lblDateTime.Text = Date.UtcNow.ToString(clsGlobal.DATEFORMAT) + " UTC"
        Else
            lblDateTime.Text = Now.ToString(clsGlobal.DATEFORMAT) + " Lcl"
        End If


        ' Counts down only in Auto ID mode with lurker mode off; at zero SendBeacon runs, and this
        ' method itself reloads the count only after it has passed -40.
        If clsGlobal.Enablepropnet And appenabled = True AndAlso clsGlobal.MySettings.LurkerMode = False Then
            TXCountDown -= 1
            lblTimeToTX.Text = TXCountDown.ToString
            If TXCountDown = 0 Then
                SendBeacon()

            ElseIf TXCountDown < -40 Then
                TXCountDown = (3600 / tmpTxInterval) + clsGlobal.AdjustTxInterval

            End If
        End If

        ' Rollover happens only on a tick that lands on second 1 of 00:00 UTC; the new day's file
        ' name is built and the in-memory summary list is emptied.
        If (Date.UtcNow.Hour = 0) And (Date.UtcNow.Minute = 0) And (Date.UtcNow.Second = 1) Then
            clsGlobal.CatchListFileName = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\SummaryList" & Date.UtcNow.ToString("MMMddyyyy") & ".bin"
            clsGlobal.CatchList.Clear()
        End If


        Dim tmpFileName As String
        Dim mycatchstring As String
        ' At most one entry per queue is written to disk each tick, so bursts drain over several
        ' ticks.
        If CatchQueue.Count > 0 Then
            tmpFileName = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\CatchList"
            mycatchstring = CatchQueue.Dequeue()
            clsGlobal.AppendToFile(tmpFileName, mycatchstring)

        End If
        If PartialQueue.Count > 0 Then
            tmpFileName = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\PartialList"
            mycatchstring = PartialQueue.Dequeue()
            clsGlobal.AppendToFile(tmpFileName, mycatchstring)

        End If
        GC.Collect()
    End Sub

#End Region

#Region "Show Radio Modes"
    ''' <summary>
    ''' Swaps the mode label for the mode combo box; committing a selection swaps them back.
    ''' </summary>
    Private Sub lblmode_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMode.DoubleClick

        lblMode.Visible = False
        cboRadioModes.Visible = True


    End Sub

    Private Sub cboRadioModes_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRadioModes.SelectionChangeCommitted
        cboRadioModes.Visible = False
        lblMode.Visible = True
        Dim tmpMode As String


        tmpMode = CStr(cboRadioModes.SelectedItem)
        ' Sends the current label frequency divided by 1000 with the chosen mode, e.g. "14070000"
        ' is sent as "14070".
        myrig.SendData(CStr(CDbl(lblfreq.Text) / 1000), tmpMode)

    End Sub

#End Region

#Region "Close down notify icon"
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Under Mono, Show raises Resize while the form still reads as minimized, and Main_Resize
        ' would hide it again: Main_Resize is held off until the state is Normal.
        appenabled = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        appenabled = True
        NotifyIcon1.Visible = False

    End Sub


    ''' <summary>
    ''' Restores the window to normal from the tray before closing it.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        NotifyIcon1.Visible = False
        Me.Close()

    End Sub

#End Region

    Private Sub CRCCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CRCCheckToolStripMenuItem.Click

        CRCChecker.Show()

    End Sub

    Private Sub PropNet_AutoID(ByVal state As Boolean)

        ' True shows the Auto ID layout and False the terminal layout; the menu check shows the
        ' opposite of state.
        layout2.Visible = state
        Panel7.Visible = Not state
        ModeToolStripMenuItem.Visible = Not state
        DisablePropnetToolStripMenuItem.Checked = Not state

        If state = False Then
            Dim X As Integer

            ' Terminal mode turns off receive channels 1 to 8 and leaves channel 0 as the only
            ' decoder.
            For X = 1 To 8
                pskcoreLib.fnEnableRXChannel(X, 0)
                pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(X), clsGlobal.MySettings.SquelchResponse, X)
            Next
            lblTimeToTX.Text = ""
            lblRobotStatus.Text = ""
            NotifyIcon1.Text = "PNP - Terminal Mode "
            Me.Text = "PNP - Terminal Mode "

            ' Channel 0 output and level meter are routed to the terminal-mode controls.
            RXBuffer(0) = RxBuf

            MMLevel(0) = smeter9
            mnuTXPropNetID.Enabled = False
            mnuLockTX.Visible = True

            ' With TX locked to RX, transmit follows the channel 0 receive frequency.
            If lockTXRX = True Then
                clsGlobal.txfrequency = FreqArray(0)
            End If
            pskcoreLib.fnSetTXFrequency(clsGlobal.txfrequency)
            pnpStatus.Visible = False
            btnID.Visible = False
            SelfidToolStripMenuItem.Visible = False
            ClearRXBufferToolStripMenuItem.Visible = True
            ClearTXBufferToolStripMenuItem.Visible = True
            pnlServer1.BackColor = Color.LightGray
            ' Channel 0 gets a wider AFC limit of 300 in terminal mode, against 100 in Auto ID
            ' mode.
            pskcoreLib.fnSetAFCLimit(300, 0)
            DisablePropnetToolStripMenuItem.Text = "Enable Auto ID Mode"
            btnQSO.Text = "Auto ID Mode (F4)"
            pnlDisplay.Visible = True


            Timer_SigLvel.Enabled = False
        Else
            Dim tmp As Integer
            ' Auto ID mode re-enables channels 1 to 8 with AFC limit 100 and their squelch.
            For tmp = 1 To 8
                pskcoreLib.fnEnableRXChannel(tmp, 1)
                pskcoreLib.fnSetAFCLimit(100, tmp)
                pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(tmp), clsGlobal.MySettings.SquelchResponse, tmp)
            Next
            NotifyIcon1.Text = "PNP - " & clsGlobal.tband(clsGlobal.MySettings.Band) & " " & clsGlobal.tband1(clsGlobal.MySettings.Band)
            DoPnpStatus()
            RXBuffer(0) = RxBuf0
            MMLevel(0) = smeter0
            lblRobotStatus.Text = "Robot Log"
            lblStatusIMD.Text = ""
            ClearRXBufferToolStripMenuItem.Visible = False
            ClearTXBufferToolStripMenuItem.Visible = False
            SelfidToolStripMenuItem.Visible = True
            mnuTXPropNetID.Enabled = True
            mnuLockTX.Visible = False

            ' Calls the PSK31 menu handler directly to return to PSK31 when entering Auto ID mode.
            PSK31ToolStripMenuItem_Click(PSK31ToolStripMenuItem, Nothing)

            pnpStatus.Visible = True
            DisablePropnetToolStripMenuItem.Text = "Enable QSO Mode"
            btnQSO.Text = "QSO Mode (F4)"
            ' Transmit frequency returns to the stored setting, then a self-ID is sent.
            clsGlobal.txfrequency = clsGlobal.MySettings.TXFreq
            btnID.Visible = True
            pnlDisplay.Visible = Not clsGlobal.MySettings.HideWaterfall
            SelfId()
            Timer_SigLvel.Enabled = True
        End If


    End Sub
    ''' <summary>
    ''' Menu item and btnQSO share this handler; the flag also gates the beacon countdown in
    ''' Timer2_Tick.
    ''' </summary>
    Private Sub DisablePropnetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisablePropnetToolStripMenuItem.Click, btnQSO.Click
        clsGlobal.Enablepropnet = Not clsGlobal.Enablepropnet

        PropNet_AutoID(clsGlobal.Enablepropnet)

    End Sub


    Private Sub waterfall_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles scalebox.MouseUp, waterfall.MouseUp
        'Convert X coordinate to 0 to 11025 Hz (or adj to bandwidth setting
        'of PC sound device.  
        Dim freq As Integer
        Dim channel As Integer
        Dim cursrf As Integer
        Dim newwidth As String



        ' Scales the click position to audio frequency, e.g. X = 500 on a 1000-pixel-wide control
        ' with a bandwidth of 11025 gives 5512 Hz.
        freq = e.Location.X * clsGlobal.wfBandWidth / sender.Width 'Convert X coordinate to 0 to 11025 Hz
        channel = clsGlobal.GetChannel(freq)
        cursrf = clsGlobal.Notches(channel).WidthFreq


        ' Shift with left click edits the notch of the channel under the cursor in either mode; a
        ' width of 0 disables it and non-numeric input changes nothing.
        If e.Button = Windows.Forms.MouseButtons.Left And (ModifierKeys And Keys.Shift) <> 0 Then
            ' If a left click then set a new notch frequency
            Dim tmp As String = "A notch will be set at " & freq.ToString & " Hz.  Select a width for this notch, 0 to disable"
            newwidth = InputBox(tmp, "Notches", cursrf.ToString)
            If IsNumeric(newwidth) Then
                cursrf = CInt(newwidth)
                If cursrf = 0 Then
                    clsGlobal.Notches(channel).Enabled = False
                Else
                    clsGlobal.Notches(channel).CenterFreq = freq
                    clsGlobal.Notches(channel).WidthFreq = cursrf
                    clsGlobal.Notches(channel).Enabled = True
                    pskcoreLib.fnSetRXFrequency(500, clsGlobal.MySettings.AFCWidth, channel)
                End If
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Left And clsGlobal.Enablepropnet = False And (ModifierKeys And Keys.Shift) = 0 Then
            pskcoreLib.fnSetRXFrequency(freq, clsGlobal.MySettings.AFCWidth, 0)
            FreqArray(0) = freq
            If lockTXRX = True Then
                clsGlobal.txfrequency = freq
            End If
            pskcoreLib.fnSetTXFrequency(clsGlobal.txfrequency)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' Right click toggles how the waterfall is painted.
            WaterfallPaintType = Not WaterfallPaintType
        End If
    End Sub


    Private Sub btnMacro0_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnMacro0.MouseUp, btnMacro1.MouseUp, btnMacro2.MouseUp, btnMacro3.MouseUp, btnMacro4.MouseUp, btnMacro5.MouseUp, btnMacro6.MouseUp, btnMacro7.MouseUp, btnMacro8.MouseUp, btnMacro9.MouseUp

        'Convert our tag into our button index default position
        Dim index As Integer = CInt(sender.Tag) + clsGlobal.MySettings.MacroIndex

        If e.Button = Windows.Forms.MouseButtons.Right Then
            'Show the editor so we can edit
            MacroEditor.ButtonTag = index
            MacroEditor.MacroText = clsGlobal.MySettings.MacroText(index)
            MacroEditor.ButtonText = clsGlobal.MySettings.MacroId(index)

            ' After OK the button text is re-read from the settings, so it shows whatever the
            ' editor left for this index.
            If MacroEditor.ShowDialog() = Windows.Forms.DialogResult.OK Then
                'Update our button text
                sender.Text = clsGlobal.MySettings.MacroId(index)
            End If

        Else
            'Execute the macro command
            CompileMacro(index)
            ' Focus returns to the transmit buffer after the macro is compiled.
            TXBuf.Focus()

        End If
    End Sub
End Class

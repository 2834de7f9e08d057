Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's real Main behind the expiry check: Main_Load is never run (its Load
''' handler is taken off before the form is shown), and what Main_Load does after the check is
''' done here, in its order, with the program's own members. Each test gets a fresh user folder.
''' </summary>
Public Module Harness
    ''' <summary>
    ''' The flags cover public and non-public, instance and static members, so one lookup reaches
    ''' private fields, handlers and shared members alike.
    ''' </summary>
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A fresh user folder holding a settings file with these key=value lines.</summary>
    Public Sub NewUserDir(ParamArray settings() As String)
        ' The "N" format gives 32 hex digits without hyphens. The path ends in "/" because callers
        ' append file names straight onto it.
        clsGlobal.UserDir = Path.Combine(Path.GetTempPath(), "pnp-test-" & Guid.NewGuid.ToString("N")) & "/"
        Directory.CreateDirectory(clsGlobal.UserDir)
        File.WriteAllLines(clsGlobal.UserDir & "PNP.cfg", settings)
    End Sub

    ''' <summary>
    ''' GetMethod looks up by name alone, so an overloaded name raises AmbiguousMatchException. The
    ''' args must also match the method's parameters in count and type.
    ''' </summary>
    Public Function CallPrivate(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType.GetMethod(name, Flags).Invoke(o, args)
    End Function

    ''' <summary>A private field, or a WithEvents field (a property in the compiled form).</summary>
    Public Function GetPrivate(ByVal o As Object, ByVal name As String) As Object
        Dim f As FieldInfo = o.GetType.GetField(name, Flags)
        ' A VB WithEvents variable compiles to a property over a hidden field, so a failed field
        ' lookup falls back to the property. A name matching neither throws
        ' NullReferenceException.
        If f Is Nothing Then Return o.GetType.GetProperty(name, Flags).GetValue(o)
        Return f.GetValue(o)
    End Function

    Public Sub SetPrivate(ByVal o As Object, ByVal name As String, ByVal value As Object)
        Dim f As FieldInfo = o.GetType.GetField(name, Flags)
        If f Is Nothing Then
            o.GetType.GetProperty(name, Flags).SetValue(o, value)
        Else
            f.SetValue(o, value)
        End If
    End Sub

    ''' <summary>Runs act on the first form of type T other than Main once it shows (from inside its modal loop).</summary>
    Public Function WhenOpen(Of T As Form)(ByVal act As Action(Of T)) As Timer
        ' A Windows Forms timer ticks from whatever message loop is running, including a modal
        ' dialog's loop. That lets it reach a form opened with ShowDialog while the opening call
        ' is still blocked.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Only a visible form counts, and Main is excluded in case T is a
                                ' type that Main also is.
                                Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(x) x.Visible AndAlso Not TypeOf x Is Main)
                                If f Is Nothing Then Exit Sub
                                ' The timer is stopped before act runs, so act runs at most once
                                ' even if it takes longer than 50 ms.
                                tm.Stop()
                                act(f)
                            End Sub
        tm.Start()
        Return tm
    End Function

    ''' <summary>Opens a view, reads its lines (with the filter box set as asked) and closes it.</summary>
    Public Function ReadView(ByVal open As Action, Optional ByVal filter As Boolean = False) As String()
        Dim shown() As String = Nothing
        ' The Using block disposes the timer once open returns. If no Viewer has shown by then,
        ' the function returns Nothing.
        Using WhenOpen(Of Viewer)(Sub(v)
                                      v.cbFilter.Checked = filter
                                      shown = v.TextBox1.Lines
                                      v.Close()
                                  End Sub)
            open()
        End Using
        Return shown
    End Function

    ''' <summary>Runs the form's message loop for ms milliseconds or until done() holds.</summary>
    Public Function Pump(ByVal ms As Integer, Optional ByVal done As Func(Of Boolean) = Nothing) As Boolean
        Dim start As Integer = Environment.TickCount
        Do While Environment.TickCount - start < ms
            ' DoEvents lets Windows Forms timers, BeginInvoke calls and paint messages run on this
            ' thread while the test waits.
            Application.DoEvents()
            If done IsNot Nothing AndAlso done() Then Return True
            Threading.Thread.Sleep(5)
        Loop
        ' A final check counts a condition that became true during the last sleep. With no done,
        ' the function waits the full time and returns False.
        Return done IsNot Nothing AndAlso done()
    End Function

    ''' <summary>
    ''' Creates and shows Main with settings for N0CALL in FN42AA (plus any given lines), then does
    ''' the part of Main_Load after the expiry check.
    ''' </summary>
    Public Function StartMain(ParamArray extra() As String) As Main
        ' SelfDelay=3600 gives tmrFirstRun a 3,600,000 ms interval, so no first ID fires during a
        ' test unless the extra lines set a shorter delay.
        Dim lines As New List(Of String) From {"Callsign=N0CALL", "Grid=FN42AA", "PHG=PHG5130", "LivexEnable=False", "SelfDelay=3600"}
        lines.AddRange(extra)
        NewUserDir(lines.ToArray)
        ' These shared fields would otherwise carry state over from the previous test. Tests run
        ' one at a time, as the assembly attribute above requires.
        clsGlobal.Enablepropnet = True
        clsGlobal.Transmitting = False
        clsGlobal.CatchCache.Clear()
        clsGlobal.CatchList.Clear()
        clsGlobal.AppPath = AppDomain.CurrentDomain.BaseDirectory
        Dim m As New Main
        ' Form keeps its Load event under a private static Object key. It is found as the static
        ' Object field whose name contains LOAD once underscores are dropped and case is ignored.
        Dim loadKey As Object = GetType(Form).GetFields(Flags).First(Function(f) f.IsStatic AndAlso f.FieldType Is GetType(Object) AndAlso f.Name.ToUpper.Replace("_", "").Contains("LOAD")).GetValue(Nothing)
        Dim events As System.ComponentModel.EventHandlerList = GetType(System.ComponentModel.Component).GetProperty("Events", Flags).GetValue(m)
        ' Removing the whole stored delegate before Show means Show raises Load with no handler,
        ' so Main_Load never runs.
        events.RemoveHandler(loadKey, events(loadKey))
        m.Show()
        ' Main_Load up to the check
        m.isAbort = False
        m.NotifyIcon1.Icon = m.Icon
        Windows.Forms.Form.CheckForIllegalCrossThreadCalls = False
        ' An en-US culture fixes number and date formatting for everything parsed or shown after
        ' this point.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US", False)
        m.MenuStrip1.Renderer = New clsMenuRenderer
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        m.MyRobot = New Robot(clsGlobal.MySettings.FileNameConfig)
        ' Main_Load after the check
        clsGlobal.WatchDogTimerInterval = clsGlobal.MySettings.WatchDogTimer * 1000
        m.tmrFirstRun.Interval = clsGlobal.MySettings.SelfDelay * 1000
        clsGlobal.LoadPaletteFile()
        ' TXinterval is kept between 1 and 15 IDs per hour. Zero or less falls back to 6 and
        ' lurker mode, and 20 becomes 15.
        If clsGlobal.MySettings.TXinterval <= 0 Then
            clsGlobal.MySettings.TXinterval = 6
            clsGlobal.MySettings.LurkerMode = True
        End If
        If clsGlobal.MySettings.TXinterval > 15 Then clsGlobal.MySettings.TXinterval = 15
        CallPrivate(m, "ChangeColors", Color.FromArgb(clsGlobal.MySettings.BackgroundColor))
        m.ParagraphMarkersToolStripMenuItem.Checked = clsGlobal.MySettings.ParaMarks
        Directory.CreateDirectory(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName)
        clsGlobal.CatchCache = clsGlobal.LoadArrayList(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\LivexCache")
        ' The catch list file is named from today's UTC date, as month abbreviation, day and year,
        ' so each UTC day gets its own list.
        clsGlobal.CatchListFileName = clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\SummaryList" & Date.UtcNow.ToString("MMMddyyyy") & ".bin"
        clsGlobal.LoadCatchList(clsGlobal.CatchListFileName)
        SetPrivate(m, "DLLVersion", "PSKCORE Version " & pskcoreLib.fnGetDLLVersion().ToString)
        m.lblVersion.Text = GetPrivate(m, "DLLVersion")
        m.stlblVersion.Text = "PNP Version " & Application.ProductVersion
        m.Panel7.Dock = DockStyle.Fill
        Dim buttons() As Button = GetPrivate(m, "MacroButtons")
        ' The ten macro buttons take their captions from MacroId 0 to 9.
        For arg As Integer = 0 To 9
            buttons(arg).Text = clsGlobal.MySettings.MacroId(arg)
        Next
        clsGlobal.MySettings.ScanType = clsGlobal.MySettings.ScanType
        Dim freqs() As Label = GetPrivate(m, "FreqBuffer")
        ' Each of the nine channels gets its own squelch, an AFC limit of 100 and its label
        ' colours.
        For arg As Integer = 0 To 8
            pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(arg), clsGlobal.MySettings.SquelchResponse, arg)
            pskcoreLib.fnSetAFCLimit(100, arg)
            freqs(arg).BackColor = clsGlobal.labelColor(arg)
            freqs(arg).ForeColor = Color.WhiteSmoke
        Next
        m.NotifyIcon1.Text = "PNP - " & clsGlobal.tband(clsGlobal.MySettings.Band) & " " & clsGlobal.tband1(clsGlobal.MySettings.Band)
        SetPrivate(m, "tmpTxInterval", clsGlobal.MySettings.TXinterval)
        ' The countdown is 3600 seconds divided by the IDs per hour, plus AdjustTxInterval. For
        ' example, TXinterval 6 gives CInt(600) = 600 before the adjustment.
        SetPrivate(m, "TXCountDown", CInt(3600 / clsGlobal.MySettings.TXinterval) + clsGlobal.AdjustTxInterval)
        CallPrivate(m, "SetLurkerMode", clsGlobal.MySettings.LurkerMode)
        m.Timer1.Enabled = True
        m.wftimer.Interval = clsGlobal.MySettings.WaterFallSpeed
        m.wftimer.Enabled = True
        m.Timer_SigLvel.Enabled = True
        pskcoreLib.fnSetFFTMode(clsGlobal.MySettings.FFTAverage, clsGlobal.MySettings.FFTMaxScale, clsGlobal.MySettings.FFTClip)
        pskcoreLib.fnSetCWIDString(clsGlobal.MySettings.CwID & "  ")
        clsGlobal.SetPTT()
        CallPrivate(m, "DoPnpStatus")
        Dim selfIdTimer As Timers.Timer = GetPrivate(m, "SelfIdTimer")
        selfIdTimer.AutoReset = True
        selfIdTimer.Start()
        m.mnuEnableRobot.Checked = m.MyRobot.Enable
        If clsGlobal.MySettings.RadioAutoStart Then CallPrivate(m, "EnableCAT", True)
        CallPrivate(m, "SetWaterfallHeight", clsGlobal.MySettings.wfHeight)
        ' The login line has the shape "user CALL pass CODE vers PNP VERSION (BAND)". The code
        ' comes from dovalidationcode for the callsign.
        Dim mypt As String = "user " & clsGlobal.MySettings.Callsign & " pass " & clsGlobal.dovalidationcode(clsGlobal.MySettings.Callsign) & " vers PNP " & clsGlobal.ParseVersion(FileVersionInfo.GetVersionInfo(GetType(Main).Assembly.Location).ProductVersion) & " (" & clsGlobal.tband(clsGlobal.MySettings.Band) & ")"
        m.MyLivex = New LivexStuff.clsLivex(mypt, clsGlobal.MySettings.Host1, clsGlobal.MySettings.port1, clsGlobal.MySettings.Host2, clsGlobal.MySettings.port2, clsGlobal.MySettings.Host3, clsGlobal.MySettings.port3)
        m.MyLivex.LogFileName = clsGlobal.UserDir & "\LivexLogger.txt"
        ' The first-run timer starts only now, after its interval was set from SelfDelay above.
        m.tmrFirstRun.Enabled = True
        CallPrivate(m, "StartSoundCards")
        m.appenabled = True
        m.mnuOptionsHideWaterFall.Checked = clsGlobal.MySettings.HideWaterfall
        m.pnlDisplay.Visible = Not clsGlobal.MySettings.HideWaterfall
        m.mnuOptionsHideWaterFall.Text = If(clsGlobal.MySettings.HideWaterfall, "Show Waterfall", "Hide Waterfall")
        ' A short pump lets the messages queued by Show and the timers just started run before the
        ' test begins.
        Pump(100)
        Return m
    End Function

    ''' <summary>Stops the modem stand-in and closes the form without the exit functions.</summary>
    Public Sub StopMain(ByVal m As Main)
        ' Transmission and the sound card are stopped before Dispose, and Transmitting is cleared,
        ' so the next test starts from an idle modem.
        pskcoreLib.fnAbortTX()
        pskcoreLib.fnStopSoundCard()
        m.appenabled = False
        clsGlobal.Transmitting = False
        m.Dispose()
    End Sub
End Module

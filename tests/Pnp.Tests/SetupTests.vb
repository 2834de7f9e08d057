''' <summary>
''' These tests open the config dialog, either modal from Main's menu through WhenOpen or modeless
''' through OpenConfig, change its controls and check what OK, Cancel and the Leave, Update and
''' double-click handlers write to MySettings, the config file and the globals. OpenConfig must
''' write and read the settings before the dialog is built, so the dialog loads from those lines.
''' CloseBoxLater lets a test get past a refusal message box that would otherwise block. Tests that
''' change shared globals restore them, and every dialog is disposed in Finally.
''' </summary>
Public Class SetupTests
    ''' <summary>Closes the message box titled title once it shows (from inside its modal loop).</summary>
    Private Shared Function CloseBoxLater(ByVal title As String) As Timer
        ' A WinForms timer ticks on the UI thread, and the message box's own modal loop keeps
        ' dispatching those ticks, so the box can be found and closed from inside that loop.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = title)
                               If box Is Nothing Then Exit Sub
                               ' The timer is stopped before closing, so the box is closed only
                               ' once. A still-enabled timer afterwards shows that no box with
                               ' that title ever appeared.
                               t.Stop()
                               box.Close()
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>A dialog loaded from the settings file holding these lines, shown modeless.</summary>
    Private Shared Function OpenConfig(ParamArray settings() As String) As config
        NewUserDir(settings)
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        Dim c As New config
        ' Shown modeless so that Show returns and the test can work the controls itself.
        c.Show()
        Return c
    End Function

    <Fact>
    Public Sub F2SetupStoresWritesAndApplies()
        Dim m As Main = StartMain()
        Try
            ' Cancel leaves the settings alone and the next opening shows them again.
            WhenOpen(Of config)(Sub(c)
                                    c.edcall.Text = "W1AW"
                                    ' Cancel must leave the callsign as loaded, and the next
                                    ' opening must show N0CALL again.
                                    c.btnCancel.PerformClick()
                                End Sub)
            m.QuickSetupToolStripMenuItem.PerformClick()
            Assert.Equal("N0CALL", clsGlobal.MySettings.Callsign)
            Dim shown As String = Nothing
            WhenOpen(Of config)(Sub(c)
                                    shown = c.edcall.Text
                                    ' The lower-case call and grid are saved upper-cased. Power
                                    ' 25, height 40, gain 6 and direction index 2 are expected to
                                    ' give PHG5262.
                                    c.edcall.Text = "n0call"
                                    c.txtgrid1.Text = "FN42aa"
                                    c.txtrfout1.Text = "25"
                                    c.txtAntHeight1.Text = "40"
                                    c.txtGain1.Text = "6"
                                    c.cboAntDir1.SelectedIndex = 2
                                    ' TX at 1000 Hz moves the TX channel to index 4 and shows up
                                    ' in the status line; the second radio option is saved as
                                    ' Radio=1.
                                    c.udTxFreq.Value = 1000
                                    c.rbHRD.Checked = True
                                    c.btnOK.PerformClick()
                                End Sub)
            m.QuickSetupToolStripMenuItem.PerformClick()
            Assert.Equal("N0CALL", shown)
            Assert.Contains("Auto ID Stream: +1000 Hz", m.pnpStatus.Text)
            Assert.Equal(4, clsGlobal.GetChannel(1000))
            Assert.Equal(1000, clsGlobal.txfrequency)
            ' A fresh instance is read from disk, proving OK wrote the file.
            clsGlobal.MySettings = New tsetting
            clsGlobal.MySettings.Read(clsGlobal.UserDir)
            Assert.Equal("N0CALL", clsGlobal.MySettings.Callsign)
            Assert.Equal("FN42AA", clsGlobal.MySettings.Grid)
            Assert.Equal("PHG5262", clsGlobal.MySettings.PHG)
            Assert.Equal(1000, clsGlobal.MySettings.TXFreq)
            Assert.Equal(1, clsGlobal.MySettings.Radio)
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub EverySettingSurvivesLoadAndOK()
        Dim lines() As String = {"Callsign=W1AW", "Grid=FN31PR", "PHG=PHG2134", "RFOutput=4", "AntHeight=20", "AntGain=3", "AntDir=4",
            "Altitude=150", "CwID=W1AW", "Band=10", "TXFreq=1200", "TXinterval=4", "ScanType=2", "PTTPortName=NONE", "RTS=False", "DTR=True",
            "DeviceIn=1", "DeviceOut=2", "EnableCWID=True", "LivexEnable=False", "Host2=127.0.0.1", "port2=2000", "BusyDelay=2",
            "DCDAboveBelow=True", "WaterFallSpeed=50", "AFCWidth=30", "wfHeight=150", "Preamble=PN PN", "SelfDelay=20",
            "EnableMarquee=True", "WatchDogEnable=False", "WatchDogTimer=60", "ShowUTC=False", "SquelchResponse=120", "FFTAverage=3",
            "FFTMaxScale=40", "FFTClip=5", "FFTLog=False", "PalFile=Blue", "PalPF=0.5", "PropNetMap=3", "FirstName=Hiram",
            "LastName=Dalton", "Address=12 Elm St", "State=WA", "Zip=98101", "QTH=Newington", "Email=w1aw@example.org", "Radio=1", "RadioClientHrd=/opt/hrd.exe", "RadioAutoStart=True", "RadioPTT=True"}
        ' The anchor frequencies are global, so they are saved here and restored in Finally.
        Dim anchors As String = clsGlobal.GetAnchorFreqs
        Dim c As config = OpenConfig(lines)
        Try
            ' Anchor box 14 maps to taFreq index 13.
            c.txtBand14.Text = "14.1"
            c.cboBand1.Text = "11m"
            CallPrivate(c, "cboBand1_Leave", c.cboBand1, EventArgs.Empty)
            ' Typing 11m into the band box is replaced on Leave by tband1 entry 10.
            Assert.Equal(clsGlobal.tband1(10), c.cboBand1.Text)
            c.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, c.DialogResult)
            Dim written() As String = File.ReadAllLines(clsGlobal.MySettings.FileNameConfig)
            ' Every loaded line must be written back unchanged after OK.
            For Each l As String In lines
                Assert.Contains(l, written)
            Next
            Assert.Equal(14.1!, clsGlobal.taFreq(13))
            Assert.Contains("AnchorFreqs=" & clsGlobal.GetAnchorFreqs, written)
        Finally
            clsGlobal.SetAnchorFreqs(anchors)
            c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so "100 W" gives 100 for RFOutput.
    ''' </summary>
    <Theory>
    <InlineData("0.5", "5", "0", 8, "PHG1008")>
    <InlineData("100 W", "160", "12", 7, "PHG9497")>
    Public Sub PHGFromPowerHeightGainDirection(power As String, height As String, gain As String, dir As Integer, phg As String)
        Dim c As config = OpenConfig("Callsign=N0CALL", "Grid=FN42AA")
        Try
            c.txtrfout1.Text = power
            c.txtAntHeight1.Text = height
            c.txtGain1.Text = gain
            c.cboAntDir1.SelectedIndex = dir
            ' Leave on any PHG field recomputes the code before OK saves it.
            CallPrivate(c, "PHGField_Leave", c.txtrfout1, EventArgs.Empty)
            c.btnOK.PerformClick()
            Assert.Equal(phg, clsGlobal.MySettings.PHG)
            Assert.Equal(CSng(Val(power)), clsGlobal.MySettings.RFOutput)
        Finally
            c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' An empty call or a four-character grid is refused with a message box titled after the field.
    ''' </summary>
    <Theory>
    <InlineData("", "FN42AA", "Call Sign")>
    <InlineData("N0CALL", "FN42", "Grid Locator")>
    Public Sub ImplausibleCallOrGridIsRefused(ByVal callsign As String, ByVal grid As String, ByVal box As String)
        Dim c As config = OpenConfig("Callsign=W1AW", "Grid=FN31PR")
        Try
            c.edcall.Text = callsign
            c.txtgrid1.Text = grid
            Dim t As Timer = CloseBoxLater(box)
            c.btnOK.PerformClick()
            ' A stopped timer means the box appeared and was closed.
            Assert.False(t.Enabled)
            Assert.NotEqual(DialogResult.OK, c.DialogResult)
            Assert.Equal("W1AW", clsGlobal.MySettings.Callsign)
            ' The file was written without PHG=, so its absence shows that the refused OK did not
            ' save.
            Assert.False(File.ReadAllText(clsGlobal.MySettings.FileNameConfig).Contains("PHG="))
        Finally
            c.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Spaces are trimmed from a valid port, while 0 is rejected and the loaded 14580 is put back.
    ''' </summary>
    <Theory>
    <InlineData(" 8080 ", "8080")>
    <InlineData("0", "14580")>
    Public Sub PortLeaveKeepsOnlyValidPorts(ByVal typed As String, ByVal kept As String)
        Dim c As config = OpenConfig("port1=14580")
        Try
            c.txtPort1.Text = typed
            CallPrivate(c, "txtPort_Leave", c.txtPort1, EventArgs.Empty)
            Assert.Equal(kept, c.txtPort1.Text)
        Finally
            c.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub AnchorBoxOpensOnDoubleClickAndUpdateRefusesText()
        Dim c As config = OpenConfig()
        Try
            c.TabControl1.SelectedTab = c.TabPageAnchor
            Assert.True(c.txtBand14.ReadOnly)
            ' Box 14 belongs to index 13, whose label reads 20m.
            Assert.Equal("20m", c.lblfreq13.Text)
            CallPrivate(c, "txtBand_DoubleClick", c.txtBand14, EventArgs.Empty)
            Assert.False(c.txtBand14.ReadOnly)
            c.txtBand14.Text = "abc"
            c.btnUpdate.PerformClick()
            ' Update turns non-numeric text back into the stored frequency and makes the box
            ' read-only again.
            Assert.True(c.txtBand14.ReadOnly)
            Assert.Equal(clsGlobal.taFreq(13).ToString, c.txtBand14.Text)
        Finally
            c.Dispose()
        End Try
    End Sub
End Class

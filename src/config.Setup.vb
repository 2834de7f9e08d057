Imports NDde.Client
Imports System.IO.Ports
Imports Pnp.GlobalStuff

Partial Public Class config
    Inherits System.Windows.Forms.Form

#Region "Load"
    ''' <summary>
    ''' Fills every page from clsGlobal.MySettings and the anchor frequencies from taFreq.
    ''' </summary>
    Private Sub config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim x As Integer
        ' Set for the whole load and cleared only on its last line, after LoadRobotPage, so the
        ' flag covers every control assignment below.
        isLoading = True
        ' Position x in this array, in txtBand, in clsGlobal.tband1, in taFreq and in the
        ' comma-separated anchor string all refer to the same band, so the order of the 24
        ' controls must match the band order.
        lblFreq = New Label() {lblfreq0, lblfreq1, lblfreq2, lblfreq3, lblfreq4, lblfreq5, lblfreq6, lblfreq7, lblfreq8, lblfreq9, lblfreq10, lblfreq11, _
                               lblfreq12, lblfreq13, lblfreq14, lblfreq15, lblfreq16, lblfreq17, lblfreq18, lblfreq19, lblfreq20, lblfreq21, lblfreq22, lblfreq23}
        ' The 24 anchor boxes in band order; config_Load, btnUpdate_Click and btnOK_Click all walk
        ' this array by index.
        txtBand = New TextBox() {txtBand1, txtBand2, txtBand3, txtBand4, txtBand5, txtBand6, txtBand7, txtBand8, txtBand9, txtBand10, txtBand11, txtBand12, _
                                 txtBand13, txtBand14, txtBand15, txtBand16, txtBand17, txtBand18, txtBand19, txtBand20, txtBand21, txtBand22, txtBand23, txtBand24}

        With clsGlobal.MySettings
            ' Basic
            edcall.Text = .Callsign
            txtgrid1.Text = .Grid
            edcwid.Text = .CwID
            txtAltitude1.Text = .Altitude.ToString
            txtAntHeight1.Text = .AntHeight.ToString
            txtGain1.Text = .AntGain.ToString
            ' Clamps the saved direction to the list, so a value past the last item selects the
            ' last item and a negative one selects item 0, instead of SelectedIndex throwing.
            cboAntDir1.SelectedIndex = Math.Max(0, Math.Min(.AntDir, cboAntDir1.Items.Count - 1))
            ' Written with the invariant culture because Val, which reads it back in CalcPHG and
            ' on OK, always takes a dot as the decimal point; 12.5 shows as "12.5" in every
            ' locale.
            txtrfout1.Text = .RFOutput.ToString(Globalization.CultureInfo.InvariantCulture)
            cbReportEnable.Checked = .LivexEnable
            txtHost1.Text = .Host1
            txtHost2.Text = .Host2
            txtHost3.Text = .Host3
            txtPort1.Text = .port1.ToString
            txtPort2.Text = .port2.ToString
            txtPort3.Text = .port3.ToString
            cboBand1.Items.Clear()
            cboBand1.Items.AddRange(clsGlobal.tband1)
            ' Band must be a valid index into tband1, because SelectedIndex throws for anything
            ' below -1 or past the last item.
            cboBand1.SelectedIndex = .Band
            ' Cleared after the load has selected the saved band, so only cboBand1_Leave can set
            ' it, when the user picks a band different from the saved one.
            fbandChange = False
            SetUpDown(udTXRate1, .TXinterval)
            SetUpDown(udTxFreq, .TXFreq)
            cboPTT1.Items.Clear()
            ' "NONE" is item 0, so the COM port names follow it.
            cboPTT1.Items.Add("NONE")
            cboPTT1.Items.AddRange(clsGlobal.comports)
            cboPTT1.Text = .PTTPortName
            ' The combo maps 0 to RTS, 1 to DTR and 2 to both; btnOK_Click reverses this same
            ' mapping.
            If .RTS And .DTR Then
                cboRTSDTR.SelectedIndex = 2
            ElseIf .DTR Then
                cboRTSDTR.SelectedIndex = 1
            ElseIf .RTS Then
                cboRTSDTR.SelectedIndex = 0
            Else
                ' Neither line selected leaves the combo empty, which OK then stores as RTS and
                ' DTR both False.
                cboRTSDTR.SelectedIndex = -1
            End If
            ' The modem DLL names no devices: the cards are offered by number.
            devicein = .DeviceIn
            deviceout = .DeviceOut
            fDeviceChange = False
            cboDeviceIn1.Items.Clear()
            cboDeviceOut1.Items.Clear()
            ' Lists cards 0 to 7, or further when a saved number is higher; with devicein 10 the
            ' list runs 0 to 10, so SelectedIndex 10 is valid.
            For x = 0 To Math.Max(7, Math.Max(devicein, deviceout))
                cboDeviceIn1.Items.Add("Sound card " & x)
                cboDeviceOut1.Items.Add("Sound card " & x)
            Next
            cboDeviceIn1.SelectedIndex = devicein
            cboDeviceOut1.SelectedIndex = deviceout
            cbEnableCWID.Checked = .EnableCWID
            cbEnableCWID_QSO.Checked = .EnableCWID_QSO

            ' Advanced
            SetUpDown(udbusy, .BusyDelay)
            cbDCD.Checked = .DCDAboveBelow
            wfSpeed = .WaterFallSpeed
            ' Only a saved 50 shows as fast; any other value shows as slow, yet wfSpeed keeps the
            ' saved number (e.g. 75) and OK writes it back unchanged unless a radio button is
            ' clicked.
            rbWFFast.Checked = (wfSpeed = WF_FAST)
            rbWFSlow.Checked = Not rbWFFast.Checked
            SetUpDown(udAFCWdith, .AFCWidth)
            SetUpDown(udwfheight, .wfHeight)
            ' A ScanType other than 0, 1 or 2 leaves no button checked, and OK then stores 0.
            rbNormalScan.Checked = (.ScanType = 0)
            rbScanUpper.Checked = (.ScanType = 1)
            rbScanLower.Checked = (.ScanType = 2)
            EdPreamble.Text = .Preamble
            SetUpDown(udSelfDelay, .SelfDelay)
            cbEnableMarquee.Checked = .EnableMarquee
            cbwatchdog.Checked = .WatchDogEnable
            SetUpDown(upwatchdog, .WatchDogTimer)
            cbShowUTC.Checked = .ShowUTC
            ' SquelchResponse: 0 slow, 1 fast, 10 to 200 the user's own speed.
            rbSlowSQ.Checked = (.SquelchResponse = 0)
            rbFastSQ.Checked = (.SquelchResponse = 1)
            ' Any value above 1 counts as the user's own speed; a negative value checks no button,
            ' and OK then stores 1.
            rbMediumSQ.Checked = (.SquelchResponse > 1)
            udSquelchResponse.Enabled = rbMediumSQ.Checked
            ' The up-down is filled only in the own-speed case, clamped to its range.
            If rbMediumSQ.Checked Then udSquelchResponse.Value = Math.Max(udSquelchResponse.Minimum, Math.Min(.SquelchResponse, udSquelchResponse.Maximum))
            SetUpDown(spnAverage, .FFTAverage)
            SetUpDown(spnMaxScale, .FFTMaxScale)
            SetUpDown(spnClip, .FFTClip)
            ' Held in a field that the rbLog and rbRoot clicks change and OK writes back.
            fftLog = .FFTLog
            rbLog.Checked = fftLog
            rbRoot.Checked = Not fftLog
            cboPal.Text = .PalFile
            SetUpDown(udPALPF, .PalPF)
            mapidx = .PropNetMap
            ' The saved map index must be valid for cboWebMap or SelectedIndex throws.
            cboWebMap.SelectedIndex = mapidx

            ' Personal - Radio Control
            edFirstName.Text = .FirstName
            edLastName.Text = .LastName
            edAddress.Text = .Address
            edState.Text = .State
            edZip.Text = .Zip
            edCity.Text = .QTH
            edCounty.Text = .County
            edTenTen.Text = .TenTen
            edVP.Text = .VP
            edEPC.Text = .EPC
            edP070.Text = .P070
            edEmail.Text = .Email
            edWeb.Text = .WebSite
            ' An empty saved path leaves the box with whatever text it already had.
            If .RadioClientCmdr <> "" Then txtCommander.Text = .RadioClientCmdr
            If .RadioClientHrd <> "" Then txtHRD.Text = .RadioClientHrd
            ' Radio 0 means Commander and any other value HRD; setting Checked in code raises no
            ' Click, so the handler is called directly to enable the matching path box and browse
            ' button.
            If .Radio = 0 Then
                rbCommander.Checked = True
                rbCommander_Click(rbCommander, EventArgs.Empty)
            Else
                rbHRD.Checked = True
                rbHRD_Click(rbHRD, EventArgs.Empty)
            End If
            cbAutoStart.Checked = .RadioAutoStart
            cbActivePTT.Checked = .RadioPTT
            ' The radio settings stay locked while CAT is on (as EnableCAT sets them).
            gbRadio.Enabled = Not .CatEnable
        End With

        ' Anchor frequencies: the band name over each box, the boxes locked until double-clicked.
        Dim freqs() As String = clsGlobal.GetAnchorFreqs.Split(New Char() {","c})
        ' GetAnchorFreqs must yield at least 24 comma-separated entries, or freqs(x) throws.
        For x = 0 To txtBand.Length - 1
            lblFreq(x).Text = clsGlobal.tband1(x)
            txtBand(x).Text = freqs(x)
            ' Locked until txtBand_DoubleClick unlocks one; btnUpdate_Click locks them again.
            txtBand(x).ReadOnly = True
        Next

        ' Computed from the fields just loaded, so myPHG is current even if no PHG field is ever
        ' left.
        myPHG = CalcPHG()
        LoadRobotPage()
        isLoading = False
    End Sub

    ''' <summary>
    ''' Sets an up-down control to value, kept within its range.
    ''' </summary>
    Private Shared Sub SetUpDown(ByVal ud As NumericUpDown, ByVal value As Decimal)
        ' NumericUpDown.Value throws outside Minimum..Maximum, hence the clamp: with a range of 1
        ' to 10, 25 becomes 10 and -3 becomes 1.
        ud.Value = Math.Max(ud.Minimum, Math.Min(value, ud.Maximum))
    End Sub
#End Region

#Region "OK"
    ''' <summary>
    ''' Refuses a missing or implausible callsign or grid; otherwise stores every control in
    ''' MySettings, applies the anchor frequencies, writes the settings file and closes with OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim x As Integer
        ' Normalised before validation, so " w1aw" is checked and saved as "W1AW".
        edcall.Text = edcall.Text.Trim.ToUpper
        txtgrid1.Text = txtgrid1.Text.Trim.ToUpper
        ' On failure the form switches to the Basic tab, warns, focuses the box and returns before
        ' DialogResult is set, so the dialog stays open and nothing is stored.
        If Not clsGlobal.SaneCall(edcall.Text) Then
            TabControl1.SelectedTab = TabPageBasic
            MessageBox.Show("Please enter your call sign.", "Call Sign", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            edcall.Focus()
            Exit Sub
        End If
        ' IsGrid demands all six characters, so a four-character grid such as FN42 is refused
        ' here.
        If Not IsGrid(txtgrid1.Text) Then
            TabControl1.SelectedTab = TabPageBasic
            MessageBox.Show("Please enter your six character Maidenhead grid locator, e.g. FN42AA.", "Grid Locator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtgrid1.Focus()
            Exit Sub
        End If
        ' Runs the Update step first, so boxes still unlocked are parsed, invalid ones restored
        ' and all relocked before they are joined below.
        btnUpdate_Click(btnUpdate, EventArgs.Empty)
        ' Recomputed because a PHG field may have been edited without its Leave having run.
        myPHG = CalcPHG()

        With clsGlobal.MySettings
            ' Basic
            .Callsign = edcall.Text
            .Grid = txtgrid1.Text
            .PHG = myPHG
            .CwID = edcwid.Text
            ' Val takes the leading number, so "30 m" gives 30 and "abc" gives 0; CInt then rounds
            ' halves to even, so 2.5 becomes 2.
            .Altitude = CInt(Val(txtAltitude1.Text))
            .AntHeight = CInt(Val(txtAntHeight1.Text))
            .AntGain = CInt(Val(txtGain1.Text))
            ' SelectedIndex is -1 when nothing is chosen; Max stores 0 instead.
            .AntDir = Math.Max(0, cboAntDir1.SelectedIndex)
            .RFOutput = CSng(Val(txtrfout1.Text))
            .LivexEnable = cbReportEnable.Checked
            .Host1 = txtHost1.Text
            .Host2 = txtHost2.Text
            .Host3 = txtHost3.Text
            .port1 = CInt(Val(txtPort1.Text))
            .port2 = CInt(Val(txtPort2.Text))
            .port3 = CInt(Val(txtPort3.Text))
            .Band = Math.Max(0, cboBand1.SelectedIndex)
            .TXinterval = CInt(udTXRate1.Value)
            .TXFreq = CInt(udTxFreq.Value)
            .PTTPortName = cboPTT1.Text.ToUpper
            ' Reverses the load's mapping: index 0 or 2 means RTS, 1 or 2 means DTR, -1 means
            ' neither.
            .RTS = (cboRTSDTR.SelectedIndex = 0 Or cboRTSDTR.SelectedIndex = 2)
            .DTR = (cboRTSDTR.SelectedIndex = 1 Or cboRTSDTR.SelectedIndex = 2)
            .DeviceIn = Math.Max(0, cboDeviceIn1.SelectedIndex)
            .DeviceOut = Math.Max(0, cboDeviceOut1.SelectedIndex)
            ' Compares against the numbers saved at load; changing input from card 0 to card 2
            ' sets it True.
            fDeviceChange = (.DeviceIn <> devicein Or .DeviceOut <> deviceout)
            .EnableCWID = cbEnableCWID.Checked
            .EnableCWID_QSO = cbEnableCWID_QSO.Checked

            ' Advanced
            .BusyDelay = CInt(udbusy.Value)
            .DCDAboveBelow = cbDCD.Checked
            .WaterFallSpeed = wfSpeed
            .AFCWidth = CInt(udAFCWdith.Value)
            .wfHeight = CInt(udwfheight.Value)
            If rbScanUpper.Checked Then
                .ScanType = 1
            ElseIf rbScanLower.Checked Then
                .ScanType = 2
            Else
                .ScanType = 0
            End If
            .Preamble = EdPreamble.Text
            .SelfDelay = CInt(udSelfDelay.Value)
            .EnableMarquee = cbEnableMarquee.Checked
            .WatchDogEnable = cbwatchdog.Checked
            .WatchDogTimer = CInt(upwatchdog.Value)
            .ShowUTC = cbShowUTC.Checked
            If rbSlowSQ.Checked Then
                .SquelchResponse = 0
            ElseIf rbMediumSQ.Checked Then
                ' The own-speed value comes from the up-down, whose range keeps it within the
                ' limits set on that control.
                .SquelchResponse = udSquelchResponse.Value
            Else
                .SquelchResponse = 1
            End If
            .FFTAverage = CInt(spnAverage.Value)
            .FFTMaxScale = CInt(spnMaxScale.Value)
            .FFTClip = CInt(spnClip.Value)
            .FFTLog = fftLog
            .PalFile = cboPal.Text
            .PalPF = CSng(udPALPF.Value)
            ' An unselected map stores index 0.
            mapidx = Math.Max(0, cboWebMap.SelectedIndex)
            .PropNetMap = mapidx

            ' Personal - Radio Control
            .FirstName = edFirstName.Text
            .LastName = edLastName.Text
            .Address = edAddress.Text
            .State = edState.Text
            .Zip = edZip.Text
            .QTH = edCity.Text
            .County = edCounty.Text
            .TenTen = edTenTen.Text
            .VP = edVP.Text
            .EPC = edEPC.Text
            .P070 = edP070.Text
            .Email = edEmail.Text
            .WebSite = edWeb.Text
            ' Stored as 1 for HRD and 0 otherwise, the two values config_Load distinguishes.
            .Radio = If(rbHRD.Checked, 1, 0)
            .RadioClientCmdr = txtCommander.Text
            .RadioClientHrd = txtHRD.Text
            .RadioAutoStart = cbAutoStart.Checked
            .RadioPTT = cbActivePTT.Checked
        End With

        ' Joined in band order with commas, the same layout config_Load splits; the settings then
        ' take the string back from GetAnchorFreqs rather than the raw box text.
        Dim freqs(txtBand.Length - 1) As String
        For x = 0 To txtBand.Length - 1
            freqs(x) = txtBand(x).Text
        Next
        clsGlobal.SetAnchorFreqs(String.Join(",", freqs))
        clsGlobal.MySettings.AnchorFreqs = clsGlobal.GetAnchorFreqs

        ' The robot page is saved, and Main's robot replaced, before the settings file is written.
        SaveRobotPage()
        clsGlobal.MySettings.Write()
        ' Setting DialogResult on a modal form closes it with OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
#End Region

#Region "Call sign, grid and PHG"
    ''' <summary>
    ''' The PHG string, kept current by the PHG Leave handlers and cboAntDir1_Leave and stored in
    ''' MySettings.PHG on OK.
    ''' </summary>
    Private myPHG As String

    ''' <summary>
    ''' The callsign in upper case; one that does not look like a callsign is pointed out.
    ''' </summary>
    Private Sub edcall_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edcall.Leave
        edcall.Text = edcall.Text.Trim.ToUpper
        ' An empty callsign passes here without a warning; OK is what refuses it.
        If edcall.Text <> "" And Not clsGlobal.SaneCall(edcall.Text) Then
            MessageBox.Show(edcall.Text & " does not look like a call sign.", "Call Sign", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' The grid in upper case; one that is not six Maidenhead characters is pointed out.
    ''' </summary>
    Private Sub txtgrid1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgrid1.Leave
        txtgrid1.Text = txtgrid1.Text.Trim.ToUpper
        If txtgrid1.Text <> "" And Not IsGrid(txtgrid1.Text) Then
            MessageBox.Show(txtgrid1.Text & " is not a six character grid locator, e.g. FN42AA.", "Grid Locator", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Field A-R twice, square 0-9 twice, subsquare A-X twice.
    ''' </summary>
    Private Shared Function IsGrid(ByVal grid As String) As Boolean
        ' Input is upper-cased first, so "fn42aa" matches; "FN42" fails on length and "FN42AY"
        ' fails because Y lies past X.
        Return System.Text.RegularExpressions.Regex.IsMatch(grid.ToUpper, "^[A-R]{2}[0-9]{2}[A-X]{2}$")
    End Function

    ''' <summary>
    ''' Latitude and longitude (decimal degrees, south and west negative) to the grid locator.
    ''' </summary>
    Private Sub lblCalculateGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCalculateGrid.Click
        Dim lat, lon As String
        lat = InputBox("Latitude in decimal degrees (south is negative)", "Calculate Grid")
        ' InputBox returns an empty string on Cancel, so cancelling either prompt ends without a
        ' change.
        If lat = "" Then Exit Sub
        lon = InputBox("Longitude in decimal degrees (west is negative)", "Calculate Grid")
        If lon = "" Then Exit Sub
        ' The bounds are exclusive: 90 and -180 are refused, while 42.36 and -71.06 pass.
        If Not IsNumeric(lat) Or Not IsNumeric(lon) OrElse Math.Abs(Val(lat)) >= 90 Or Math.Abs(Val(lon)) >= 180 Then
            MessageBox.Show("Latitude must lie between -90 and 90, longitude between -180 and 180.", "Calculate Grid", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        txtgrid1.Text = clsGlobal.Latlon2Grid(Val(lat), Val(lon))
    End Sub

    ''' <summary>
    ''' Opens the callsign's page on QRZ, where the station's grid can be looked up.
    ''' </summary>
    Private Sub lblEstimateGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEstimateGrid.Click
        edcall.Text = edcall.Text.Trim.ToUpper
        Try
            ' Opens the URL with the default browser; if no handler starts, the exception text is
            ' shown.
            Process.Start("http://www.qrz.com/db/" & edcall.Text)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Estimate Grid")
        End Try
    End Sub

    ''' <summary>
    ''' The numeric PHG fields are kept as plain numbers and the PHG string is recomputed.
    ''' </summary>
    Private Sub PHGField_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtrfout1.Leave, txtAntHeight1.Leave, txtGain1.Leave, txtAltitude1.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        ' Val keeps only the leading number, written back in invariant form: "25 W" becomes "25",
        ' "1,5" becomes "1" and "abc" becomes "0".
        tb.Text = Val(tb.Text).ToString(Globalization.CultureInfo.InvariantCulture)
        myPHG = CalcPHG()
    End Sub

    Private Sub cboAntDir1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAntDir1.Leave
        ' No selection falls back to item 0, direction digit 0 in the PHG.
        If cboAntDir1.SelectedIndex < 0 Then cboAntDir1.SelectedIndex = 0
        myPHG = CalcPHG()
    End Sub

    ''' <summary>
    ''' "PHG" and four digits: power (square root of the watts), height (doublings of the antenna
    ''' height over 10 feet), gain in dBi, direction (0 omni, 1 NE ... 8 N, as cboAntDir1 lists
    ''' them); each 0 to 9. 25 W, 20 ft, 3 dBi, omni gives PHG5130.
    ''' </summary>
    Private Function CalcPHG() As String
        Dim p, h, g, d As Integer
        ' 25 W gives 5; 30 W gives sqrt 5.48, rounded to 5; zero or negative power gives 0.
        p = CInt(Math.Sqrt(Math.Max(0, Val(txtrfout1.Text))))
        ' Heights under 10 ft count as 10 and give 0; 20 ft gives log2(2) = 1, and 30 ft gives
        ' log2(3) = 1.58, rounded to 2.
        h = CInt(Math.Log(Math.Max(10, Val(txtAntHeight1.Text)) / 10) / Math.Log(2))
        ' A negative gain gives 0; CInt rounds 2.5 down to 2, but 3.5 up to 4.
        g = CInt(Math.Max(0, Val(txtGain1.Text)))
        d = Math.Max(0, cboAntDir1.SelectedIndex)
        ' Each digit is capped at 9, so the result is always "PHG" and four digits; 100 W gives p
        ' = 10, written as 9.
        Return "PHG" & Math.Min(p, 9) & Math.Min(h, 9) & Math.Min(g, 9) & Math.Min(d, 9)
    End Function

    Private Sub edcwid_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edcwid.Leave
        edcwid.Text = edcwid.Text.Trim.ToUpper
    End Sub

    ''' <summary>
    ''' A band typed into the box is matched to the list; anything else returns to the current band.
    ''' </summary>
    Private Sub cboBand1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBand1.Leave
        ' FindStringExact ignores case, so typed text matching an item in another case still finds
        ' it; no match falls back to the saved band.
        Dim idx As Integer = cboBand1.FindStringExact(cboBand1.Text.Trim)
        If idx < 0 Then idx = clsGlobal.MySettings.Band
        cboBand1.SelectedIndex = idx
        ' Rewrites the text in the item's own spelling.
        cboBand1.Text = cboBand1.Items(idx).ToString
        ' True only when the band differs from the saved one.
        fbandChange = (idx <> clsGlobal.MySettings.Band)
    End Sub
#End Region

#Region "Report hosts"
    ''' <summary>
    ''' A host is kept trimmed; an empty one returns to the saved host.
    ''' </summary>
    Private Sub txtHost_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHost1.Leave, txtHost2.Leave, txtHost3.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        tb.Text = tb.Text.Trim
        ' Only an emptied box reverts, and only to the host saved for that same box.
        If tb.Text = "" Then
            If tb Is txtHost1 Then tb.Text = clsGlobal.MySettings.Host1
            If tb Is txtHost2 Then tb.Text = clsGlobal.MySettings.Host2
            If tb Is txtHost3 Then tb.Text = clsGlobal.MySettings.Host3
        End If
    End Sub

    ''' <summary>
    ''' A port must be a whole number from 1 to 65535; anything else returns to the saved port.
    ''' </summary>
    Private Sub txtPort_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPort1.Leave, txtPort2.Leave, txtPort3.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        Dim port As Integer
        ' " 8080 " becomes "8080"; "0", "70000" and "abc" all revert to the saved port of that
        ' box.
        If Integer.TryParse(tb.Text.Trim, port) AndAlso port >= 1 AndAlso port <= 65535 Then
            tb.Text = port.ToString
        ElseIf tb Is txtPort1 Then
            tb.Text = clsGlobal.MySettings.port1.ToString
        ElseIf tb Is txtPort2 Then
            tb.Text = clsGlobal.MySettings.port2.ToString
        Else
            tb.Text = clsGlobal.MySettings.port3.ToString
        End If
    End Sub
#End Region

#Region "Waterfall and FFT"
    Private Const WF_FAST As Integer = 50
    Private Const WF_SLOW As Integer = 100
    ''' <summary>
    ''' Holds the chosen interval until OK writes it to WaterFallSpeed.
    ''' </summary>
    Private wfSpeed As Integer
    ''' <summary>
    ''' Holds the chosen scale until OK writes it to FFTLog.
    ''' </summary>
    Private fftLog As Boolean

    ''' <summary>
    ''' The waterfall timer interval in ms.
    ''' </summary>
    Private Sub rbWFFast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWFFast.Click
        wfSpeed = WF_FAST
    End Sub

    Private Sub rbWFSlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWFSlow.Click
        wfSpeed = WF_SLOW
    End Sub

    ''' <summary>
    ''' The FFT scale: log (True) or root.
    ''' </summary>
    Private Sub rbLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLog.Click
        fftLog = True
    End Sub

    Private Sub rbRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRoot.Click
        fftLog = False
    End Sub
#End Region

#Region "Radio control"
    ''' <summary>
    ''' Only the chosen rig program's path can be edited.
    ''' </summary>
    Private Sub rbCommander_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCommander.Click
        ' Button3 browses for the Commander path and Button4 for the HRD path, so each stays
        ' paired with its own box.
        txtCommander.Enabled = True
        Button3.Enabled = True
        txtHRD.Enabled = False
        Button4.Enabled = False
    End Sub

    Private Sub rbHRD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHRD.Click
        txtCommander.Enabled = False
        Button3.Enabled = False
        txtHRD.Enabled = True
        Button4.Enabled = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        txtCommander.Text = BrowseProgram(txtCommander.Text, "Commander")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        txtHRD.Text = BrowseProgram(txtHRD.Text, "Ham Radio Deluxe")
    End Sub

    ''' <summary>
    ''' Asks for a rig program; returns current when the user cancels.
    ''' </summary>
    Private Function BrowseProgram(ByVal current As String, ByVal title As String) As String
        Using dlg As New OpenFileDialog
            dlg.Title = "Path to " & title
            dlg.Filter = "Programs (*.exe)|*.exe|All files (*.*)|*.*"
            Try
                ' A path with characters invalid in a path makes these calls throw; the empty
                ' Catch leaves the dialog at its defaults.
                dlg.InitialDirectory = System.IO.Path.GetDirectoryName(current)
                dlg.FileName = System.IO.Path.GetFileName(current)
            Catch
            End Try
            ' Returning from inside Using still disposes the dialog.
            If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then Return dlg.FileName
        End Using
        Return current
    End Function

    ''' <summary>
    ''' A pasted path loses its surrounding quotes and spaces.
    ''' </summary>
    Private Sub txtRigPath_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCommander.Leave, txtHRD.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        ' Trims spaces, then every leading and trailing quote, then spaces again, so ` "C:\x
        ' y\a.exe" ` becomes C:\x y\a.exe.
        tb.Text = tb.Text.Trim.Trim(""""c).Trim
    End Sub
#End Region

#Region "Anchor frequencies"
    ''' <summary>
    ''' A double-click unlocks that band's anchor frequency for editing.
    ''' </summary>
    Private Sub txtBand_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBand1.DoubleClick, txtBand2.DoubleClick, _
            txtBand3.DoubleClick, txtBand4.DoubleClick, txtBand5.DoubleClick, txtBand6.DoubleClick, txtBand7.DoubleClick, txtBand8.DoubleClick, _
            txtBand9.DoubleClick, txtBand10.DoubleClick, txtBand11.DoubleClick, txtBand12.DoubleClick, txtBand13.DoubleClick, txtBand14.DoubleClick, _
            txtBand15.DoubleClick, txtBand16.DoubleClick, txtBand17.DoubleClick, txtBand18.DoubleClick, txtBand19.DoubleClick, txtBand20.DoubleClick, _
            txtBand21.DoubleClick, txtBand22.DoubleClick, txtBand23.DoubleClick, txtBand24.DoubleClick
        Dim tb As TextBox = CType(sender, TextBox)
        ' Unlocks only the box that was double-clicked, then selects its text for overtyping.
        tb.ReadOnly = False
        tb.SelectAll()
        tb.Focus()
    End Sub

    ''' <summary>
    ''' Takes the edited anchor frequencies (MHz) as numbers, puts back the taFreq value of any box
    ''' that holds none, and locks the boxes again. OK applies them to taFreq.
    ''' </summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim f As Single
        For x As Integer = 0 To txtBand.Length - 1
            ' Parsed in the current culture, so a comma decimal works where the locale uses one;
            ' "7.0735" stays a number, while "abc" or a negative value brings back that band's
            ' taFreq entry.
            If Single.TryParse(txtBand(x).Text.Trim, Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, f) AndAlso f >= 0 Then
                txtBand(x).Text = f.ToString
            Else
                txtBand(x).Text = clsGlobal.taFreq(x).ToString
            End If
            ' Every box is relocked, whether its text was kept or restored.
            txtBand(x).ReadOnly = True
        Next
    End Sub
#End Region

End Class

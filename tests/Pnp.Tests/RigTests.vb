''' <summary>
''' These tests drive clsRigDDE and Main's CAT controls against a DDE server whose state is a text
''' file named by the NDDE_SERVER variable. Lines of the form prefix|Item=value supply the rig's
''' values, and commands sent by the client show up in the same file as EXECUTE lines. Executed
''' reads those lines back in order. NewServer must run before Connect, because it is what points
''' the variable at the new file. Appending to the file or emptying it while Main polls simulates
''' the rig changing or its program going away.
''' </summary>
Public Class RigTests
    ''' <summary>
    ''' The prefix of every server-file line for interface type 0.
    ''' </summary>
    Private Const Cmdr As String = "CI-V Commander|DDEServer|"

    ''' <summary>
    ''' Each call makes a fresh GUID-named temp folder so tests never share files. Because the
    ''' environment variable is process-wide, the latest call decides which file every client reads.
    ''' </summary>
    Private Shared Function NewServer(ParamArray lines() As String) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pnp-rig-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "ddeserver.txt"), lines)
        Environment.SetEnvironmentVariable("NDDE_SERVER", Path.Combine(dir, "ddeserver.txt"))
        Return dir
    End Function

    ''' <summary>
    ''' Only EXECUTE lines are kept, joined by ";" in file order, so an assertion checks both the
    ''' commands and their sequence.
    ''' </summary>
    Private Shared Function Executed(ByVal dir As String) As String
        Return String.Join(";", File.ReadAllLines(Path.Combine(dir, "ddeserver.txt")).Where(Function(l) l.Contains("|EXECUTE=")))
    End Function

    ''' <summary>
    ''' Radio enables CAT with Commander (named as the running Xvfb, so nothing is launched): the labels and
    ''' mode list show the rig, mode and frequency changes and PTT (the modem's status change) reach it, a retune shows, and
    ''' the rig program going away turns CAT off.
    ''' </summary>
    <Fact>
    Public Sub CommanderShowsTheRigAndTakesItsCommands()
        Dim dir As String = NewServer(Cmdr & "RcvFreq=14070000", Cmdr & "RadioMode=USB", Cmdr & "RadioModel=IC-7300")
        ' The second line matches the model reported by the rig, so its =T entries add WBFM and
        ' DATA-U to the base mode list.
        File.WriteAllLines(Path.Combine(dir, "radios.txt"), {"IC-706 PKT=T", "IC-7300 WBFM=T DATA-U=T"})
        Dim client As String = Path.Combine(dir, "Xvfb.exe")
        ' The client file only needs to exist; it is left empty.
        File.WriteAllText(client, "")
        Dim m As Main = StartMain("RadioClientCmdr=" & client, "RadioPTT=True")
        Try
            CallPrivate(m, "cbCatEnable_Click", m.cbCatEnable, EventArgs.Empty)
            Assert.True(m.cbCatEnable.Checked)
            ' 14070000 Hz from the server file is shown in kHz as 14070.
            Assert.Equal("14070", m.lblfreq.Text)
            Assert.Equal("USB", m.lblMode.Text)
            Assert.Equal("IC-7300", m.lblRadioModel.Text)
            Assert.Equal("Commander: IC-7300", m.ToolTip1.GetToolTip(m.lblRadioModel))
            Assert.Equal("USB,LSB,AM,FM,CW,RTTY,WBFM,DATA-U", String.Join(",", m.cboRadioModes.Items.Cast(Of String)))

            ' A later RcvFreq line is appended and must reach the label through polling within 3
            ' seconds.
            File.AppendAllText(Path.Combine(dir, "ddeserver.txt"), Cmdr & "RcvFreq=14080000" & vbLf)
            Assert.True(Pump(3000, Function() m.lblfreq.Text = "14080"))
            m.cboRadioModes.SelectedItem = "LSB"
            CallPrivate(m, "cboRadioModes_SelectionChangeCommitted", m.cboRadioModes, EventArgs.Empty)
            m.edfreq.Text = "14.1"
            CallPrivate(m, "edfreq_KeyUp", m.edfreq, New KeyEventArgs(Keys.Enter))
            CallPrivate(m, "StatusChange", 1, 0)
            CallPrivate(m, "StatusChange", 0, 0)
            ' Each number in angle brackets is the length of the value that follows: 5 for
            ' "14080", 3 for "LSB". The typed "14.1" MHz is sent as 14100. StatusChange 1 then 0
            ' produces transmit and then receive.
            Assert.Equal(Cmdr & "EXECUTE=000xcvrfreqmode<xcvrfreq:5>14080<xcvrmode:3>LSB;" &
                         Cmdr & "EXECUTE=000xcvrfreqmode<xcvrfreq:5>14100<xcvrmode:3>USB;" &
                         Cmdr & "EXECUTE=000transmit;" & Cmdr & "EXECUTE=000receive", Executed(dir))

            ' An empty server file simulates the rig program going away. CAT must uncheck itself
            ' and the setting must be cleared.
            File.WriteAllText(Path.Combine(dir, "ddeserver.txt"), "")
            Assert.True(Pump(3000, Function() Not m.cbCatEnable.Checked))
            Assert.False(clsGlobal.MySettings.CatEnable)
        Finally
            ' The rig is disconnected before Main stops.
            m.myrig.disconnect()
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' Type 0 sends kHz and mode in one command. Type 1 sends Hz rounded from the MHz text, so
    ''' 14.0745678 becomes 14074567.8 and then 14074568, and it sends the mode as a separate
    ''' command. heard shows that type 0 reads 14074000 while type 1 keeps the .5 fraction.
    ''' </summary>
    <Theory>
    <InlineData(0, "14.074", "USB", Cmdr & "EXECUTE=000xcvrfreqmode<xcvrfreq:5>14074<xcvrmode:3>USB", 14074000)>
    <InlineData(1, "14.0745678", "LSB", "HRD_RADIO_000|HRD_CAT|EXECUTE=freq 14074568;HRD_RADIO_000|HRD_CAT|EXECUTE=drop mode=LSB", 14074000.5)>
    Public Sub SendDataBuildsEachProgramsCommands(radio As Integer, freq As String, mode As String, expected As String, heard As Double)
        Dim dir As String = NewServer(Cmdr & "RcvFreq=14074000", Cmdr & "RadioMode=USB", Cmdr & "RadioModel=X",
                                      "HRD_RADIO_000|HRD_CAT|HRD_FREQUENCY=14074000.5", "HRD_RADIO_000|HRD_CAT|HRD_MODE=USB", "HRD_RADIO_000|HRD_CAT|HRD_RADIO=X")
        Dim rig As New clsRigDDE With {.InterfaceType = radio}
        Dim rigFreq As String = Nothing
        AddHandler rig.OnFreq, Sub(f) rigFreq = f
        ' OnFreq is checked right after Connect returns, so the frequency must be raised during
        ' Connect.
        rig.Connect(True, Nothing)
        Try
            Assert.Equal(heard, CDbl(rigFreq))
            rig.SendData(freq, mode)
            Assert.Equal(expected, Executed(dir))
        Finally
            rig.disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' radios.txt beside Commander: the first line containing the model adds or drops modes; no
    ''' such line gives no list; an empty model takes the first line.
    ''' </summary>
    <Theory>
    <InlineData("IC-7300", "USB,LSB,AM,FM,CW,RTTY,WBFM,CW-R")>
    <InlineData("FT-817", "USB,LSB,AM,FM,CW")>
    <InlineData("TS-2000", "USB,LSB,AM,FM,CW,RTTY,RTTY-R,PKT,PKT-R,DATA-U,DATA-L")>
    <InlineData("", "USB,LSB,AM,FM,CW,RTTY,PKT")>
    <InlineData("IC-9999", Nothing)>
    Public Sub CommanderModeListFollowsRadiosTxt(model As String, expected As String)
        ' The base list is USB,LSB,AM,FM,CW,RTTY. A Name=T entry appends a mode and Name=F removes
        ' one, so "RTTY=F WBFM=F" drops RTTY and ignores the WBFM entry it does not hold. A model
        ' with no matching line leaves modes as Nothing.
        Dim dir As String = NewServer(Cmdr & "RcvFreq=14070000", Cmdr & "RadioMode=USB", Cmdr & "RadioModel=" & model)
        File.WriteAllLines(Path.Combine(dir, "radios.txt"), {"IC-706 PKT=T", "IC-7300 WBFM=T CW-R=T", "FT-817 RTTY=F WBFM=F",
                                                            "TS-2000 RTTY-R=T PKT=T PKT-R=T DATA-U=T DATA-L=T"})
        ' The file is looked for in this path's folder.
        clsGlobal.MySettings.RadioClientCmdr = Path.Combine(dir, "Commander.exe")
        Dim rig As New clsRigDDE
        Dim modes As String = Nothing
        AddHandler rig.OnModeList, Sub(l) modes = String.Join(",", l)
        rig.Connect(True, Nothing)
        rig.disconnect()
        Assert.Equal(expected, modes)
    End Sub

    <Fact>
    Public Sub HrdMissingIsReportedWithoutRigValues()
        ' The file holds only lines for type 0, so a type INTER_HRD connect finds no rig values.
        NewServer(Cmdr & "RcvFreq=14070000")
        Dim rig As New clsRigDDE With {.InterfaceType = clsRigDDE.enuInterFaceType.INTER_HRD}
        Dim said As New List(Of String)
        AddHandler rig.OnError, Sub(msg) said.Add(msg)
        AddHandler rig.OnFreq, Sub(f) said.Add(f)
        rig.Connect(True, Nothing)
        ' Exactly one message, the error; OnFreq is never raised.
        Assert.Single(said)
        Assert.Contains("HRD_RADIO_000", said(0))
        Assert.EndsWith("Occured in dde.connect", said(0))
    End Sub
End Class

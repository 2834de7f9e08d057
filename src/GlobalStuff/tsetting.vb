Imports System.IO

Namespace GlobalStuff
''' <summary>
''' The program's settings, kept as key=value lines in the settings file in the user folder.
''' Window placement is kept apart through GetSetting/SaveSetting, as Main_Resize saves it.
''' </summary>
Public Structure tsetting

#Region " Fields "
    ''' <summary>
    ''' tsetting is a Structure, so assigning it to another variable copies every field. The arrays
    ''' are references, though, and stay shared between copies.
    ''' </summary>
    Public Callsign, Grid, PHG, Preamble, CwID As String
    Public Band, TXFreq, TXinterval, AFCWidth, SquelchResponse, MacroIndex As Integer
    ''' <summary>
    ''' Read sizes Channels to 11 entries (0 to 10) and Squelch to 10 (0 to 9). Sync keeps one
    ''' Squelch key per entry.
    ''' </summary>
    Public Channels(), Squelch() As Integer
    ''' <summary>
    ''' Read sizes both to 30 entries, three banks of ten. A macro's index is the button's Tag plus
    ''' MacroIndex.
    ''' </summary>
    Public MacroText(), MacroId() As String
    Public RFOutput As Single
    Public AntGain, AntHeight, AntDir, Altitude As Integer
    Public BackgroundColor, BusyDelay, SelfDelay, WatchDogTimer, WaterFallSpeed, wfHeight As Integer
    Public CatEnable, DCDAboveBelow, DTR, RTS, EnableCWID, EnableCWID_QSO As Boolean
    Public HideWaterfall, LivexEnable, LurkerMode, ParaMarks, ShowUTC, WatchDogEnable, EnableMarquee As Boolean
    Public RadioAutoStart, RadioPTT As Boolean
    Public FFTAverage, FFTMaxScale, FFTClip, Radio, PropNetMap, DeviceIn, DeviceOut As Integer
    Public FirstName, LastName, Address, State, Zip, QTH, County, TenTen, VP, EPC, P070, Email, WebSite As String
    Public Host1, Host2, Host3 As String
    Public TimeServer As String
    Public TimePort As Integer
    Public port1, port2, port3 As Integer
    Public PTTPortName, PalFile, RadioClientCmdr, RadioClientHrd As String
    Public PalPF As Single
    Public AnchorFreqs As String
    Public FFTLog As Boolean
    ''' <summary>
    ''' These come from the registry through GetSetting. Sync has no keys for them, so Write never
    ''' puts them in the file.
    ''' </summary>
    Public Top, Left, Width, Height As Integer
    ''' <summary>
    ''' Set by Read. FileNameConfig is dir joined straight to "PNP.cfg" with no separator added, so
    ''' dir must already end with one.
    ''' </summary>
    Public ConfigFileName, UserConfigFileName, FileNameConfig As String
    ''' <summary>
    ''' Sync reads and writes this field rather than ScanType, so loading the file does not
    ''' recompute Channels. Main_Load assigns ScanType to itself afterwards to run the setter.
    ''' </summary>
    Private fScanType As Integer
#End Region

    ''' <summary>
    ''' 0 splits the nine 100 Hz channels above and below TXFreq, 1 puts them all above and 2 all
    ''' below. Setting it places Channels so that TXFreq sits in the middle of its channel.
    ''' </summary>
    Public Property ScanType() As Integer
        Get
            Return fScanType
        End Get
        Set(ByVal value As Integer)
            ' Channels must already be allocated by Read, or Channels.Length throws. TXFreq must
            ' be set first, since every entry is derived from it.
            fScanType = value
            ' Any value other than 1 or 2 behaves like 0.
            Dim txchan As Integer = 4
            If value = 1 Then txchan = 0
            If value = 2 Then txchan = 8
            For x As Integer = 0 To Channels.Length - 1
                ' With TXFreq 1500 and type 0, txchan is 4: Channels(0) = 1500 - 50 - 400 = 1050
                ' and Channels(4) = 1450, a 100 Hz channel centred on 1500. Type 2 gives
                ' Channels(8) = 1450 and Channels(0) = 650.
                Channels(x) = TXFreq - 50 + (x - txchan) * 100
            Next
        End Set
    End Property

    ''' <summary>
    ''' Sets the defaults, then reads the settings file from dir when it exists.
    ''' </summary>
    Public Sub Read(ByVal dir As String)
        ConfigFileName = "PNP"
        UserConfigFileName = ConfigFileName
        FileNameConfig = dir & ConfigFileName & ".cfg"
        ' ReDim discards any earlier contents, so calling Read again replaces every array value
        ' with what the file or the defaults give.
        ReDim Channels(10), Squelch(9), MacroText(29), MacroId(29)
        ' A missing file yields an empty dictionary, so every field takes its default.
        Sync(ReadKeys(FileNameConfig), True)
        ' Runs after Sync so clsGlobal receives the AnchorFreqs just read.
        clsGlobal.SetAnchorFreqs(AnchorFreqs)
        ' A missing key yields the default text. A stored value that is not numeric makes CInt
        ' throw.
        Top = CInt(GetSetting("PNP", "Main", "Top", "100"))
        Left = CInt(GetSetting("PNP", "Main", "Left", "100"))
        Width = CInt(GetSetting("PNP", "Main", "Width", "900"))
        Height = CInt(GetSetting("PNP", "Main", "Height", "700"))
    End Sub

    ''' <summary>
    ''' The key=value lines of a settings file; other parts of the program (the robot) keep their
    ''' own keys in the same file.
    ''' </summary>
    Friend Shared Function ReadKeys(ByVal filename As String) As Dictionary(Of String, String)
        ' Keys compare case-insensitively, so "callsign" and "Callsign" are one entry.
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If File.Exists(filename) Then
            For Each l As String In File.ReadAllLines(filename)
                ' The split is at the first "=", so a value may itself contain "=". For example
                ' "Preamble=PNP PNP" gives key Preamble and value "PNP PNP".
                Dim i As Integer = l.IndexOf("=")
                ' Lines with no "=" or starting with "=" are skipped. A repeated key keeps its
                ' last value. Neither part is trimmed, so "Band = 13" yields the key "Band ".
                If i > 0 Then d(l.Substring(0, i)) = l.Substring(i + 1)
            Next
        End If
        Return d
    End Function

    ''' <summary>
    ''' Writes the keys to a settings file, creating its folder when needed.
    ''' </summary>
    Friend Shared Sub WriteKeys(ByVal filename As String, ByVal d As Dictionary(Of String, String))
        ' Does nothing when the folder exists. A bare file name has an empty directory name, which
        ' CreateDirectory rejects.
        Directory.CreateDirectory(Path.GetDirectoryName(filename))
        Dim lines As New List(Of String)
        ' Lines go out in the dictionary's enumeration order.
        For Each kv As KeyValuePair(Of String, String) In d
            lines.Add(kv.Key & "=" & kv.Value)
        Next
        ' Replaces the whole file, so any key missing from d is lost.
        File.WriteAllLines(filename, lines.ToArray)
    End Sub

    ''' <summary>
    ''' Writes every setting to FileNameConfig, keeping the keys of the file it does not know.
    ''' </summary>
    Public Sub Write()
        ' Starting from the file's current keys keeps entries other parts of the program own,
        ' since Sync overwrites only its own keys.
        Dim d As Dictionary(Of String, String) = ReadKeys(FileNameConfig)
        Sync(d, False)
        WriteKeys(FileNameConfig, d)
    End Sub

    ''' <summary>
    ''' One list of keys and defaults serves both ways: reading takes each value from d (or the
    ''' default), writing puts each value into d.
    ''' </summary>
    Private Sub Sync(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean)
        Dim x As Integer
        Item(d, reading, "Callsign", Callsign, "")
        Item(d, reading, "Grid", Grid, "")
        Item(d, reading, "PHG", PHG, "")
        Item(d, reading, "Preamble", Preamble, "PNP PNP")
        Item(d, reading, "CwID", CwID, "")
        Item(d, reading, "Band", Band, 13)
        Item(d, reading, "TXFreq", TXFreq, 1500)
        Item(d, reading, "TXinterval", TXinterval, 6)
        Item(d, reading, "AFCWidth", AFCWidth, 50)
        Item(d, reading, "SquelchResponse", SquelchResponse, 1)
        Item(d, reading, "RFOutput", RFOutput, 5)
        Item(d, reading, "AntGain", AntGain, 0)
        Item(d, reading, "AntHeight", AntHeight, 20)
        Item(d, reading, "AntDir", AntDir, 0)
        Item(d, reading, "Altitude", Altitude, 0)
        Item(d, reading, "BackgroundColor", BackgroundColor, Color.LightSteelBlue.ToArgb)
        Item(d, reading, "BusyDelay", BusyDelay, 5)
        Item(d, reading, "SelfDelay", SelfDelay, 60)
        Item(d, reading, "WatchDogTimer", WatchDogTimer, 120)
        Item(d, reading, "WaterFallSpeed", WaterFallSpeed, 100)
        Item(d, reading, "wfHeight", wfHeight, 100)
        Item(d, reading, "CatEnable", CatEnable, False)
        Item(d, reading, "DCDAboveBelow", DCDAboveBelow, False)
        Item(d, reading, "DTR", DTR, False)
        Item(d, reading, "RTS", RTS, True)
        Item(d, reading, "EnableCWID", EnableCWID, False)
        Item(d, reading, "EnableCWID_QSO", EnableCWID_QSO, False)
        Item(d, reading, "HideWaterfall", HideWaterfall, False)
        Item(d, reading, "LivexEnable", LivexEnable, True)
        Item(d, reading, "LurkerMode", LurkerMode, False)
        Item(d, reading, "ParaMarks", ParaMarks, False)
        Item(d, reading, "ShowUTC", ShowUTC, True)
        Item(d, reading, "EnableMarquee", EnableMarquee, False)
        Item(d, reading, "WatchDogEnable", WatchDogEnable, True)
        Item(d, reading, "RadioAutoStart", RadioAutoStart, False)
        Item(d, reading, "RadioPTT", RadioPTT, False)
        Item(d, reading, "FFTAverage", FFTAverage, 1)
        Item(d, reading, "FFTMaxScale", FFTMaxScale, 1)
        Item(d, reading, "FFTClip", FFTClip, 0)
        Item(d, reading, "Radio", Radio, 0)
        Item(d, reading, "DeviceIn", DeviceIn, 0)
        Item(d, reading, "DeviceOut", DeviceOut, 0)
        Item(d, reading, "PropNetMap", PropNetMap, 12)
        Item(d, reading, "FirstName", FirstName, "")
        Item(d, reading, "LastName", LastName, "")
        Item(d, reading, "Address", Address, "")
        Item(d, reading, "State", State, "")
        Item(d, reading, "Zip", Zip, "")
        Item(d, reading, "QTH", QTH, "")
        Item(d, reading, "County", County, "")
        Item(d, reading, "TenTen", TenTen, "")
        Item(d, reading, "VP", VP, "")
        Item(d, reading, "EPC", EPC, "")
        Item(d, reading, "P070", P070, "")
        Item(d, reading, "Email", Email, "")
        Item(d, reading, "WebSite", WebSite, "")
        Item(d, reading, "Host1", Host1, "127.0.0.1")
        Item(d, reading, "Host2", Host2, "127.0.0.1")
        Item(d, reading, "Host3", Host3, "127.0.0.1")
        Item(d, reading, "port1", port1, 14580)
        Item(d, reading, "port2", port2, 14580)
        Item(d, reading, "port3", port3, 14580)
        Item(d, reading, "TimeServer", TimeServer, "time.nist.gov")
        Item(d, reading, "TimePort", TimePort, 13)
        Item(d, reading, "PTTPortName", PTTPortName, "NONE")
        Item(d, reading, "PalFile", PalFile, "default")
        Item(d, reading, "PalPF", PalPF, 1)
        Item(d, reading, "RadioClientCmdr", RadioClientCmdr, "")
        Item(d, reading, "RadioClientHrd", RadioClientHrd, "")
        ' The backing field is used so reading never runs the ScanType setter.
        Item(d, reading, "ScanType", fScanType, 0)
        ' The default is fetched from clsGlobal on every call, including when writing, where it
        ' goes unused.
        Item(d, reading, "AnchorFreqs", AnchorFreqs, clsGlobal.GetAnchorFreqs)
        Item(d, reading, "FFTLog", FFTLog, True)
        ' Keys run "Squelch0" to "Squelch9", one per Squelch entry.
        For x = 0 To Squelch.Length - 1
            Item(d, reading, "Squelch" & x, Squelch(x), 20)
        Next
        For x = 0 To MacroText.Length - 1
            ' Entry x pairs with DefaultMacros(2x) and (2x + 1). For example, x = 3 gives "RST"
            ' and its text. DefaultMacros must hold twice MacroText.Length strings, which is 60.
            Item(d, reading, "MacroId" & x, MacroId(x), DefaultMacros(x * 2))
            Item(d, reading, "MacroText" & x, MacroText(x), DefaultMacros(x * 2 + 1))
        Next
    End Sub

    ''' <summary>
    ''' Button text and macro text of the three banks of ten macros, in pairs.
    ''' </summary>
    Private Shared ReadOnly DefaultMacros() As String = { _
        "CQ", "<TX>CQ CQ CQ de <MYCALL> <MYCALL> <MYCALL> pse k<LF><RX>", _
        "Answer", "<TX><CALL> <CALL> de <MYCALL> <MYCALL> kn<LF><RX>", _
        "Start", "<TX><LF><CALL> de <MYCALL><LF>", _
        "RST", "Thanks for the call <NAME>. Your RST is <RST>.<LF>", _
        "Name/QTH", "My name is <MYNAME> and my QTH is <MYQTH>, grid <MYGRID>.<LF>", _
        "BTU", "<LF>btu <CALL> de <MYCALL> kn<LF><RX>", _
        "73", "<LF>Thanks for the QSO <NAME>, 73. <CALL> de <MYCALL> sk<LF><RX>", _
        "CW ID", "<CWID>", _
        "UTC", "<DATETIME_UTC> UTC ", _
        "RX Clear", "<RXCLEAR>", _
        "QRZ?", "<TX>QRZ? de <MYCALL> k<LF><RX>", _
        "AGN?", "<LF>Please repeat, <CALL> de <MYCALL> kn<LF><RX>", _
        "Grid", "My grid is <MYGRID>.<LF>", _
        "County", "My county is <MYCOUNTY>.<LF>", _
        "Email", "My email is <MYEMAIL><LF>", _
        "Web", "My web site is <MYWEB><LF>", _
        "10-10", "My 10-10 number is <MYTENTEN>.<LF>", _
        "Clubs", "VP <MYVP>  EPC <MYEPC>  070 <MY070><LF>", _
        "QRL?", "<TX>QRL? de <MYCALL><LF><RX>", _
        "SK", "<LF>sk<LF><RX>", _
        "CQ DX", "<TX>CQ DX CQ DX de <MYCALL> <MYCALL> pse k<LF><RX>", _
        "Long CQ", "<TX>CQ CQ CQ de <MYCALL> <MYCALL> <MYCALL><LF>CQ CQ CQ de <MYCALL> <MYCALL> <MYCALL> pse k<LF><RX>", _
        "Calls", "<CALL> de <MYCALL> ", _
        "Over", "<LF><CALL> de <MYCALL> kn<LF>", _
        "Name", "My name is <MYNAME> <MYNAME>.<LF>", _
        "QTH", "My QTH is <MYQTH> <MYQTH>.<LF>", _
        "Time", "Local time <DATETIME><LF>", _
        "ID", "<LF>de <MYCALL><LF>", _
        "QRT", "<LF>73 de <MYCALL> QRT<LF><RXCLEAR>", _
        "RX", "<RX>"}

    ''' <summary>
    ''' Every typed overload funnels into this one. Sync passes its own fields ByRef, so reading
    ''' assigns them in place.
    ''' </summary>
    Friend Shared Sub Item(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean, ByVal key As String, ByRef value As String, ByVal def As String)
        If Not reading Then
            ' Writing overwrites any existing entry with the same key.
            d(key) = value
        ElseIf d.ContainsKey(key) Then
            value = d(key)
        Else
            value = def
        End If
    End Sub

    Friend Shared Sub Item(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean, ByVal key As String, ByRef value As Integer, ByVal def As Integer)
        ' Writing stores value.ToString, and CInt gives back the same value. Reading takes the
        ' file text, and non-numeric text throws, leaving earlier fields already set.
        Dim s As String = value.ToString
        Item(d, reading, key, s, def.ToString)
        value = CInt(s)
    End Sub

    Friend Shared Sub Item(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean, ByVal key As String, ByRef value As Single, ByVal def As Single)
        ' Invariant culture on both sides, so "5.5" is written and read the same on any locale;
        ' bad text makes Single.Parse throw.
        Dim s As String = value.ToString(Globalization.CultureInfo.InvariantCulture)
        Item(d, reading, key, s, def.ToString(Globalization.CultureInfo.InvariantCulture))
        value = Single.Parse(s, Globalization.CultureInfo.InvariantCulture)
    End Sub

    Friend Shared Sub Item(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean, ByVal key As String, ByRef value As Boolean, ByVal def As Boolean)
        ' Booleans are written as "True" or "False". CBool also accepts numeric text, where "0" is
        ' False and any other number is True.
        Dim s As String = value.ToString
        Item(d, reading, key, s, def.ToString)
        value = CBool(s)
    End Sub

End Structure
End Namespace

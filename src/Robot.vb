Imports System.IO
Imports Pnp.GlobalStuff

''' <summary>
''' The auto-reply robot: answers a station that calls this one, under the trigger rules set in
''' Setup, and keeps its own settings in the settings file it is given.
''' </summary>
Public Class Robot
    Public Enable As Boolean
    Public Preamble As String = ""

#Region "Settings"
    Public Const DefaultPreamble As String = "PNP PNP ROBOT"
    Public Const DefaultReply As String = "<CALL> DE <MYCALL> - PNP robot reply<LF>" & _
        "Heard you on <FREQ> Hz at <DATETIME_UTC> UTC<LF>" & _
        "OP <MYNAME> QTH <MYQTH> GRID <MYGRID> <PHG><LF><STATUS><LF><CALL> DE <MYCALL> SK<LF>"

    ''' <summary>Times my callsign must be in one line (1 to 3).</summary>
    Public MyCallCount As Integer
    ''' <summary>Times the calling station's callsign must be in one line (2 or 3).</summary>
    Public DxCallCount As Integer
    ''' <summary>Minutes before the same station is answered again.</summary>
    Public QRUPeriod As Integer
    ''' <summary>Milliseconds waited before transmitting.</summary>
    Public TXDelay As Integer
    Public ReplyText As String
    ''' <summary>When set, each decision is written to the robot log as a DEBUG line.</summary>
    Public ShowDebug As Boolean
    ''' <summary>0 none, 1 wave file, 2 message box, 3 com port lines, 4 speaker beep (the Tags in Setup).</summary>
    Public AlertType As Integer
    Public AlertWaveFile, AlertComPort As String
    Public AlertRTS, AlertDTR As Boolean
    Public LogFileName As String
    Private fFileName As String

    Public Sub New(ByVal filename As String)
        fFileName = filename
        LogFileName = Path.GetDirectoryName(filename) & "\RobotLog.txt"
        Sync(tsetting.ReadKeys(fFileName), True)
    End Sub

    ''' <summary>
    ''' Writes the robot's keys into the settings file, keeping every other key there.
    ''' </summary>
    Public Sub Save()
        Dim d As Dictionary(Of String, String) = tsetting.ReadKeys(fFileName)
        Sync(d, False)
        tsetting.WriteKeys(fFileName, d)
    End Sub

    ''' <summary>
    ''' One list of keys and defaults for both ways. Line breaks of the texts are kept as &lt;LF&gt;.
    ''' </summary>
    Private Sub Sync(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean)
        tsetting.Item(d, reading, "RobotEnable", Enable, False)
        Text(d, reading, "RobotPreamble", Preamble, DefaultPreamble)
        tsetting.Item(d, reading, "RobotMycall", MyCallCount, 1)
        tsetting.Item(d, reading, "RobotDxCall", DxCallCount, 2)
        tsetting.Item(d, reading, "RobotQRU", QRUPeriod, 10)
        tsetting.Item(d, reading, "RobotTXDelay", TXDelay, 1500)
        Text(d, reading, "RobotReply", ReplyText, DefaultReply)
        tsetting.Item(d, reading, "RobotShowDebug", ShowDebug, False)
        tsetting.Item(d, reading, "AlertType", AlertType, 0)
        Text(d, reading, "AlertWaveFile", AlertWaveFile, "")
        Text(d, reading, "AlertComPort", AlertComPort, "COM1")
        tsetting.Item(d, reading, "AlertRTS", AlertRTS, True)
        tsetting.Item(d, reading, "AlertDTR", AlertDTR, False)
    End Sub

    Private Shared Sub Text(ByVal d As Dictionary(Of String, String), ByVal reading As Boolean, ByVal key As String, ByRef value As String, ByVal def As String)
        If Not reading Then value = value.Replace(vbCrLf, "<LF>")
        tsetting.Item(d, reading, key, value, def)
        value = value.Replace("<LF>", vbCrLf)
    End Sub

#End Region

#Region "Reply"
    ''' <summary>
    ''' The station to answer: a plausible callsign other than mine heard DxCallCount times in a
    ''' line that names my callsign MyCallCount times; "" when the line does not trigger.
    ''' </summary>
    Public Function Triggered(ByVal line As String) As String
        Dim mycall As String = clsGlobal.MySettings.Callsign.ToUpper
        Dim counts As New Dictionary(Of String, Integer)
        For Each w As String In System.Text.RegularExpressions.Regex.Split(line.ToUpper, "[^A-Z0-9/]+")
            If w <> "" And (w = mycall Or clsGlobal.SaneCall(w)) Then
                If counts.ContainsKey(w) Then counts(w) += 1 Else counts(w) = 1
            End If
        Next
        If Not counts.ContainsKey(mycall) OrElse counts(mycall) < MyCallCount Then Return ""
        For Each kv As KeyValuePair(Of String, Integer) In counts
            If kv.Key <> mycall And kv.Value >= DxCallCount Then Return kv.Key
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The reply text with its &lt;...&gt; fields filled for dxcall heard on rxfreq.
    ''' </summary>
    Public Function Reply(ByVal dxcall As String, ByVal rxfreq As Integer, ByVal status As TLabelStatus) As String
        Dim s As String = ReplyText.Replace(vbCrLf, vbLf)
        s = Replace(s, "<CALL>", dxcall)
        s = Replace(s, "<MYCALL>", clsGlobal.MySettings.Callsign)
        s = Replace(s, "<MYNAME>", clsGlobal.MySettings.FirstName)
        s = Replace(s, "<MYQTH>", clsGlobal.MySettings.QTH)
        s = Replace(s, "<MYGRID>", clsGlobal.MySettings.Grid)
        s = Replace(s, "<PHG>", clsGlobal.MySettings.PHG)
        s = Replace(s, "<FREQ>", rxfreq.ToString)
        s = Replace(s, "<DATETIME_UTC>", Date.UtcNow.ToString(clsGlobal.DATEFORMAT))
        s = Replace(s, "<STATUS>", (status.xcvr & status.power & status.gain & status.Alt & status.ant).Trim)
        s = Replace(s, "<LF>", vbLf)
        Return s
    End Function

    ''' <summary>
    ''' True when the line triggered a reply that was transmitted on rxfreq.
    ''' </summary>
    Public Function Execute(ByVal line As String, ByVal rxfreq As Integer, ByVal status As TLabelStatus) As Boolean
        Dim dxcall As String = Triggered(line)
        If dxcall = "" Then
            DebugLog("no trigger", line)
            Return False
        End If
        If clsGlobal.RobotQRU.ContainsKey(dxcall) AndAlso Now.Subtract(clsGlobal.RobotQRU(dxcall)).TotalMinutes < QRUPeriod Then
            DebugLog("QRU " & dxcall, line)
            Return False
        End If
        Threading.Thread.Sleep(TXDelay)
        ' As for a beacon, the TX echo then reaches the channel of rxfreq.
        clsGlobal.txfrequency = rxfreq
        clsGlobal.TXRX(True, rxfreq)
        pskcoreLib.fnSendTXString(vbLf & Preamble.Replace(vbCrLf, vbLf) & vbLf & Reply(dxcall, rxfreq, status) & vbLf)
        clsGlobal.TXRX(False, rxfreq)
        clsGlobal.RobotQRU(dxcall) = Now
        Log(dxcall & " - " & (clsGlobal.taFreq(clsGlobal.MySettings.Band) + rxfreq / 1000000.0).ToString("0.000000", Globalization.CultureInfo.InvariantCulture) & " MHz - " & line)
        Alert(dxcall & " called on " & rxfreq.ToString & " Hz and was answered")
        Return True
    End Function

    Private Sub Log(ByVal entry As String)
        File.AppendAllText(LogFileName, Date.UtcNow.ToString(clsGlobal.DATEFORMAT) & " - " & entry & vbCrLf)
    End Sub

    Private Sub DebugLog(ByVal reason As String, ByVal line As String)
        If ShowDebug Then Log("DEBUG - " & reason & " - " & line)
    End Sub
#End Region

#Region "Alert"
    ''' <summary>
    ''' Raises the alert chosen in Setup.
    ''' </summary>
    Public Sub Alert(ByVal msg As String)
        Try
            Select Case AlertType
                Case 1
                    My.Computer.Audio.Play(AlertWaveFile)
                Case 2
                    MessageBox.Show(msg, "Robot Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Case 3
                    clsGlobal.MySerialPort.PortName = AlertComPort
                    clsGlobal.MySerialPort.Open()
                    clsGlobal.MySerialPort.RtsEnable = AlertRTS
                    clsGlobal.MySerialPort.DtrEnable = AlertDTR
                    Threading.Thread.Sleep(1000)
                    clsGlobal.MySerialPort.Close()
                Case 4
                    clsGlobal.Beep(1000, 500)
            End Select
        Catch ex As Exception
            If clsGlobal.MySerialPort.IsOpen Then clsGlobal.MySerialPort.Close()
            MessageBox.Show("The robot alert failed: " & ex.Message, "Robot Alert", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region
End Class

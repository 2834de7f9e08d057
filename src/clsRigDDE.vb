' Links a rig-control server over DDE, either Commander or HRD as picked by InterfaceType, and
' passes its frequency, mode and model to the caller as events. Connect(True) opens two
' conversations, starts hot advise loops for frequency and mode, requests the current values once,
' raises OnFreq, OnMode and OnRadioModel, then builds the mode list in GetModeList. After that the
' advise handlers keep raising OnFreq and OnMode, while SendData and DoTX send execute commands
' and GetFreq/GetMode poll on demand. Every method branches on fInterfaceType, so the interface
' should be chosen before Connect. HRD frequency text has its first dot swapped for the current
' culture's decimal separator before it is raised or parsed.
Option Strict On

Imports NDde.Client

Public Class clsRigDDE


    'dde basic interface to HRD and Commander
    'modified to simulate same interface

    Public Event OnFreq(ByVal freq As String)
    Public Event OnMode(ByVal mode As String)
    Public Event onDisconnect()
    Public Event OnError(ByVal msg As String)
    ''' <summary>
    ''' Client carries ddeClientName, which is "Commander" or "HRD" depending on the interface last
    ''' set through InterfaceType.
    ''' </summary>
    Public Event OnRadioModel(ByVal model As String, ByVal Client As String)
    Public Event OnModeList(ByVal modes As String())


    'radio interface selection
    '-------------------------------------

    'hrd defines
    '----------------------

    'HRD_RADIO
    'HRD_MODE - low level CAT commands
    'HRD_FREQUENCY_TX - low level CAT commands
    'HRD_FREQUENCY - low level CAT commands
    'HRD_RF_POWER
    'HRD_LOCK_STATE
    'HRD_ENCODE
    Const hrdService As String = "HRD_RADIO_000"
    ''' <summary>
    ''' HRD uses one service and topic for everything; the item names pick what is requested or
    ''' advised, and radio control goes through execute commands.
    ''' </summary>
    Const hrdTopic As String = "HRD_CAT"
    Const hrdFreqItem As String = "HRD_FREQUENCY"
    Const hrdModeItem As String = "HRD_MODE"
    Const hrdRadioItem As String = "HRD_RADIO"

    Const hrdTXcmd As String = "butn tx=on"
    Const hrdRXcmd As String = "butn tx=off"

    'commander defines
    '--------------------
    Const cmdrService As String = "CI-V Commander"
    Const cmdrTopic As String = "DDEServer"
    Const cmdrFreqItem As String = "RcvFreq"
    Const cmdrModeItem As String = "RadioMode"
    Const cmdrRadioItem As String = "RadioModel"

    ''' <summary>
    ''' Commander commands start with "000", as does the combined frequency and mode command built
    ''' in SendData.
    ''' </summary>
    Const cmdrTXcmd As String = "000transmit"
    Const cmdrRXcmd As String = "000receive"


    ''' <summary>
    ''' Changed only by the InterfaceType setter; the starting value matches the starting interface
    ''' below.
    ''' </summary>
    Dim ddeClientName As String = "Commander"

    ''' <summary>
    ''' Placeholder clients so Disconnect and TryExecute have an object before Connect; Connect
    ''' releases and replaces both.
    ''' </summary>
    Private WithEvents ddeFreq As New NDde.Client.DdeClient("", "")
    Private WithEvents ddeMode As New NDde.Client.DdeClient("", "")


    Enum enuInterFaceType
        INTER_CMDR
        INTER_HRD
    End Enum

    ''' <summary>
    ''' Because the setter returns early on an unchanged value, setting INTER_CMDR first leaves the
    ''' placeholder clients in place until Connect.
    ''' </summary>
    Dim fInterfaceType As enuInterFaceType = enuInterFaceType.INTER_CMDR

    Public Property InterfaceType As enuInterFaceType
        Get
            Return fInterfaceType
        End Get
        Set(value As enuInterFaceType)
            ' The same choice keeps the live conversations; another one releases them, and Connect
            ' makes the new pair.
            If value = fInterfaceType Then Exit Property
            fInterfaceType = value
            ddeFreq.Dispose()
            ddeMode.Dispose()
            If value = enuInterFaceType.INTER_CMDR Then
                ddeFreq = New DdeClient(cmdrService, cmdrTopic)
                ddeMode = New DdeClient(cmdrService, cmdrTopic)
                ddeClientName = "Commander"
            Else
                ddeFreq = New DdeClient(hrdService, hrdTopic)
                ddeMode = New DdeClient(hrdService, hrdTopic)
                ddeClientName = "HRD"
            End If

        End Set
    End Property


    ''' <summary>
    ''' With state True both clients are rebuilt bound to frm, which NDde uses to raise their events
    ''' on that form's thread. With state False the clients are only disconnected and kept, so a
    ''' later Connect(True) disposes and replaces them. Any failure along the way, such as a missing
    ''' server or a 6000 ms timeout, ends in OnError, and the events after the failing step are not
    ''' raised.
    ''' </summary>
    Public Sub Connect(ByVal state As Boolean, ByVal frm As Form)
        'Connect or disconnect all dde links

        Dim Freq As String
        Dim Mode As String
        Dim Model As String
        Dim sfreq As String

        Try
            If state Then
                ' The pair made here replaces the earlier one, which is released first.
                ddeFreq.Dispose()
                ddeMode.Dispose()
                If fInterfaceType = enuInterFaceType.INTER_CMDR Then
                    'commander
                    ddeFreq = New DdeClient(cmdrService, cmdrTopic, frm)
                    ddeFreq.Connect()
                    ddeMode = New DdeClient(cmdrService, cmdrTopic, frm)
                    ddeMode.Connect()

                    ' Format 1 is CF_TEXT; a hot advise loop sends the new data with each change,
                    ' which Freq_Advise and Mode_Advise read as e.Text.
                    ddeFreq.StartAdvise(cmdrFreqItem, 1, True, 6000)
                    ddeMode.StartAdvise(cmdrModeItem, 1, True, 6000)
                    Freq = ddeFreq.Request(cmdrFreqItem, 6000)
                    Mode = ddeMode.Request(cmdrModeItem, 6000)
                    ' Both conversations share one topic, so the model can be requested on the
                    ' mode conversation.
                    Model = ddeMode.Request(cmdrRadioItem, 6000)
                Else
                    'HRD
                    ddeFreq = New DdeClient(hrdService, hrdTopic, frm)
                    ddeFreq.Connect()
                    ddeMode = New DdeClient(hrdService, hrdTopic, frm)
                    ddeMode.Connect()

                    ddeFreq.StartAdvise(hrdFreqItem, 1, True, 6000)
                    ddeMode.StartAdvise(hrdModeItem, 1, True, 6000)
                    sfreq = ddeFreq.Request(hrdFreqItem, 6000)

                    'modify for local settings like decimal is a , 
                    Freq = ReplaceFirstOccurrence(sfreq, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

                    Mode = ddeMode.Request(hrdModeItem, 6000)
                    Model = ddeMode.Request(hrdRadioItem, 6000)

                End If

                ' The order matters to subscribers: frequency, mode and model arrive before the
                ' mode list.
                RaiseEvent OnFreq(Freq)
                RaiseEvent OnMode(Mode)
                RaiseEvent OnRadioModel(Model, ddeClientName)
                ' GetModeList reads files from disk; a missing file throws here, and the catch
                ' reports it after the three events above have already fired.
                GetModeList()


            Else
                ddeFreq.Disconnect()
                ddeMode.Disconnect()
            End If

        Catch ex As Exception
            RaiseEvent OnError(ex.Message & vbCrLf & "Occured in dde.connect")
        End Try
    End Sub

    ''' <summary>
    ''' Same as Connect(False) but with no Try, so errors reach the caller.
    ''' </summary>
    Public Sub disconnect()
        ddeFreq.Disconnect()
        ddeMode.Disconnect()
    End Sub

    ''' <summary>
    ''' Only the first match is replaced: "14.074000" with "," gives "14,074000". Empty original
    ''' gives empty, an empty oldValue returns original unchanged, and an empty newValue just
    ''' removes the match.
    ''' </summary>
    Private Function ReplaceFirstOccurrence(ByVal original As String, ByVal oldValue As String, ByVal newValue As String) As String
        If String.IsNullOrEmpty(original) Then Return String.Empty
        If String.IsNullOrEmpty(oldValue) Then Return original
        If String.IsNullOrEmpty(newValue) Then newValue = String.Empty
        Dim loc As Integer = original.IndexOf(oldValue)
        If loc = -1 Then Return original
        Return original.Remove(loc, oldValue.Length).Insert(loc, newValue)
    End Function


    ''' <summary>
    ''' Applies the same HRD conversion as Connect so advised and requested frequencies have the
    ''' same format.
    ''' </summary>
    Private Sub Freq_Advise(ByVal sender As System.Object, ByVal e As DdeAdviseEventArgs) Handles ddeFreq.Advise
        'receive freq from rig
        Dim fStr As String
        fStr = e.Text

        If InterfaceType = enuInterFaceType.INTER_CMDR Then
            'commander
            RaiseEvent OnFreq(fStr)
        Else
            'hrd
            RaiseEvent OnFreq(ReplaceFirstOccurrence(fStr, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        End If
    End Sub

    Private Sub Mode_Advise(ByVal sender As System.Object, ByVal e As DdeAdviseEventArgs) Handles ddeMode.Advise
        'receive mode from rig
        RaiseEvent OnMode(e.Text)
    End Sub

    ''' <summary>
    ''' _freq is parsed with CDbl under current culture rules, so bad text throws with no catch. For
    ''' Commander "14.074" becomes "14074", and each field carries its length:
    ''' "000xcvrfreqmode&lt;xcvrfreq:5&gt;14074&lt;xcvrmode:3&gt;USB". For HRD it becomes "freq
    ''' 14074000" in Hz, then a separate "drop mode=" command; CInt throws OverflowException when
    ''' the Hz count leaves the Integer range.
    ''' </summary>
    Public Sub SendData(_freq As String, _mode As String)
        Dim tmp As String
        Dim strTmpFreq As String
        Dim strLenFreq As String
        Dim strLenMode As String

        Dim hrdFreq As String


        If fInterfaceType = enuInterFaceType.INTER_CMDR Then
            'commander
            'send freq in khz
            strTmpFreq = CStr(CDbl(_freq) * 1000)
            strLenFreq = Len(strTmpFreq).ToString
            strLenMode = Len(_mode).ToString
            tmp = "000xcvrfreqmode" & "<xcvrfreq:" & strLenFreq & ">" & strTmpFreq & "<xcvrmode:" & strLenMode & ">" & _mode
            ddeFreq.TryExecute(tmp, 600)
        Else
            hrdFreq = CStr(CInt(CDbl(_freq) * 1000000))
            ddeMode.TryExecute("freq " & hrdFreq, 6000)
            ddeMode.TryExecute("drop mode=" & _mode, 6000)

        End If
    End Sub
    ''' <summary>
    ''' Both interfaces send their transmit and receive commands on the mode conversation.
    ''' </summary>
    Public Sub DoTX(ByVal state As Boolean)
        'send TX/RX cmd
        If state Then
            'on
            If InterfaceType = enuInterFaceType.INTER_CMDR Then
                'commander
                ddeMode.TryExecute(cmdrTXcmd, 6000)
            Else
                'hrd
                ddeMode.TryExecute(hrdTXcmd, 6000)
            End If
        Else
            'off
            If InterfaceType = enuInterFaceType.INTER_CMDR Then
                'commander
                ddeMode.TryExecute(cmdrRXcmd, 6000)
            Else
                'hrd
                ddeMode.TryExecute(hrdRXcmd, 6000)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each conversation raises onDisconnect on its own, so subscribers may see it twice for one
    ''' teardown.
    ''' </summary>
    Private Sub ddeFreq_Disconnected(ByVal sender As System.Object, ByVal e As DdeDisconnectedEventArgs) Handles ddeFreq.Disconnected
        RaiseEvent onDisconnect()
    End Sub

    Private Sub ddeMode_Disconnected(ByVal sender As System.Object, ByVal e As DdeDisconnectedEventArgs) Handles ddeMode.Disconnected
        RaiseEvent onDisconnect()
    End Sub

    ''' <summary>
    ''' Raises OnModeList only when a matching line is found; with no match nothing is raised.
    ''' TrimEnd(Char.MinValue) strips trailing NUL characters from the model text so it can match
    ''' file lines.
    ''' </summary>
    Private Sub GetModeList()
        Dim radios() As String
        Dim modes() As String
        Dim model As String


        If fInterfaceType = enuInterFaceType.INTER_HRD Then
            'HRD
            'get modes from config file
            radios = System.IO.File.ReadAllLines("hrdModes.txt")
            model = ddeMode.Request(hrdRadioItem, 6000).TrimEnd(Char.MinValue)
            For Each m As String In radios
                If m.StartsWith(model) Then
                    'mode line found
                    modes = m.Split("="c)(1).Split(","c)
                    RaiseEvent OnModeList(modes)
                    Exit Sub
                End If
            Next

        Else

            'Commander - try and read radios.txt
            model = ddeMode.Request(cmdrRadioItem, 6000).TrimEnd(Char.MinValue)
            'default modes list
            Dim modeStr As String = "USB,LSB,AM,FM,CW,RTTY"
            Dim tmp As String

            ' radios.txt is looked for beside the file named by the RadioClientCmdr setting.
            tmp = IO.Path.GetDirectoryName(Pnp.GlobalStuff.clsGlobal.MySettings.RadioClientCmdr)
            Dim radioFile As String = tmp & "\radios.txt"
            Dim slist() As String = IO.File.ReadAllLines(radioFile)
            Dim lntmp As String = ""
            Dim pos As Integer
            For Each ln As String In slist
                ' Matches the model anywhere in the line, and the first such line wins.
                pos = ln.IndexOf(model)
                If pos <> -1 Then
                    'model found
                    'add extended modes if set in file
                    If ln.IndexOf("RTTY=F") <> -1 Then modeStr = modeStr.Replace(",RTTY", "")
                    If ln.IndexOf("WBFM=T") <> -1 Then modeStr = modeStr & ",WBFM"
                    If ln.IndexOf("CW-R=T") <> -1 Then modeStr = modeStr & ",CW-R"
                    If ln.IndexOf("RTTY-R=T") <> -1 Then modeStr = modeStr & ",RTTY-R"
                    If ln.IndexOf("PKT=T") <> -1 Then modeStr = modeStr & ",PKT"
                    If ln.IndexOf("PKT-R=T") <> -1 Then modeStr = modeStr & ",PKT-R"
                    If ln.IndexOf("DATA-U=T") <> -1 Then modeStr = modeStr & ",DATA-U"
                    If ln.IndexOf("DATA-L=T") <> -1 Then modeStr = modeStr & ",DATA-L"
                    RaiseEvent OnModeList(modeStr.Split(","c))

                    Exit For

                End If
            Next


        End If
    End Sub

    ''' <summary>
    ''' Requests throw on failure, and nothing here catches them.
    ''' </summary>
    Public Function GetFreq() As String
        Dim Freq As String = ""
        Dim sfreq As String
        If fInterfaceType = enuInterFaceType.INTER_CMDR Then
            'commander
            Freq = ddeFreq.Request(cmdrFreqItem, 6000)
        Else
            'hrd
            sfreq = ddeFreq.Request(hrdFreqItem, 6000)
            Freq = ReplaceFirstOccurrence(sfreq, ".", Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        End If
        ' Divides the rig value by 1000: "14074000" returns "14074". The string is parsed with
        ' current culture rules, which is why HRD's dot becomes the culture's decimal mark first.
        Return CStr(CSng(Freq) / 1000)
    End Function

    ''' <summary>
    ''' Returns the mode text as the server sent it, without the NUL trimming used for model names
    ''' in GetModeList.
    ''' </summary>
    Public Function GetMode() As String
        Dim Mode As String = ""

        If fInterfaceType = enuInterFaceType.INTER_CMDR Then
            'commander
            Mode = ddeMode.Request(cmdrModeItem, 6000)
        Else
            'hrd
            Mode = ddeMode.Request(hrdModeItem, 6000)
        End If
        Return Mode
    End Function
End Class

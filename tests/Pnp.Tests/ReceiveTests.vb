''' <summary>
''' The receive path: channel readings each Timer_SigLvel tick, catches and partial catches
''' of received lines, and TX text echoed back by the modem.
''' </summary>
Public Class ReceiveTests
    Private Shared Function UserFile(ByVal name As String) As String
        Return Path.Combine(clsGlobal.UserDir, clsGlobal.MySettings.UserConfigFileName, name)
    End Function

    <Fact>
    Public Sub SignalTimerReadsTheChannelsAndMarksBusyAboveSquelch()
        ' Silence reads a small level: above a squelch of 0, below the default 20.
        Dim m As Main = StartMain("Squelch3=0")
        Try
            Dim freqs() As Label = GetPrivate(m, "FreqBuffer")
            Assert.True(Pump(3000, Function() freqs(8).Text <> ""))
            Dim dcd() As Boolean = GetPrivate(m, "dcd")
            Dim freqArray() As Integer = GetPrivate(m, "FreqArray")
            For x As Integer = 0 To 8
                Assert.Equal(clsGlobal.MySettings.Channels(x) + 50, freqArray(x))
                Assert.Equal(freqArray(x).ToString, freqs(x).Text)
                Assert.Equal(x = 3, dcd(x))
            Next
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' A line with a valid CRC is a catch (catch label, CatchList a Timer2 tick later, LiveX "PS"
    ''' report); a failing line holding PHG is a partial (PartialList, LiveX "PF"); other text
    ''' only shows in the RX box.
    ''' </summary>
    <Theory>
    <InlineData("W1AW>hk:[fn31pr]PHG5130/", True, "CatchList", "{PS")>
    <InlineData("W1AW>hk:[fn31pr]PHG5130/^0000", False, "PartialList", "{PF")>
    <InlineData("nothing to see here", False, Nothing, Nothing)>
    Public Sub ALineOnChannel3IsSortedByItsCrc(ByVal line As String, ByVal addCrc As Boolean, ByVal file As String, ByVal report As String)
        If addCrc Then line &= "^" & clsGlobal.crc16(line).ToString("X4")
        Dim m As Main = StartMain()
        Try
            Assert.True(Pump(3000, Function() m.freq3.Text <> ""))
            For Each c As Char In line & vbCr
                m.CharReady(AscW(c), 3)
            Next
            Assert.Contains(line, m.RxBuf3.Text)
            Assert.Equal(If(report Is Nothing, "", line), m.catch3.Text)
            If file Is Nothing Then
                Pump(1500)
                Assert.False(System.IO.File.Exists(UserFile("CatchList")))
                Assert.False(System.IO.File.Exists(UserFile("PartialList")))
                Assert.Empty(clsGlobal.CatchCache)
            Else
                Assert.True(Pump(3000, Function() System.IO.File.Exists(UserFile(file))))
                Assert.Contains(" - " & line & " : " & pskcoreLib.fnGetRXFrequency(3) & " Hz", System.IO.File.ReadAllText(UserFile(file)))
                Assert.Contains(report, clsGlobal.CatchCache.Single)
            End If
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub TxTextComesBackInTheRxBoxOfTheTxChannel()
        Dim m As Main = StartMain()
        Try
            Dim freq As Integer = clsGlobal.MySettings.Channels(6) + 50
            clsGlobal.txfrequency = freq
            clsGlobal.TXRX(True, freq)
            pskcoreLib.fnSendTXString("CQ de N0CALL")
            clsGlobal.TXRX(False, freq)
            Assert.True(Pump(5000, Function() m.RxBuf6.Text = "CQ de N0CALL" AndAlso m.lblStatus.Text = "In RX mode"))
            Assert.False(clsGlobal.Transmitting)
            Assert.Equal("", m.RxBuf4.Text)
        Finally
            StopMain(m)
        End Try
    End Sub
End Class

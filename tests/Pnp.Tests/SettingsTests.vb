''' <summary>
''' These tests check that tsetting values survive Write and Read in a fresh user folder, and that
''' ScanType decides which index of Channels holds the TX frequency.
''' </summary>
Public Class SettingsTests
    <Fact>
    Public Sub SettingsWrittenAreReadBack()
        NewUserDir()
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        Assert.Equal("", clsGlobal.MySettings.Callsign)
        clsGlobal.MySettings.Callsign = "N0CALL"
        clsGlobal.MySettings.RFOutput = 0.5
        clsGlobal.MySettings.LurkerMode = True
        clsGlobal.MySettings.MacroText(29) = "<TX>CQ de <MYCALL><RX>"
        clsGlobal.MySettings.Write()
        ' A new instance holds no values of its own, so everything asserted below must have come
        ' from the file.
        clsGlobal.MySettings = New tsetting
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        Assert.Equal("N0CALL", clsGlobal.MySettings.Callsign)
        Assert.Equal(0.5!, clsGlobal.MySettings.RFOutput)
        Assert.True(clsGlobal.MySettings.LurkerMode)
        Assert.Equal("<TX>CQ de <MYCALL><RX>", clsGlobal.MySettings.MacroText(29))
    End Sub

    <Theory>
    <InlineData(0, 4)>
    <InlineData(1, 0)>
    <InlineData(2, 8)>
    Public Sub ScanTypePlacesTheTXChannel(scan As Integer, txchannel As Integer)
        NewUserDir("TXFreq=1500")
        clsGlobal.MySettings.Read(clsGlobal.UserDir)
        clsGlobal.MySettings.ScanType = scan
        Assert.Equal(txchannel, clsGlobal.GetChannel(1500))
        Assert.Equal(1450, clsGlobal.MySettings.Channels(txchannel))
        Assert.Equal(100, clsGlobal.MySettings.Channels(10) - clsGlobal.MySettings.Channels(9))
    End Sub
End Class

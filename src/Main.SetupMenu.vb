Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Setup"
    ''' <summary>
    ''' Options > Setup (F2): the setup dialog; after OK what changed is applied.
    ''' </summary>
    Private Sub QuickSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickSetupToolStripMenuItem.Click
        Dim devin As Integer = clsGlobal.MySettings.DeviceIn
        Dim devout As Integer = clsGlobal.MySettings.DeviceOut
        Dim interval As Integer = clsGlobal.MySettings.TXinterval
        config.Text = "Setup PNP - " & My.Application.Info.Version.ToString & " " & clsGlobal.MySettings.ConfigFileName
        ' Cancel applies nothing; the values captured above are compared with MySettings only
        ' after OK.
        If config.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        ' Sound cards, channels and TX frequency
        If devin <> clsGlobal.MySettings.DeviceIn Or devout <> clsGlobal.MySettings.DeviceOut Then
            ' A changed input or output device restarts the sound card, which also places the
            ' channels. Otherwise only the channels and the TX frequency are placed again.
            pskcoreLib.fnStopSoundCard()
            StartSoundCards()
        Else
            PlaceChannels()
        End If
        For x As Integer = 0 To 8
            ' Squelch is set for all nine channels, so Squelch needs at least nine entries.
            pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(x), clsGlobal.MySettings.SquelchResponse, x)
        Next
        pskcoreLib.fnSetFFTMode(clsGlobal.MySettings.FFTAverage, clsGlobal.MySettings.FFTMaxScale, clsGlobal.MySettings.FFTClip)
        pskcoreLib.fnSetCWIDString(clsGlobal.MySettings.CwID & "  ")
        clsGlobal.SetPTT()

        ' Timers and display
        If interval <> clsGlobal.MySettings.TXinterval Then
            ' The countdown restarts only when the rate changed. A rate of 4 per hour gives 3600 /
            ' 4 = 900 plus AdjustTxInterval.
            tmpTxInterval = clsGlobal.MySettings.TXinterval
            TXCountDown = (3600 / tmpTxInterval) + clsGlobal.AdjustTxInterval
        End If
        ' The watchdog and self delay settings are in seconds, so they are multiplied by 1000 for
        ' milliseconds.
        clsGlobal.WatchDogTimerInterval = clsGlobal.MySettings.WatchDogTimer * 1000
        tmrFirstRun.Interval = clsGlobal.MySettings.SelfDelay * 1000
        wftimer.Interval = clsGlobal.MySettings.WaterFallSpeed
        SetWaterfallHeight(clsGlobal.MySettings.wfHeight)
        NotifyIcon1.Text = "PNP - " & clsGlobal.tband(clsGlobal.MySettings.Band) & " " & clsGlobal.tband1(clsGlobal.MySettings.Band)
        DoPnpStatus()
    End Sub
#End Region

End Class

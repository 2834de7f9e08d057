Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Start and exit"
    Private fInFormClosing As Boolean

    ''' <summary>
    ''' Main_FormClosing calls Application.Exit, which under Mono raises FormClosing again for this
    ''' form (the .NET Framework does not), so a nested call is passed over.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If fInFormClosing Then Exit Sub
        fInFormClosing = True
        Try
            MyBase.OnFormClosing(e)
        Finally
            fInFormClosing = False
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sound cards named in the settings and places the nine receive channels.
    ''' </summary>
    Private Sub StartSoundCards()
        pskcoreLib.fnStartSoundCard(Me.Handle.ToInt32, clsGlobal.MySettings.DeviceIn, clsGlobal.MySettings.DeviceOut, 9)
        PlaceChannels()
    End Sub

    ''' <summary>
    ''' Puts each receive channel in the middle of its Channels slot and the TX frequency at TXFreq.
    ''' </summary>
    Private Sub PlaceChannels()
        For x As Integer = 0 To 8
            pskcoreLib.fnSetRXFrequency(clsGlobal.MySettings.Channels(x) + 50, clsGlobal.MySettings.AFCWidth, x)
        Next
        clsGlobal.txfrequency = clsGlobal.MySettings.TXFreq
        pskcoreLib.fnSetTXFrequency(clsGlobal.txfrequency)
    End Sub

    ''' <summary>
    ''' Saves what must persist and stops the sound card. A start that stopped before loading
    ''' (expired or not set up) has nothing to save.
    ''' </summary>
    Public Sub PerformExitFunctions()
        If Not appenabled Then Exit Sub
        appenabled = False
        clsGlobal.MySettings.Write()
        clsGlobal.SaveArrayList(clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\LivexCache", clsGlobal.CatchCache)
        If clsGlobal.CatchListFileName <> "" Then clsGlobal.SaveCatchList(clsGlobal.CatchListFileName)
        pskcoreLib.fnStopSoundCard()
    End Sub
#End Region

#Region "Modes and display"
    ''' <summary>
    ''' RX only mode: SendBeacon sends nothing, Timer2's countdown stops and the status line shows
    ''' an Auto ID rate of 0.
    ''' </summary>
    Private Sub SetLurkerMode(ByVal state As Boolean)
        clsGlobal.MySettings.LurkerMode = state
        LurkerModeToolStripMenuItem.Checked = state
        If state Then lblTimeToTX.Text = ""
        DoPnpStatus()
    End Sub

    ''' <summary>
    ''' Sends an ID now (first run, the hourly self ID, the selfid menu and the return to auto ID
    ''' mode); only in auto ID mode and not over a transmission already going.
    ''' </summary>
    Private Sub SelfId() Handles SelfIdTimer.Elapsed
        If appenabled And clsGlobal.Enablepropnet And Not clsGlobal.Transmitting Then SendBeacon()
    End Sub

    ''' <summary>
    ''' The background colour of the form and of the channel area (set apart in the designer).
    ''' </summary>
    Private Sub ChangeColors(ByVal clr As Color)
        Me.BackColor = clr
        layout2.BackColor = clr
    End Sub

    ''' <summary>
    ''' height is the waterfall's own; the display panel also holds the scale row and its border.
    ''' </summary>
    Private Sub SetWaterfallHeight(ByVal height As Integer)
        TableLayoutPanel5.RowStyles(1).Height = height
        pnlDisplay.Height = height + TableLayoutPanel5.RowStyles(0).Height + pnlDisplay.Height - pnlDisplay.ClientSize.Height
    End Sub

    ''' <summary>
    ''' Opens webAddress in the browser; runs on its own thread.
    ''' </summary>
    Private Sub ShowWebSite()
        OpenDocument(webAddress)
    End Sub
#End Region

End Class

Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Receive channels"
    ''' <summary>
    ''' Reads each of the nine receive channels from the modem: its RX frequency into FreqArray and
    ''' its freq label, its signal level into SigArray and the level meter, and marks the channel
    ''' busy (dcd) while the level is above that channel's squelch.
    ''' </summary>
    Private Sub Timer_SigLvel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_SigLvel.Tick
        For x As Integer = 0 To 8
            FreqArray(x) = pskcoreLib.fnGetRXFrequency(x)
            FreqBuffer(x).Text = FreqArray(x).ToString
            SigArray(x) = pskcoreLib.fnGetSignalLevel(x)
            dcd(x) = SigArray(x) > clsGlobal.MySettings.Squelch(x)
            MMLevel(x).Refresh()
        Next
    End Sub
#End Region

End Class

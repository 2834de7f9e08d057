Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Rig events"
    ''' <summary>
    ''' The rig reports Hz; the label shows kHz as GetFreq gives it, which the mode change divides
    ''' by 1000 again for SendData's MHz.
    ''' </summary>
    Private Sub myrig_OnFreq(ByVal freq As String) Handles myrig.OnFreq
        lblfreq.Text = CStr(CSng(freq) / 1000)
    End Sub

    Private Sub myrig_OnMode(ByVal mode As String) Handles myrig.OnMode
        lblMode.Text = mode
    End Sub

    ''' <summary>
    ''' The status line's cell is narrow: the model shows there, the rig program in its tip.
    ''' </summary>
    Private Sub myrig_OnRadioModel(ByVal model As String, ByVal Client As String) Handles myrig.OnRadioModel
        lblRadioModel.Text = model
        ToolTip1.SetToolTip(lblRadioModel, Client & ": " & model)
    End Sub

    Private Sub myrig_OnError(ByVal msg As String) Handles myrig.OnError
        MessageBox.Show(msg, "Rig Control", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' The rig program went away: CAT is turned off.
    ''' </summary>
    Private Sub myrig_onDisconnect() Handles myrig.onDisconnect
        EnableCAT(False)
    End Sub
#End Region

End Class

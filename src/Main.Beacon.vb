Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Auto ID"
    ''' <summary>
    ''' The first ID after start, SelfDelay seconds after Main_Load; the timer runs once.
    ''' </summary>
    Private Sub tmrFirstRun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFirstRun.Tick
        tmrFirstRun.Enabled = False
        SelfId()
    End Sub

    Private Sub SelfidToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelfidToolStripMenuItem.Click
        SelfId()
    End Sub

    ''' <summary>
    ''' RX only mode; the menu item checks itself on click, the setting is what is toggled.
    ''' </summary>
    Private Sub LurkerModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LurkerModeToolStripMenuItem.Click
        SetLurkerMode(Not clsGlobal.MySettings.LurkerMode)
    End Sub
#End Region

#Region "Actions menu"
    ''' <summary>
    ''' Opening the Actions menu shows the check marks of the states its items toggle.
    ''' </summary>
    Private Sub ActionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActionsToolStripMenuItem.Click
        LurkerModeToolStripMenuItem.Checked = clsGlobal.MySettings.LurkerMode
        mnuLockTX.Checked = lockTXRX
    End Sub

    ''' <summary>
    ''' Terminal mode's receive box (RXBuffer(0) points at it while in terminal mode).
    ''' </summary>
    Private Sub ClearRXBufferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearRXBufferToolStripMenuItem.Click
        RXBuffer(0).Clear()
    End Sub

    Private Sub ClearTXBufferToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTXBufferToolStripMenuItem.Click
        TXBuf.Clear()
    End Sub
#End Region

End Class

Imports System.Threading
Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Help and splash"
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Shows the start-up splash for three seconds.
    ''' </summary>
    Private Sub SplashToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplashToolStripMenuItem.Click
        Dim splash As New SplashScreen1
        Dim t As New System.Windows.Forms.Timer With {.Interval = 3000}
        AddHandler t.Tick, Sub()
                               t.Dispose()
                               splash.Close()
                           End Sub
        splash.Show(Me)
        t.Start()
    End Sub

    Private Sub UsersGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        OpenDocument(clsGlobal.AppPath & "\PNP Users Guide.pdf")
    End Sub
#End Region

#Region "Web pages"
    Private Sub PropNETWebSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PropNETWebSiteToolStripMenuItem.Click
        webAddress = "http://propnet.org/"
        Dim th As New Thread(AddressOf ShowWebSite)
        th.Name = "IE Background Thread"
        th.Start()
    End Sub

    ''' <summary>
    ''' Asks for a grid (this station's to start with) and opens a map at the grid's centre.
    ''' </summary>
    Private Sub GoogleMapUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleMapUtilityToolStripMenuItem.Click
        Dim lat, lon As Double
        Dim grid As String = InputBox("Enter a 4 or 6 character grid", "Grid-6 to Map", clsGlobal.MySettings.Grid)
        If Not MyApplication.MaidenheadLocator.LocatorToLatLong(grid, lat, lon) Then Exit Sub
        webAddress = "http://maps.google.com/maps?q=" & lat.ToString("0.0000", Globalization.CultureInfo.InvariantCulture) & "," & lon.ToString("0.0000", Globalization.CultureInfo.InvariantCulture)
        Dim th As New Thread(AddressOf ShowWebSite)
        th.Name = "IE Background Thread"
        th.Start()
    End Sub
#End Region

#Region "Clock, QSO log and mixers"
    Private Sub TimeTestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTestToolStripMenuItem.Click
        UpdateComputerTime()
    End Sub

    ''' <summary>
    ''' The QSO log in the user folder: one line per QSO.
    ''' </summary>
    Private ReadOnly Property QSOLogFileName As String
        Get
            Return clsGlobal.UserDir & clsGlobal.MySettings.UserConfigFileName & "\QSOLog"
        End Get
    End Property

    ''' <summary>
    ''' Appends the QSO fields with the UTC time, separated by "|".
    ''' </summary>
    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        clsGlobal.AppendToFile(QSOLogFileName, String.Join("|", Date.UtcNow.ToString(clsGlobal.DATEFORMAT), edcallsign.Text, edname.Text, edrstsnt.Text, edrstrcvd.Text, cboBand.Text, edqth.Text, edcomments.Text))
    End Sub

    ''' <summary>
    ''' The QTH goes into the log as typed, less outer spaces.
    ''' </summary>
    Private Sub edqth_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edqth.Leave
        edqth.Text = edqth.Text.Trim
    End Sub

    ''' <summary>
    ''' The hidden test item opens the QSO log, which has no view of its own.
    ''' </summary>
    Private Sub TestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestToolStripMenuItem.Click
        OpenDocument(QSOLogFileName)
    End Sub

    Private Sub btnInputGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputGain.Click
        clsGlobal.mymixer.OpenMixer(True)
    End Sub

    Private Sub btnOutputGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputGain.Click
        clsGlobal.mymixer.OpenMixer(False)
    End Sub
#End Region

#Region "Tray"
    ''' <summary>
    ''' The tray menu closes once clicked; Restore and Close do their own work.
    ''' </summary>
    Private Sub ContextMenuStrip1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuStrip1.Click
        ContextMenuStrip1.Close()
    End Sub
#End Region

End Class

Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "LiveX"
    ''' <summary>
    ''' The server indicator names the report server that answered. Raised on the LiveX thread,
    ''' so the call is handed to the form's thread.
    ''' </summary>
    Private Sub MyLivex_Connected(ByVal host As String) Handles MyLivex.Connected
        If InvokeRequired Then
            BeginInvoke(New Action(Of String)(AddressOf MyLivex_Connected), host)
            Return
        End If
        lblServer.Text = host
        pnlServer1.BackColor = Color.LightGreen
        LivexOutputToolStripMenuItem.Enabled = True
    End Sub
#End Region

#Region "Views"
    ''' <summary>
    ''' Shows lines in the Viewer; viewtype as Viewer.viewtype describes.
    ''' </summary>
    Private Sub ShowView(ByVal title As String, ByVal lines() As String, ByVal viewtype As Integer)
        Using form As Viewer = New Viewer
            form.lines = lines
            form.TextBox1.Lines = form.lines
            form.viewtype = viewtype
            form.Text = title
            form.TextBox1.SelectionStart = 0
            form.ShowDialog(Me)
        End Using
    End Sub

    Private Sub LiveXCacheToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                            Handles LiveXCacheToolStripMenuItem.Click
        ShowView("LiveX Cache Viewer", clsGlobal.CatchCache.ToArray, 2)
    End Sub

    Private Sub LivexOutputToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                            Handles LivexOutputToolStripMenuItem.Click
        Dim lines() As String = {}
        If System.IO.File.Exists(MyLivex.LogFileName) Then lines = System.IO.File.ReadAllLines(MyLivex.LogFileName)
        ShowView("LiveX Output Viewer", lines, 3)
    End Sub

    Private Sub SocketErrorsToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                            Handles SocketErrorsToolStripMenuItem.Click
        ShowView("Socket Errors Viewer", clsGlobal.LivexErrorMessage.ToArray, 4)
    End Sub

    ''' <summary>
    ''' One line per station heard today (clsGlobal.CatchList), by callsign: grid, bearing and
    ''' distance (km) from my grid, PHG, first and last heard (UTC), and the catches in each UTC hour.
    ''' </summary>
    Private Sub SummaryToolStripMenuItem_Click(sender As Object, e As EventArgs) _
                                            Handles SummaryToolStripMenuItem.Click
        Dim lines As New List(Of String)
        Dim keys As New List(Of String)
        Dim hours As String = ""
        For hr As Integer = 0 To 23
            hours &= hr.ToString("00").PadLeft(3)
        Next
        lines.Add(String.Format("{0,-10} {1,-6} {2,4} {3,6} {4,-9} {5,-16} {6,-16}", "Call", "Grid", "Brg", "km", "PHG", "First heard", "Last heard") & hours)
        For Each key As String In clsGlobal.CatchList.Keys
            keys.Add(key)
        Next
        keys.Sort()
        For Each key As String In keys
            Dim c As CatchEntity = CType(clsGlobal.CatchList(key), CatchEntity)
            Dim last As Date = c.LastReceived
            ' LastReceived keeps triggerdate until a second catch.
            If last = c.triggerdate Then last = c.FirstReceived
            hours = ""
            For hr As Integer = 0 To 23
                hours &= c.Catches(hr).PadLeft(3)
            Next
            lines.Add(String.Format("{0,-10} {1,-6} {2,4} {3,6} {4,-9} {5:yyyy-MM-dd HH:mm} {6:yyyy-MM-dd HH:mm}", key, c.Grid, c.MyBearing, c.MyDistance, c.PHG, c.FirstReceived, last) & hours)
        Next
        ShowView("Summary", lines.ToArray, 5)
    End Sub
#End Region

End Class

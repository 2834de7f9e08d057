Imports Pnp.GlobalStuff

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Waterfall and scale"
    ''' <summary>
    ''' The strongest FFT bin under pixel x of a box w pixels wide spanning 0 to wfBandWidth Hz
    ''' (the same map waterfall_MouseUp uses), as a palette index 0 to 255.
    ''' </summary>
    Private Function FFTLevel(ByVal x As Integer, ByVal w As Integer) As Integer
        Dim first As Integer = Int(x * clsGlobal.wfBandWidth / w / clsGlobal.FFTres)
        Dim last As Integer = Int((x + 1) * clsGlobal.wfBandWidth / w / clsGlobal.FFTres) - 1
        Dim lvl As Integer = 0
        For b As Integer = first To Math.Min(Math.Max(last, first), clsGlobal.FFTData.Length - 1)
            lvl = Math.Max(lvl, clsGlobal.FFTData(b))
        Next
        Return Math.Min(lvl, 255)
    End Function

    ''' <summary>
    ''' Draws one frame from FFTData: in waterfall style (WaterfallPaintType False) the picture
    ''' moves down a line and the newest line, coloured by WaterPalette, goes on top; in spectrum
    ''' style the levels are drawn as a curve. Enabled notches are shown grey.
    ''' </summary>
    Private Sub wftimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wftimer.Tick
        If Not appenabled Or wfDrawing Or Not pnlDisplay.Visible Then Exit Sub
        ' The picture box sizes itself to its image, so the image takes the size of its table cell.
        Dim w As Integer = TableLayoutPanel5.GetColumnWidths()(0)
        Dim h As Integer = TableLayoutPanel5.GetRowHeights()(1)
        If w < 2 Or h < 2 Then Exit Sub
        wfDrawing = True
        Dim old As Image = waterfall.Image
        Dim bmp As New Bitmap(w, h)
        Dim x As Integer
        Using g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.Black)
            If WaterfallPaintType Then
                ' Spectrum frames are tagged so the waterfall does not scroll one on return.
                bmp.Tag = "spectrum"
                For Each n As clsNotch In clsGlobal.Notches
                    If n.Enabled Then g.FillRectangle(Brushes.DimGray, CInt(n.LowerFreq * w / clsGlobal.wfBandWidth), 0, Math.Max(CInt(n.WidthFreq * w / clsGlobal.wfBandWidth), 1), h)
                Next
                Dim pts(w - 1) As Point
                For x = 0 To w - 1
                    pts(x) = New Point(x, h - 1 - FFTLevel(x, w) * (h - 1) \ 255)
                Next
                g.DrawLines(Pens.Lime, pts)
            ElseIf old IsNot Nothing AndAlso old.Tag Is Nothing Then
                g.DrawImageUnscaled(old, 0, 1)
            End If
        End Using
        If Not WaterfallPaintType Then
            For x = 0 To w - 1
                bmp.SetPixel(x, 0, clsGlobal.WaterPalette(FFTLevel(x, w)))
                For Each n As clsNotch In clsGlobal.Notches
                    If n.Enabled And x * clsGlobal.wfBandWidth / w >= n.LowerFreq And x * clsGlobal.wfBandWidth / w <= n.UpperFreq Then bmp.SetPixel(x, 0, Color.DimGray)
                Next
            Next
        End If
        waterfall.Image = bmp
        If old IsNot Nothing Then old.Dispose()
        scalebox.Invalidate()
        wfDrawing = False
    End Sub

    ''' <summary>
    ''' The frequency scale over the waterfall: ticks every 100 Hz, labels every 500 Hz, the nine
    ''' channels' bounds in their colours in auto ID mode (channel 0's RX frequency in QSO mode)
    ''' and the TX frequency in red.
    ''' </summary>
    Private Sub scalebox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles scalebox.Paint
        If scaleDrawing Then Exit Sub
        scaleDrawing = True
        Dim w As Integer = scalebox.ClientSize.Width
        Dim h As Integer = scalebox.ClientSize.Height
        Dim g As Graphics = e.Graphics
        Dim x As Integer
        g.Clear(Color.Black)
        For f As Integer = 0 To clsGlobal.wfBandWidth Step 100
            x = f * w / clsGlobal.wfBandWidth
            g.DrawLine(Pens.White, x, 0, x, If(f Mod 500 = 0, 6, 3))
            If f Mod 500 = 0 And f > 0 Then
                Dim sz As SizeF = g.MeasureString(f.ToString, scalebox.Font)
                g.DrawString(f.ToString, scalebox.Font, Brushes.White, x - sz.Width / 2, 6)
            End If
        Next
        If clsGlobal.Enablepropnet Then
            For ch As Integer = 0 To 8
                x = clsGlobal.MySettings.Channels(ch) * w / clsGlobal.wfBandWidth
                g.FillRectangle(clsGlobal.BrushColor(ch), x + 1, h - 6, CInt(clsGlobal.MySettings.Channels(ch + 1) * w / clsGlobal.wfBandWidth) - x - 1, 6)
            Next
        Else
            x = FreqArray(0) * w / clsGlobal.wfBandWidth
            g.FillPolygon(Brushes.Lime, New Point() {New Point(x, h - 8), New Point(x - 5, h), New Point(x + 5, h)})
        End If
        x = clsGlobal.txfrequency * w / clsGlobal.wfBandWidth
        g.FillPolygon(Brushes.Red, New Point() {New Point(x, h - 8), New Point(x - 4, h - 14), New Point(x + 4, h - 14)})
        scaleDrawing = False
    End Sub

    ''' <summary>
    ''' The terminal-mode display beside the macros: the FFT bins around channel 0's RX frequency,
    ''' one per pixel and coloured by WaterPalette, with the RX frequency as the red centre line.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        Dim w As Integer = PictureBox1.ClientSize.Width
        Dim h As Integer = PictureBox1.ClientSize.Height
        Dim b As Integer = CInt(FreqArray(0) / clsGlobal.FFTres) - w \ 2
        e.Graphics.Clear(Color.Black)
        For x As Integer = 0 To w - 1
            If b + x >= 0 And b + x < clsGlobal.FFTData.Length Then
                Dim lvl As Integer = Math.Min(Math.Max(clsGlobal.FFTData(b + x), 0), 255)
                Using p As New Pen(clsGlobal.WaterPalette(lvl))
                    e.Graphics.DrawLine(p, x, h - 1, x, h - 1 - lvl * (h - 1) \ 255)
                End Using
            End If
        Next
        e.Graphics.DrawLine(Pens.Red, w \ 2, 0, w \ 2, h)
    End Sub
#End Region

#Region "Level meters"
    ''' <summary>
    ''' A meter's bar: SigArray of the channel in its Tag (0 to 100 over the full height) in the
    ''' channel's colour, and the channel's squelch as a white line. Blank when meters are off.
    ''' </summary>
    Private Sub smeter_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles smeter0.Paint, smeter1.Paint, smeter2.Paint, smeter3.Paint, smeter4.Paint, smeter5.Paint, smeter6.Paint, smeter7.Paint, smeter8.Paint, smeter9.Paint
        If Not ShowMeters Then Exit Sub
        Dim channel As Integer = CInt(sender.Tag)
        Dim w As Integer = sender.ClientSize.Width
        Dim h As Integer = sender.ClientSize.Height
        Dim lvl As Integer = Math.Min(Math.Max(SigArray(channel), 0), 100) * h \ 100
        e.Graphics.FillRectangle(clsGlobal.BrushColor(channel), 0, h - lvl, w, lvl)
        Dim y As Integer = h - clsGlobal.MySettings.Squelch(channel) * h \ 100
        e.Graphics.DrawLine(Pens.White, 0, y, w, y)
    End Sub

    ''' <summary>
    ''' Sets the squelch of the meter's channel from the click height: the top is 100, the bottom
    ''' 0, clicks dragged outside keep to that range.
    ''' </summary>
    Private Sub smeter_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles smeter0.MouseUp, smeter1.MouseUp, smeter2.MouseUp, smeter3.MouseUp, smeter4.MouseUp, smeter5.MouseUp, smeter6.MouseUp, smeter7.MouseUp, smeter8.MouseUp, smeter9.MouseUp
        Dim channel As Integer = CInt(sender.Tag)
        Dim h As Integer = sender.ClientSize.Height
        clsGlobal.MySettings.Squelch(channel) = Math.Min(Math.Max((h - e.Y) * 100 \ h, 0), 100)
        pskcoreLib.fnSetSquelchThreshold(clsGlobal.MySettings.Squelch(channel), clsGlobal.MySettings.SquelchResponse, channel)
        sender.Refresh()
    End Sub
#End Region

#Region "Display options"
    Private MarqueePos As Integer

    Private Sub ChangeBackgroudnColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBackgroudnColorToolStripMenuItem.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ChangeColors(ColorDialog1.Color)
            clsGlobal.MySettings.BackgroundColor = ColorDialog1.Color.ToArgb
            clsGlobal.MySettings.Write()
        End If
    End Sub

    Private Sub mnuOptionsHideWaterFall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsHideWaterFall.Click
        clsGlobal.MySettings.HideWaterfall = Not clsGlobal.MySettings.HideWaterfall
        mnuOptionsHideWaterFall.Checked = clsGlobal.MySettings.HideWaterfall
        pnlDisplay.Visible = Not clsGlobal.MySettings.HideWaterfall
        If clsGlobal.MySettings.HideWaterfall = True Then
            mnuOptionsHideWaterFall.Text = "Show Waterfall"
        Else
            mnuOptionsHideWaterFall.Text = "Hide Waterfall"
        End If
    End Sub

    Private Sub ParagraphMarkersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParagraphMarkersToolStripMenuItem.Click
        clsGlobal.MySettings.ParaMarks = Not clsGlobal.MySettings.ParaMarks
        ParagraphMarkersToolStripMenuItem.Checked = clsGlobal.MySettings.ParaMarks
    End Sub

    Private Sub ShowLevelMetersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLevelMetersToolStripMenuItem.Click
        ShowMeters = Not ShowMeters
        ShowLevelMetersToolStripMenuItem.Checked = ShowMeters
        For Each p As Panel In MMLevel
            p.Invalidate()
        Next
    End Sub

    ''' <summary>
    ''' Scrolls MarqueeText through the status line one character a tick when Setup enables it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not appenabled Or Not clsGlobal.MySettings.EnableMarquee Then Exit Sub
        Dim s As String = clsGlobal.MarqueeText & "     "
        MarqueePos = (MarqueePos + 1) Mod s.Length
        stlbMessage.Text = s.Substring(MarqueePos) & s.Substring(0, MarqueePos)
    End Sub
#End Region

End Class

''' <summary>
''' Checks the main form's display: level meters, the waterfall and spectrum image, the background
''' colour dialog, menu toggles, received text and the status marquee. Tests start the form with
''' chosen settings, seed shared clsGlobal data such as FFTData, Notches and MySettings, then click
''' menu items or call private handlers and timers directly. Results are read back from settings,
''' control properties or pixels sampled from rendered bitmaps. Buttons walks a control tree so that
''' a dialog's OK or Cancel can be pressed wherever it is nested.
''' </summary>
Public Class WaterfallTests
    ''' <summary>A meter click sets its channel's squelch: top 100, bottom 0, outside kept in range.</summary>
    <Theory>
    <InlineData(25, 75)>
    <InlineData(-30, 100)>
    <InlineData(140, 0)>
    Public Sub MeterClickSetsThatChannelsSquelch(y As Integer, squelch As Integer)
        Dim m As Main = StartMain()
        Try
            ' Undocked and fixed at 100 px tall, so y maps straight to squelch: y 25 gives 100 -
            ' 25 = 75, and y -30 and y 140 fall outside and clamp to 100 and 0.
            m.smeter3.Dock = DockStyle.None
            m.smeter3.Height = 100
            CallPrivate(m.smeter3, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, y, 0))
            Assert.Equal(squelch, clsGlobal.MySettings.Squelch(3))
            ' Channel 4 keeps 20, so only the clicked meter's channel changes.
            Assert.Equal(20, clsGlobal.MySettings.Squelch(4))
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub MeterShowsTheLevelInTheChannelColourUntilMetersAreHidden()
        Dim m As Main = StartMain("Squelch2=80")
        Try
            ' A level of 50 against a squelch of 80 in channel 2.
            GetPrivate(m, "SigArray")(2) = 50
            Dim bottom As Func(Of Integer) = Function()
                                                 Dim bmp As New Bitmap(m.smeter2.Width, m.smeter2.Height)
                                                 m.smeter2.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
                                                 ' Samples a pixel at the centre, 3 px above the
                                                 ' bottom, which lies inside any drawn level bar.
                                                 Return bmp.GetPixel(bmp.Width \ 2, bmp.Height - 3).ToArgb
                                             End Function
            ' The bar is gold, and once meters are hidden the same pixel shows the black
            ' background.
            Assert.Equal(Color.Gold.ToArgb, bottom())
            m.ShowLevelMetersToolStripMenuItem.PerformClick()
            Assert.False(m.ShowLevelMetersToolStripMenuItem.Checked)
            Assert.Equal(Color.Black.ToArgb, bottom())
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>
    ''' Each waterfall line is FFTData coloured by the palette file scaled by PalPF; older lines
    ''' move down and an enabled notch shows grey.
    ''' </summary>
    <Theory>
    <InlineData("0.5", 125)>
    Public Sub WaterfallLineTakesThePaletteScaledByPalPF(pf As String, red As Integer)
        Dim pal As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "wftest.pal")
        ' Palette line i is "i 0 255-i": red rises and blue falls with the index, so one pixel's
        ' red and blue show which entry was drawn and how PalPF scaled it.
        File.WriteAllLines(pal, Enumerable.Range(0, 256).Select(Function(i) i & " 0 " & (255 - i)))
        Dim m As Main = StartMain("PalFile=wftest", "PalPF=" & pf, "wfHeight=80")
        Try
            Array.Clear(clsGlobal.FFTData, 0, clsGlobal.FFTData.Length)
            ' Bins 383 to 385, the middle of the spectrum, get 250, and the centre column shows
            ' them; with PalPF 0.5 red is 250 × 0.5 = 125.
            clsGlobal.FFTData(383) = 250 : clsGlobal.FFTData(384) = 250 : clsGlobal.FFTData(385) = 250
            ' A notch at 600 is expected at one fifth of the width, drawn DimGray.
            clsGlobal.Notches(0).CenterFreq = 600
            clsGlobal.Notches(0).Enabled = True
            ' Two ticks draw two lines, and the first one must have moved down to row 1, so rows 0
            ' and 1 are both checked.
            CallPrivate(m, "wftimer_Tick", Nothing, EventArgs.Empty)
            CallPrivate(m, "wftimer_Tick", Nothing, EventArgs.Empty)
            Dim img As Bitmap = m.waterfall.Image
            Assert.Equal(80, img.Height)
            For row As Integer = 0 To 1
                Assert.Equal(red, img.GetPixel(img.Width \ 2, row).R)
                Assert.Equal(Color.DimGray.ToArgb, img.GetPixel(img.Width \ 5, row).ToArgb)
            Next
            ' At a quarter of the width the bin is 0, palette entry 0 with blue 255; 255 × 0.5 =
            ' 127.5 rounds to even, giving 128.
            Assert.Equal(CInt(Math.Round(255 * CSng(pf), MidpointRounding.ToEven)), img.GetPixel(img.Width \ 4, 0).B)
        Finally
            StopMain(m)
            File.Delete(pal)
        End Try
    End Sub

    <Fact>
    Public Sub WaterfallShowsTheTXToneWhileTransmitting()
        Dim m As Main = StartMain()
        Try
            pskcoreLib.fnStartTX(0)
            pskcoreLib.fnSendTXString("CQ CQ de N0CALL ")
            ' Lines only come from the timer, so this polls up to 3 s for the TX tone in the
            ' centre column at row 5 (palette entry 250); a quarter of the width shows entry 8.
            Assert.True(Pump(3000, Function() m.waterfall.Image IsNot Nothing AndAlso CType(m.waterfall.Image, Bitmap).GetPixel(m.waterfall.Image.Width \ 2, 5).ToArgb = clsGlobal.WaterPalette(250).ToArgb))
            Assert.Equal(clsGlobal.WaterPalette(8).ToArgb, CType(m.waterfall.Image, Bitmap).GetPixel(m.waterfall.Image.Width \ 4, 5).ToArgb)
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub RightClickSwitchesTheWaterfallToTheSpectrum()
        Dim m As Main = StartMain()
        Try
            clsGlobal.FFTData(384) = 255
            ' A right click switches to spectrum mode, and after the next tick the full-height bin
            ' 384 shows lime in the top row.
            CallPrivate(m, "waterfall_MouseUp", m.waterfall, New MouseEventArgs(MouseButtons.Right, 1, 10, 10, 0))
            CallPrivate(m, "wftimer_Tick", Nothing, EventArgs.Empty)
            Dim img As Bitmap = m.waterfall.Image
            Assert.Equal(Color.Lime.ToArgb, img.GetPixel(img.Width \ 2, 0).ToArgb)
        Finally
            StopMain(m)
        End Try
    End Sub

    ''' <summary>The chosen colour is applied and saved; Cancel changes nothing.</summary>
    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ChosenBackgroundColourIsAppliedAndKeptAfterReload(ok As Boolean)
        Dim m As Main = StartMain()
        ' Taken before the dialog runs, because Cancel must leave the current BackColor in place.
        Dim expected As Integer = If(ok, Color.DarkOliveGreen, m.BackColor).ToArgb
        ' The colour dialog is modal, so pressing its button is arranged before the menu click
        ' that opens it.
        Dim t As Timer = WhenOpen(Of Form)(Sub(f) Buttons(f).First(Function(b) b.Text = If(ok, "OK", "Cancel")).PerformClick())
        Try
            m.ColorDialog1.Color = Color.DarkOliveGreen
            m.ChangeBackgroudnColorToolStripMenuItem.PerformClick()
            ' A fresh settings object read from disk shows that the colour was saved, not only
            ' held in memory.
            clsGlobal.MySettings = New tsetting
            clsGlobal.MySettings.Read(clsGlobal.UserDir)
            Assert.Equal(expected, clsGlobal.MySettings.BackgroundColor)
            Assert.Equal(expected, m.BackColor.ToArgb)
            Assert.Equal(expected, m.layout2.BackColor.ToArgb)
        Finally
            t.Dispose()
            StopMain(m)
        End Try
    End Sub

    Private Shared Function Buttons(ByVal c As Control) As IEnumerable(Of Button)
        ' Recursive, so buttons inside panels or other containers are included along with direct
        ' children.
        Return c.Controls.OfType(Of Button).Concat(c.Controls.Cast(Of Control).SelectMany(AddressOf Buttons))
    End Function

    <Fact>
    Public Sub HideWaterfallHidesItAndFlipsTheMenuText()
        Dim m As Main = StartMain()
        Try
            ' Each click flips the panel's visibility, the saved flag and the menu text together.
            m.mnuOptionsHideWaterFall.PerformClick()
            Assert.False(m.pnlDisplay.Visible)
            Assert.True(clsGlobal.MySettings.HideWaterfall)
            Assert.Equal("Show Waterfall", m.mnuOptionsHideWaterFall.Text)
            m.mnuOptionsHideWaterFall.PerformClick()
            Assert.True(m.pnlDisplay.Visible)
            Assert.Equal("Hide Waterfall", m.mnuOptionsHideWaterFall.Text)
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub ParagraphMarkersShowInReceivedText()
        Dim m As Main = StartMain()
        Try
            m.ParagraphMarkersToolStripMenuItem.PerformClick()
            ' With markers on, a carriage return (13) must show as « (Chr 171) at the start of
            ' RxBuf1.
            m.CharReady(13, 1)
            Assert.True(m.ParagraphMarkersToolStripMenuItem.Checked)
            Assert.StartsWith(Chr(171), m.RxBuf1.Text)
        Finally
            StopMain(m)
        End Try
    End Sub

    <Fact>
    Public Sub MarqueeScrollsThroughTheStatusLineWhenEnabled()
        Dim m As Main = StartMain("EnableMarquee=True")
        Try
            ' The first tick fills the status line, and the second must rotate it left by one
            ' character, so "ABCD" becomes "BCDA".
            CallPrivate(m, "Timer1_Tick", Nothing, EventArgs.Empty)
            Dim before As String = m.stlbMessage.Text
            CallPrivate(m, "Timer1_Tick", Nothing, EventArgs.Empty)
            ' The text is repeated with a five-space gap, so any 20-character window is found even
            ' where the scroll wraps.
            Assert.Contains(before.Substring(0, 20), clsGlobal.MarqueeText & "     " & clsGlobal.MarqueeText)
            Assert.Equal(before.Substring(1) & before(0), m.stlbMessage.Text)
        Finally
            StopMain(m)
        End Try
    End Sub
End Class

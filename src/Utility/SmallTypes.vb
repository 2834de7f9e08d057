''' <summary>
''' The parts of the status line that DoPnpStatus joins, each with its caption.
''' </summary>
Public Class TLabelStatus
    Public xcvr As String = ""
    Public Stream As String = ""
    Public rate As String = ""
    Public power As String = ""
    Public gain As String = ""
    Public Alt As String = ""
    Public ant As String = ""
End Class

''' <summary>
''' Shows an unhandled exception of the UI thread with its stack trace.
''' </summary>
Public Class ThreadExceptionHandler
    Public Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        MessageBox.Show(e.Exception.Message & vbCrLf & e.Exception.StackTrace, "Unhandled exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Class

Namespace TextBoxLines
    ''' <summary>
    ''' The TX window: a text box whose typed and posted keys Main hands to the modem.
    ''' </summary>
    Public Class TextBoxEx
        Inherits TextBox
    End Class
End Namespace

''' <summary>
''' Colours of the menu renderer and its rounded outline.
''' </summary>
Public Class clsColors
    Public Shared clrHorBG_GrayBlue As Color = Color.FromArgb(255, 233, 236, 250)
    Public Shared clrHorBG_White As Color = Color.FromArgb(255, 244, 247, 252)
    Public Shared clrSubmenuBG As Color = Color.FromArgb(255, 240, 240, 240)
    Public Shared clrImageMarginBlue As Color = Color.FromArgb(255, 212, 216, 230)
    Public Shared clrImageMarginWhite As Color = Color.FromArgb(255, 244, 247, 252)
    Public Shared clrImageMarginLine As Color = Color.FromArgb(255, 160, 160, 180)
    Public Shared clrSelectedBG_Blue As Color = Color.FromArgb(255, 186, 228, 246)
    Public Shared clrSelectedBG_Header_Blue As Color = Color.FromArgb(255, 146, 202, 230)
    Public Shared clrSelectedBG_White As Color = Color.FromArgb(255, 241, 248, 251)
    Public Shared clrSelectedBG_Border As Color = Color.FromArgb(255, 150, 217, 249)
    Public Shared clrSelectedBG_Drop_Blue As Color = Color.FromArgb(255, 139, 195, 225)
    Public Shared clrSelectedBG_Drop_Border As Color = Color.FromArgb(255, 48, 127, 177)
    Public Shared clrMenuBorder As Color = Color.FromArgb(255, 160, 160, 160)
    Public Shared clrCheckBG As Color = Color.FromArgb(255, 206, 237, 250)
    Public Shared clrToolstripBtn_Border As Color = Color.FromArgb(255, 60, 127, 177)

    ''' <summary>
    ''' Outlines a width by height rectangle at x, y whose corners are quarter circles of the
    ''' given radius.
    ''' </summary>
    Public Shared Sub DrawRoundedRectangle(ByVal g As Graphics, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal radius As Integer, ByVal clr As Color)
        Dim d As Integer = radius * 2
        Using path As New Drawing2D.GraphicsPath, p As New Pen(clr)
            path.AddArc(x, y, d, d, 180, 90)
            path.AddArc(x + width - d, y, d, d, 270, 90)
            path.AddArc(x + width - d, y + height - d, d, d, 0, 90)
            path.AddArc(x, y + height - d, d, d, 90, 90)
            path.CloseFigure()
            g.DrawPath(p, path)
        End Using
    End Sub
End Class

Namespace MyApplication
    ''' <summary>
    ''' Great-circle bearing and distance between the centres of two Maidenhead locators.
    ''' </summary>
    Public Class MaidenheadLocator

        ''' <summary>
        ''' Latitude and longitude in degrees of the centre of a 4- or 6-character locator.
        ''' </summary>
        Public Shared Function LocatorToLatLong(ByVal grid As String, ByRef lat As Double, ByRef lon As Double) As Boolean
            Dim g As String = grid.Trim.ToUpper
            If g.Length < 4 Then Return False
            lon = (Asc(g(0)) - 65) * 20 + Val(g(2)) * 2 - 180
            lat = (Asc(g(1)) - 65) * 10 + Val(g(3)) - 90
            If g.Length >= 6 Then
                lon += (Asc(g(4)) - 65) / 12.0 + 1 / 24.0
                lat += (Asc(g(5)) - 65) / 24.0 + 1 / 48.0
            Else
                lon += 1
                lat += 0.5
            End If
            Return True
        End Function

        ''' <summary>
        ''' Initial bearing in degrees (0 to 360) from grid a to grid b.
        ''' </summary>
        Public Shared Function Azimuth(ByVal a As String, ByVal b As String) As Double
            Dim la1, lo1, la2, lo2 As Double
            If Not (LocatorToLatLong(a, la1, lo1) And LocatorToLatLong(b, la2, lo2)) Then Return 0
            Dim p1 As Double = la1 * Math.PI / 180, p2 As Double = la2 * Math.PI / 180
            Dim dl As Double = (lo2 - lo1) * Math.PI / 180
            Dim y As Double = Math.Sin(dl) * Math.Cos(p2)
            Dim x As Double = Math.Cos(p1) * Math.Sin(p2) - Math.Sin(p1) * Math.Cos(p2) * Math.Cos(dl)
            Return (Math.Atan2(y, x) * 180 / Math.PI + 360) Mod 360
        End Function

        ''' <summary>
        ''' Great-circle distance in kilometres between the centres of grids a and b.
        ''' </summary>
        Public Shared Function Distance(ByVal a As String, ByVal b As String) As Double
            Dim la1, lo1, la2, lo2 As Double
            If Not (LocatorToLatLong(a, la1, lo1) And LocatorToLatLong(b, la2, lo2)) Then Return 0
            Dim p1 As Double = la1 * Math.PI / 180, p2 As Double = la2 * Math.PI / 180
            Dim dp As Double = p2 - p1, dl As Double = (lo2 - lo1) * Math.PI / 180
            Dim h As Double = Math.Sin(dp / 2) ^ 2 + Math.Cos(p1) * Math.Cos(p2) * Math.Sin(dl / 2) ^ 2
            Return 6371 * 2 * Math.Asin(Math.Min(1, Math.Sqrt(h)))
        End Function
    End Class
End Namespace

Imports Pnp.GlobalStuff

''' <summary>
''' Shows the report CRC of a line of text and whether a line carrying one passes.
''' </summary>
Public Class CRCChecker
    Inherits Form
    Friend WithEvents txtReport As New TextBox With {.Dock = DockStyle.Top, .Font = New Font(FontFamily.GenericMonospace, 10)}
    Friend lblCRC As New Label With {.Dock = DockStyle.Top, .Font = New Font(FontFamily.GenericMonospace, 10, FontStyle.Bold)}
    Friend lblVerdict As New Label With {.Dock = DockStyle.Top, .Font = New Font(FontFamily.GenericMonospace, 10, FontStyle.Bold)}

    Public Sub New()
        Me.Text = "CRC Check"
        Me.Size = New Size(520, 130)
        Me.Controls.Add(lblVerdict)
        Me.Controls.Add(lblCRC)
        Me.Controls.Add(txtReport)
        ShowCheck()
    End Sub

    ''' <summary>
    ''' The CRC of the whole text as four hex digits, and the verdict on a "text^HHHH" report.
    ''' </summary>
    Private Sub ShowCheck() Handles txtReport.TextChanged
        Dim s As String = txtReport.Text
        lblCRC.Text = ""
        lblVerdict.Text = ""
        ' crc16 takes no empty text.
        If s = "" Then Exit Sub
        lblCRC.Text = "CRC: " & clsGlobal.crc16(s).ToString("X4")
        lblVerdict.Text = If(clsGlobal.CRCCheck(s), "pass", "fail")
    End Sub
End Class

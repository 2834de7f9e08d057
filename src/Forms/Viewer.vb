Imports Pnp.GlobalStuff

''' <summary>
''' Shows the lines of one log or list, with a filter checkbox whose meaning depends on viewtype.
''' </summary>
Public Class Viewer
    Inherits Form
    Public lines() As String = {}
    ''' <summary>
    ''' 0 Catches (filter hides lines holding my callsign), 1 Fragments (filter keeps today's UTC
    ''' lines), 2 LiveX cache, 3 LiveX output, 4 Socket errors, 5 Summary, 6 Robot log; 2 to 6 have no
    ''' filter.
    ''' </summary>
    Public viewtype As Integer
    Friend WithEvents TextBox1 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .ReadOnly = True, .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 9)}
    Friend WithEvents cbFilter As New CheckBox With {.Dock = DockStyle.Bottom, .Visible = False}

    Public Sub New()
        Me.Size = New Size(700, 450)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(TextBox1)
        Me.Controls.Add(cbFilter)
    End Sub

    ''' <summary>
    ''' Checked shows only the lines the view's filter keeps; unchecked shows all lines again.
    ''' Catch and fragment lines begin with their UTC stamp ("yyyy-MM-ddTHH:mm:ss - ...").
    ''' </summary>
    Private Sub cbFilter_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbFilter.CheckedChanged
        If Not cbFilter.Checked Then
            TextBox1.Lines = lines
        ElseIf viewtype = 0 Then
            TextBox1.Lines = Array.FindAll(lines, Function(l) l.ToUpper.IndexOf(clsGlobal.MySettings.Callsign.ToUpper) < 0)
        ElseIf viewtype = 1 Then
            TextBox1.Lines = Array.FindAll(lines, Function(l) l.StartsWith(Date.UtcNow.ToString("yyyy-MM-dd")))
        End If
    End Sub
End Class

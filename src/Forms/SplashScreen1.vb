''' <summary>
''' The start-up splash: product name and version.
''' </summary>
Public NotInheritable Class SplashScreen1
    Inherits Form

    Public Sub New()
        ' No border, so the user cannot move or close it; Main_Load hides or closes it during
        ' startup.
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(360, 160)
        Me.BackColor = Color.LightSteelBlue
        Dim lbl As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Me.Font.FontFamily, 16, FontStyle.Bold)}
        ' Both values come from the assembly's attributes.
        lbl.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion
        Me.Controls.Add(lbl)
    End Sub
End Class

''' <summary>
''' Shows the lines of one log or list, with a filter checkbox whose meaning depends on viewtype.
''' </summary>
Public Class Viewer
    Inherits Form
    Public lines() As String = {}
    Public viewtype As Integer
    Friend WithEvents TextBox1 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .ReadOnly = True, .WordWrap = False, .Font = New Font(FontFamily.GenericMonospace, 9)}
    Friend WithEvents cbFilter As New CheckBox With {.Dock = DockStyle.Bottom, .Visible = False}

    Public Sub New()
        Me.Size = New Size(700, 450)
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Controls.Add(TextBox1)
        Me.Controls.Add(cbFilter)
    End Sub
End Class

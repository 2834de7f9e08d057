Imports Pnp.GlobalStuff

''' <summary>
''' Edits one macro's button text and macro text. OK stores both in the settings at ButtonTag and
''' writes the settings file.
''' </summary>
Public Class MacroEditor
    Inherits Form
    ''' <summary>
    ''' Index into clsGlobal.MySettings.MacroId and MacroText that OK writes to. The caller sets it
    ''' to the button's Tag plus MacroIndex before ShowDialog, so it must stay within 0 to 29, the
    ''' bounds Read gives those arrays.
    ''' </summary>
    Public ButtonTag As Integer
    Friend WithEvents txtButtonText As New TextBox With {.Location = New Point(90, 12), .Width = 120}
    Friend WithEvents txtMacroText As New TextBox With {.Location = New Point(90, 42), .Width = 380}
    Friend WithEvents btnOK As New Button With {.Text = "OK", .Location = New Point(314, 76)}
    ''' <summary>
    ''' Its DialogResult of Cancel closes the dialog without touching the settings. CancelButton
    ''' also maps Escape to it.
    ''' </summary>
    Friend WithEvents btnCancel As New Button With {.Text = "Cancel", .Location = New Point(395, 76), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Me.Text = "Macro Editor"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(484, 110)
        Me.Controls.Add(New Label With {.Text = "Button text", .Location = New Point(10, 15), .AutoSize = True})
        Me.Controls.Add(New Label With {.Text = "Macro text", .Location = New Point(10, 45), .AutoSize = True})
        Me.Controls.AddRange(New Control() {txtButtonText, txtMacroText, btnOK, btnCancel})
        ' Enter clicks OK, so pressing Enter in either box saves and writes the settings file.
        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' Reads and writes the text box directly, so a value set before ShowDialog is what the user
    ''' sees and edits; nothing is stored until OK.
    ''' </summary>
    Public Property MacroText As String
        Get
            Return txtMacroText.Text
        End Get
        Set(ByVal value As String)
            txtMacroText.Text = value
        End Set
    End Property

    Public Property ButtonText As String
        Get
            Return txtButtonText.Text
        End Get
        Set(ByVal value As String)
            txtButtonText.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The file is written before DialogResult is set, so an exception from Write leaves the dialog
    ''' open. A result of OK tells the caller to copy MacroId back onto the button.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        clsGlobal.MySettings.MacroId(ButtonTag) = ButtonText
        clsGlobal.MySettings.MacroText(ButtonTag) = MacroText
        clsGlobal.MySettings.Write()
        Me.DialogResult = DialogResult.OK
    End Sub
End Class

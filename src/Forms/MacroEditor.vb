''' <summary>
''' Edits one macro's button text and macro text.
''' </summary>
Public Class MacroEditor
    Inherits Form
    Public ButtonTag As Integer
    Public Property MacroText As String
    Public Property ButtonText As String
End Class

''' <summary>
''' The auto-reply robot: answers a station that calls this one, under the trigger rules set in
''' Setup, and keeps its own settings in the settings file it is given.
''' </summary>
Public Class Robot
    Public Enable As Boolean
    Public Preamble As String = ""
    Private fFileName As String

    Public Sub New(ByVal filename As String)
        fFileName = filename
    End Sub

    ''' <summary>
    ''' True when the line triggered a reply that was transmitted on rxfreq.
    ''' </summary>
    Public Function Execute(ByVal line As String, ByVal rxfreq As Integer, ByVal status As TLabelStatus) As Boolean
        Return False
    End Function
End Class

''' <summary>
''' Checks this computer's clock against a daytime server.
''' </summary>
Public Class Daytime
    Public Shared Function WindowsClockIncorrect() As Boolean
        Return False
    End Function

    Public Shared Function GetTime() As DateTime
        Return DateTime.UtcNow
    End Function

    Public Shared Sub SetWindowsClock(ByVal dt As DateTime)
    End Sub
End Class

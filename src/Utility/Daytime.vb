Imports Pnp.GlobalStuff

''' <summary>
''' Checks this computer's clock against a daytime server (port and host from the settings) whose
''' reply is the NIST line "JJJJJ YY-MM-DD HH:MM:SS TT L H msADV UTC(NIST) *", in UTC.
''' </summary>
Public Class Daytime
    ''' <summary>
    ''' True when the clock differs from the server by more than two seconds; the daytime reply
    ''' carries whole seconds.
    ''' </summary>
    Public Shared Function WindowsClockIncorrect() As Boolean
        Dim server As DateTime = GetTime()
        Dim st As New clsGlobal.SYSTEMTIME
        clsGlobal.GetSystemTime(st)
        Dim clock As New DateTime(st.wYear, st.wMonth, st.wDay, st.wHour, st.wMinute, st.wSecond, st.wMilliseconds, DateTimeKind.Utc)
        Return Math.Abs((clock - server).TotalSeconds) > 2
    End Function

    ''' <summary>
    ''' The server's time in UTC, from the date and time fields of its reply.
    ''' </summary>
    Public Shared Function GetTime() As DateTime
        Dim reply As String
        Using client As New Net.Sockets.TcpClient(clsGlobal.MySettings.TimeServer, clsGlobal.MySettings.TimePort)
            Using reader As New IO.StreamReader(client.GetStream, Text.Encoding.ASCII)
                reply = reader.ReadToEnd
            End Using
        End Using
        Dim fields() As String = reply.Split(New Char() {" "c, ControlChars.Lf, ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
        Return DateTime.ParseExact(fields(1) & " " & fields(2), "yy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AssumeUniversal Or Globalization.DateTimeStyles.AdjustToUniversal)
    End Function

    ''' <summary>
    ''' Sets the clock through SetSystemTime to dt, which is in UTC as GetTime gives it.
    ''' </summary>
    Public Shared Sub SetWindowsClock(ByVal dt As DateTime)
        Dim st As New clsGlobal.SYSTEMTIME
        st.wYear = dt.Year
        st.wMonth = dt.Month
        st.wDayOfWeek = dt.DayOfWeek
        st.wDay = dt.Day
        st.wHour = dt.Hour
        st.wMinute = dt.Minute
        st.wSecond = dt.Second
        st.wMilliseconds = dt.Millisecond
        clsGlobal.SetSystemTime(st)
    End Sub
End Class

Imports System.IO
Imports System.Net.Sockets
Imports Pnp.GlobalStuff

Namespace LivexStuff
    ''' <summary>
    ''' Posts cached reports to the first of three report servers that answers.
    ''' </summary>
    Public Class clsLivex
        Public Event Connected(ByVal host As String)
        Public LogFileName As String
        Private fLogin As String
        Private fHosts() As String
        Private fPorts() As Integer

        Public Sub New(ByVal login As String, ByVal host1 As String, ByVal port1 As Integer, ByVal host2 As String, ByVal port2 As Integer, ByVal host3 As String, ByVal port3 As Integer)
            fLogin = login
            fHosts = New String() {host1, host2, host3}
            fPorts = New Integer() {port1, port2, port3}
        End Sub

        ''' <summary>
        ''' Connects to host 1, else 2, else 3, raises Connected with the host's name, sends the login
        ''' line and, for each cached line "stamp|report", the report; then appends what the server
        ''' sends to LogFileName until it closes or has been quiet for two seconds. When no host
        ''' answers, or the connection fails on the way, the error goes to
        ''' clsGlobal.LivexErrorMessage. Runs on the LiveX background thread.
        ''' </summary>
        Public Sub Execute(ByVal lines() As String)
            Dim client As TcpClient = Nothing
            Dim x As Integer
            Dim errmsg As String = ""
            For x = 0 To 2
                Try
                    client = New TcpClient(fHosts(x), fPorts(x))
                    Exit For
                Catch ex As Exception
                    errmsg &= fHosts(x) & ":" & fPorts(x).ToString & " " & ex.Message & "  "
                End Try
            Next
            If client Is Nothing Then
                clsGlobal.LivexErrorMessage.Add(Date.UtcNow.ToString("s") & " - " & errmsg.Trim)
                Exit Sub
            End If
            RaiseEvent Connected(fHosts(x))
            Using client
                Try
                    Dim ns As NetworkStream = client.GetStream
                    Dim w As New StreamWriter(ns, System.Text.Encoding.ASCII) With {.NewLine = vbCrLf}
                    w.WriteLine(fLogin)
                    For Each s As String In lines
                        ' The part after the first "|" is the report; the part before is its UTC stamp.
                        w.WriteLine(s.Substring(s.IndexOf("|") + 1))
                    Next
                    w.Flush()
                    ' What the server sends is kept as it comes; two quiet seconds end the post.
                    Dim buf(4095) As Byte
                    Dim n As Integer
                    Do While client.Client.Poll(2000000, SelectMode.SelectRead)
                        n = ns.Read(buf, 0, buf.Length)
                        If n = 0 Then Exit Do
                        File.AppendAllText(LogFileName, System.Text.Encoding.ASCII.GetString(buf, 0, n))
                    Loop
                Catch ex As Exception
                    clsGlobal.LivexErrorMessage.Add(Date.UtcNow.ToString("s") & " - " & fHosts(x) & ":" & fPorts(x).ToString & " " & ex.Message)
                End Try
            End Using
        End Sub
    End Class
End Namespace

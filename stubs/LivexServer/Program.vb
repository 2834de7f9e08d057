' Stands in for the LiveX report server that Pnp posts its catches to (clsLivex). It is a plain
' line server: run as `mono LivexServer.exe PORT`, it listens on 127.0.0.1:PORT, greets each
' client with a "#" line, answers the login line ("user CALL pass CODE vers ...") with
' "# logresp CALL verified" or "unverified" (the code checked as the program computes it), and
' prints every line a client sends, the login line first and then the report lines, to stdout.
Module Program
    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("# LivexServer listening on 127.0.0.1:" & args(0))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    ''' <summary>Prints each line of one client until it closes.</summary>
    Sub Serve(ByVal client As TcpClient)
        Using client
            Dim r As New StreamReader(client.GetStream, Text.Encoding.ASCII)
            Dim w As New StreamWriter(client.GetStream, Text.Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
            w.WriteLine("# LivexServer stand-in")
            Try
                Dim line As String = r.ReadLine
                Do While line IsNot Nothing
                    Console.WriteLine(line)
                    Dim f() As String = line.Split(" "c)
                    If f.Length >= 4 AndAlso f(0) = "user" AndAlso f(2) = "pass" Then
                        w.WriteLine("# logresp " & f(1) & If(f(3) = Passcode(f(1)), " verified", " unverified"))
                    End If
                    line = r.ReadLine
                Loop
            Catch ex As IOException
                Console.WriteLine("# " & ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>The login code of a callsign: its part before "-", upper case, hashed in pairs.</summary>
    Function Passcode(ByVal callsign As String) As String
        Dim c1 As Integer = 115, c2 As Integer = 226
        Dim s As String = callsign.ToUpper.Split("-"c)(0)
        For i As Integer = 0 To s.Length - 1 Step 2
            c1 = c1 Xor Asc(s(i))
            If i + 1 < s.Length Then c2 = c2 Xor Asc(s(i + 1))
        Next
        Return ((c1 And &H7F) * 256 + c2).ToString
    End Function
End Module

' Stand-in for the NDde DDE client library and for the rig program at the other end of the
' conversation. The "server" is a text file of lines "service|topic|item=value"
' (ddeserver.txt beside the program, or the file named by the NDDE_SERVER environment variable).
' Connect fails for a service the file lacks, Request returns the item's value, TryExecute
' appends "service|topic|EXECUTE=command", and advised items raise Advise when their value in the
' file changes.
Imports System.ComponentModel
Imports System.IO

Namespace NDde.Client

    Public Class DdeAdviseEventArgs
        Inherits EventArgs
        Public ReadOnly Property Text As String
        Friend Sub New(ByVal text As String)
            Me.Text = text
        End Sub
    End Class

    ''' <summary>
    ''' In NDde these event arguments also carry the IsServerInitiated and IsDisposed properties;
    ''' this stub gives them no members.
    ''' </summary>
    Public Class DdeDisconnectedEventArgs
        Inherits EventArgs
    End Class

    Public Class DdeClient
        Implements IDisposable
        Public Event Advise As EventHandler(Of DdeAdviseEventArgs)
        Public Event Disconnected As EventHandler(Of DdeDisconnectedEventArgs)

        Private ReadOnly fService, fTopic As String
        Private ReadOnly fSync As ISynchronizeInvoke
        Private ReadOnly fAdvised As New Dictionary(Of String, String)
        Private fTimer As Threading.Timer
        Private fConnected As Boolean

        Public Sub New(ByVal service As String, ByVal topic As String)
            Me.New(service, topic, Nothing)
        End Sub

        Public Sub New(ByVal service As String, ByVal topic As String, ByVal synchronizingObject As ISynchronizeInvoke)
            fService = service
            fTopic = topic
            fSync = synchronizingObject
        End Sub

        Private Shared ReadOnly Property ServerFile As String
            Get
                Dim f As String = Environment.GetEnvironmentVariable("NDDE_SERVER")
                If String.IsNullOrEmpty(f) Then f = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ddeserver.txt")
                Return f
            End Get
        End Property

        ''' <summary>Values of this conversation's items, or Nothing when the service is gone.</summary>
        Private Function ReadItems() As Dictionary(Of String, String)
            If Not File.Exists(ServerFile) Then Return Nothing
            Dim items As Dictionary(Of String, String) = Nothing
            For Each line As String In File.ReadAllLines(ServerFile)
                Dim parts() As String = line.Split("|"c)
                If parts.Length < 3 OrElse parts(0) <> fService Then Continue For
                If items Is Nothing Then items = New Dictionary(Of String, String)
                Dim eq As Integer = parts(2).IndexOf("="c)
                If parts(1) = fTopic AndAlso eq > 0 Then items(parts(2).Substring(0, eq)) = parts(2).Substring(eq + 1)
            Next
            Return items
        End Function

        Public Sub Connect()
            ' This stub throws InvalidOperationException here, where NDde throws DdeException. The
            ' same holds for the failed request in Request.
            If ReadItems() Is Nothing Then Throw New InvalidOperationException("The client failed to connect to """ & fService & "|" & fTopic & """. Make sure the server application is running and that it supports the specified service name and topic name pair.")
            fConnected = True
            fTimer = New Threading.Timer(AddressOf Poll, Nothing, 300, 300)
        End Sub

        Public Sub Disconnect()
            fConnected = False
            If fTimer IsNot Nothing Then fTimer.Dispose()
            fTimer = Nothing
        End Sub

        ''' <summary>Ends the conversation, if any, and its advise links.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Disconnect()
        End Sub

        Private Sub CheckConnected()
            If Not fConnected Then Throw New InvalidOperationException("The client is not connected.")
        End Sub

        ''' <summary>
        ''' The timeout is ignored, and the stub answers from the file at once. NDde waits up to
        ''' that many milliseconds for the server.
        ''' </summary>
        Public Function Request(ByVal item As String, ByVal timeout As Integer) As String
            CheckConnected()
            Dim items As Dictionary(Of String, String) = ReadItems()
            If items Is Nothing OrElse Not items.ContainsKey(item) Then Throw New InvalidOperationException("The client failed to request """ & item & """.")
            Return items(item)
        End Function

        ''' <summary>
        ''' The format, hot and timeout arguments are ignored. Changes are found only by Poll
        ''' re-reading the file every 300 ms, not by a link the server keeps.
        ''' </summary>
        Public Sub StartAdvise(ByVal item As String, ByVal format As Integer, ByVal hot As Boolean, ByVal timeout As Integer)
            CheckConnected()
            SyncLock fAdvised
                fAdvised(item) = Request(item, timeout)
            End SyncLock
        End Sub

        Public Function TryExecute(ByVal command As String, ByVal timeout As Integer) As Integer
            If Not fConnected Then Return 1
            File.AppendAllText(ServerFile, fService & "|" & fTopic & "|EXECUTE=" & command & Environment.NewLine)
            Return 0
        End Function

        Private Sub Poll(ByVal state As Object)
            Dim items As Dictionary(Of String, String)
            Try
                items = ReadItems()
            Catch ex As IOException
                Return
            End Try
            If items Is Nothing Then
                Disconnect()
                Raise(Sub() RaiseEvent Disconnected(Me, New DdeDisconnectedEventArgs))
                Return
            End If
            SyncLock fAdvised
                For Each item As String In New List(Of String)(fAdvised.Keys)
                    Dim value As String = Nothing
                    If items.TryGetValue(item, value) AndAlso value <> fAdvised(item) Then
                        fAdvised(item) = value
                        Dim args As New DdeAdviseEventArgs(value)
                        Raise(Sub() RaiseEvent Advise(Me, args))
                    End If
                Next
            End SyncLock
        End Sub

        Private Sub Raise(ByVal action As Action)
            If fSync IsNot Nothing AndAlso fSync.InvokeRequired Then
                fSync.BeginInvoke(action, Nothing)
            Else
                action()
            End If
        End Sub
    End Class
End Namespace

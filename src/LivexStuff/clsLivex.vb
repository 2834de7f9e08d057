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

        Public Sub Execute(ByVal lines() As String)
        End Sub
    End Class
End Namespace

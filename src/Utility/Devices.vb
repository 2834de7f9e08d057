''' <summary>
''' The serial port whose RTS/DTR lines the alerter raises.
''' </summary>
Public Class PTTPort
    Inherits System.IO.Ports.SerialPort
End Class

''' <summary>
''' Opens the sound card mixer controls: Windows' own mixer program, which differs from Vista on.
''' </summary>
Public Class soundAPI
    ''' <summary>
    ''' Opens the recording (input gain) or playback (output gain) controls.
    ''' </summary>
    Public Sub OpenMixer(ByVal recording As Boolean)
        If GlobalStuff.clsGlobal.isVista Then
            If recording Then
                Process.Start("control.exe", "mmsys.cpl,,1")
            Else
                Process.Start("sndvol.exe")
            End If
        ElseIf recording Then
            Process.Start("sndvol32.exe", "/r")
        Else
            Process.Start("sndvol32.exe")
        End If
    End Sub
End Class

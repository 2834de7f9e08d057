''' <summary>
''' The serial port whose RTS/DTR lines the alerter raises.
''' </summary>
Public Class PTTPort
    Inherits System.IO.Ports.SerialPort
End Class

''' <summary>
''' Opens the sound card mixer controls.
''' </summary>
Public Class soundAPI
End Class

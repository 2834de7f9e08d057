' Holds one filter notch as a centre and an even width, and recomputes the lower and upper edges
' whenever either is set. Enabled and ScanUp are stored flags that do not affect the frequencies.
Option Strict On
Option Explicit On

Imports Pnp.GlobalStuff.clsGlobal

Public Class clsNotch
    'Filter notch
    Private fUpperFreq As Integer
    ''' <summary>
    ''' Until CenterFreq or WidthFreq is set, both edges read 0 even though the width defaults to
    ''' 16.
    ''' </summary>
    Private fLowerFreq As Integer = 0
    Private fCenterFreq As Integer = 0
    Private fWidthFreq As Integer = 16

    Private fEnabled As Boolean = False     'If set then remove this signal
    Private fScanUp As Boolean = False      'If set cancel notch

    ReadOnly Property UpperFreq() As Integer
        Get
            UpperFreq = fUpperFreq
        End Get
    End Property

    ReadOnly Property LowerFreq() As Integer
        Get
            LowerFreq = fLowerFreq
        End Get
    End Property

    Property CenterFreq() As Integer
        Get
            CenterFreq = fCenterFreq
        End Get
        Set(ByVal Value As Integer)
            fCenterFreq = Value
            ' Integer division splits the width evenly around the centre: a centre of 1000 with a
            ' width of 16 gives 992 to 1008.
            fLowerFreq = fCenterFreq - fWidthFreq \ 2
            fUpperFreq = CenterFreq + fWidthFreq \ 2
        End Set
    End Property

    Property WidthFreq() As Integer
        Get
            WidthFreq = fWidthFreq
        End Get
        Set(ByVal Value As Integer)
            fWidthFreq = Value
            ' A width that IsOdd flags is raised by one so that the two halves stay whole; for
            ' example, 15 becomes 16, giving the centre plus or minus 8.
            If IsOdd(Value) Then fWidthFreq += 1
            fLowerFreq = fCenterFreq - fWidthFreq \ 2
            fUpperFreq = CenterFreq + fWidthFreq \ 2
        End Set
    End Property

    Property Enabled() As Boolean
        Get
            Enabled = fEnabled
        End Get
        Set(ByVal Value As Boolean)
            fEnabled = Value
        End Set
    End Property

    Property ScanUp() As Boolean
        Get
            ScanUp = fScanUp
        End Get
        Set(ByVal Value As Boolean)
            fScanUp = Value
        End Set
    End Property
End Class

''' <summary>
''' Serializable record for one grid entry. Assigning Grid computes bearing and distance from the
''' configured home grid. The record also holds a PHG string, a 24-slot string array filled with
''' spaces by the constructor, and first/last received times that start at a sentinel date.
''' </summary>
<Serializable()> _
Public Class CatchEntity

    Private fGrid As String
    ''' <summary>
    ''' Sentinel for "never received"; the string converts to 1 Jan 1900 00:00:01. Field
    ''' initializers run in declaration order, so the two fields below read it after it is set.
    ''' </summary>
    Public triggerdate As Date = "01-01-1900 00:00:01"
    Private fBearing As Integer
    Private fDistance As Integer
    Private fphg As String
    ''' <summary>
    ''' Bounds 0 to 23 give 24 elements.
    ''' </summary>
    Dim fcatches(23) As String
    Private fFirstReceived As Date = triggerdate
    Private fLastReceived As Date = triggerdate

    Public Property Grid() As String
        Get
            Return fGrid
        End Get
        Set(ByVal value As String)
            fGrid = value
            ' Bearing and distance are computed only here, so a later change to the home grid
            ' setting does not update existing entities. CInt rounds to the nearest even integer.
            fBearing = CInt(Pnp.MyApplication.MaidenheadLocator.Azimuth(GlobalStuff.clsGlobal.MySettings.Grid, fGrid))
            fDistance = CInt(Pnp.MyApplication.MaidenheadLocator.Distance(GlobalStuff.clsGlobal.MySettings.Grid, fGrid))
        End Set
    End Property

    Public ReadOnly Property MyBearing() As Integer
        Get
            Return fBearing
        End Get
    End Property

    Public ReadOnly Property MyDistance() As Integer
        Get
            Return fDistance
        End Get
    End Property

    Public Property PHG() As String
        Get
            Return fphg
        End Get
        Set(ByVal value As String)
            fphg = value
        End Set
    End Property

    Public Property Catches() As String()
        Get
            Return fcatches
        End Get
        Set(ByVal value As String())
            ' Assigning replaces the whole array, so its length is whatever the caller passes.
            fcatches = value
        End Set
    End Property

    Public Property FirstReceived() As DateTime
        Get
            Return fFirstReceived
        End Get
        Set(ByVal value As DateTime)
            fFirstReceived = value
        End Set
    End Property

    Public Property LastReceived() As DateTime
        Get
            Return fLastReceived
        End Get
        Set(ByVal value As DateTime)
            fLastReceived = value
        End Set
    End Property

    Public Sub New()
        ' Each slot is set to one space so none is left as Nothing.
        For i As Integer = 0 To 23
            fcatches(i) = " "
        Next
    End Sub

End Class

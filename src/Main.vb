' A Windows Forms window that keeps nine receive channels. The constructor collects the designer's
' controls into arrays indexed by channel number and sizes the per-channel state arrays. It also
' gives each channel a notch object in shared global storage and creates one-shot and hourly
' timers that raise their events on the form's own thread. Dispose releases the designer's
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The nine receive boxes go into RXBuffer in numeric order, so RxBuf3 is channel 3. The catch
    ''' and freq labels are grouped the same way.
    ''' </summary>
    Friend WithEvents RxBuf0 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf1 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf2 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf3 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf4 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf5 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf6 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf7 As System.Windows.Forms.TextBox
    Friend WithEvents RxBuf8 As System.Windows.Forms.TextBox
    Friend WithEvents RobotLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RobotLogToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelfidToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RobotTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CRCCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoogleMapUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer_SigLvel As System.Windows.Forms.Timer
    Friend WithEvents ClearLogFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As NotifyIcon

#Region " Fields "
    Private CatchQueue As Queue(Of String)
    Private PartialQueue As Queue(Of String)
    Private handler As ThreadExceptionHandler
    Private webAddress As String
    Private CatchBuffer As Label()
    Private FreqBuffer As Label()
    Private RXBuffer As TextBox()
    Private MMLevel As Panel()
    Private ChanCtr As Integer
    ''' <summary>
    ''' The constructor gives this 1024 entries, indexes 0 through 1023.
    ''' </summary>
    Private fft As Integer()
    ''' <summary>
    ''' The constructor gives this nine entries, one per channel, and sets each to 999.
    ''' </summary>
    Private imd As Integer()
    Private dcd As Boolean()
    Private ShowMeters As Boolean
    Private myRobotFont As Font
    Private myRobotFontBold As Font
    Private FirstRun As Boolean
    Private PreambleTimeout As Boolean
    ''' <summary>
    ''' FreqArray and SigArray each get ten entries (0 to 9), one more than the nine channels.
    ''' </summary>
    Private FreqArray As Integer()
    Private SigArray As Integer()
    Private MacroButtons As Button()
    Public appenabled As Boolean
    Private lockTXRX As Boolean
    Private wfDrawing As Boolean
    Private scaleDrawing As Boolean
    Private TXCountDown As Integer
    Private SendComplete As Boolean
    Private payload As String
    Public LabelStatus As TLabelStatus
#End Region

#Region " Private Members "
    Private DLLVersion As String
    Private tmpTxInterval As Integer
#End Region

#Region " Public Fields "
    Public isAbort As Boolean
#End Region

#Region " Private Fields "
    Private WaterfallPaintType As Boolean
    Private fOverload As Boolean
#End Region

    Public Sub New()
        InitializeComponent()
        handler = New ThreadExceptionHandler
        ' Routes exceptions left unhandled on the Windows Forms thread to the handler object
        ' instead of the default error dialog.
        AddHandler Application.ThreadException, AddressOf handler.Application_ThreadException
        CatchBuffer = New Label() {catch0, catch1, catch2, catch3, catch4, catch5, catch6, catch7, catch8}
        FreqBuffer = New Label() {freq0, freq1, freq2, freq3, freq4, freq5, freq6, freq7, freq8}
        RXBuffer = New TextBox() {RxBuf0, RxBuf1, RxBuf2, RxBuf3, RxBuf4, RxBuf5, RxBuf6, RxBuf7, RxBuf8}
        ' This panel array and MacroButtons hold ten entries, while the catch, freq and receive
        ' arrays hold nine.
        MMLevel = New Panel() {smeter0, smeter1, smeter2, smeter3, smeter4, smeter5, smeter6, smeter7, smeter8, smeter9}
        ShowMeters = ShowLevelMetersToolStripMenuItem.Checked
        MacroButtons = New Button() {btnMacro0, btnMacro1, btnMacro2, btnMacro3, btnMacro4, btnMacro5, btnMacro6, btnMacro7, btnMacro8, btnMacro9}
        ' dcd covers channel+2 of the top channel, which SendBeacon's busy search reads.
        ReDim fft(1023), imd(8), dcd(10), FreqArray(9), SigArray(9)
        ' This covers channels 0 to 8 only, and it replaces any notch already stored in the shared
        ' Notches slots.
        For x As Integer = 0 To 8
            imd(x) = 999
            GlobalStuff.clsGlobal.Notches(x) = New clsNotch
        Next
        CatchQueue = New Queue(Of String)
        PartialQueue = New Queue(Of String)
        ' SynchronizingObject marshals Elapsed onto the form's thread, so handlers can touch
        ' controls directly. With AutoReset False, each Start fires at most once.
        TimeOutTimer = New System.Timers.Timer With {.SynchronizingObject = Me, .AutoReset = False}
        ' 3600000 ms is one hour. AutoReset keeps its default, so this timer repeats every hour
        ' once started.
        SelfIdTimer = New System.Timers.Timer(3600000) With {.SynchronizingObject = Me}
        PreambleTimer = New System.Timers.Timer With {.SynchronizingObject = Me, .AutoReset = False}
        myrig = New clsRigDDE
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when the designer added no container-tracked components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the form's base cleanup still runs if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

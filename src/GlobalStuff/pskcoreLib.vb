''' <summary>
''' The sound card PSK modem DLL. It posts MSG_DATARDY, MSG_PSKCHARRDY, MSG_STATUSCHANGE and
''' MSG_IMDRDY to the window handle given to fnStartSoundCard.
''' </summary>
Public Module pskcoreLib
    ''' <summary>
    ''' The returned Integer is passed back unchecked; the window behind hwnd must keep a running
    ''' message loop for the DLL's posted messages to arrive.
    ''' </summary>
    Public Declare Function fnStartSoundCard Lib "pskcore" (ByVal hwnd As Integer, ByVal cardin As Integer, ByVal cardout As Integer, ByVal channels As Integer) As Integer
    Public Declare Sub fnStopSoundCard Lib "pskcore" ()
    ''' <summary>
    ''' Main_Load shows this number in the version label.
    ''' </summary>
    Public Declare Function fnGetDLLVersion Lib "pskcore" () As Integer
    ''' <summary>
    ''' ByRef hands the DLL the address of the integer passed; when that is an array element, the
    ''' DLL is given the array's memory from that element on.
    ''' </summary>
    Public Declare Function fnGetFFTData Lib "pskcore" (ByRef data As Integer, ByVal start As Integer, ByVal [end] As Integer) As Boolean
    Public Declare Function fnGetRXFrequency Lib "pskcore" (ByVal channel As Integer) As Integer
    Public Declare Function fnGetSignalLevel Lib "pskcore" (ByVal channel As Integer) As Integer
    ''' <summary>
    ''' The range argument gets the AFCWidth setting; channel 0 is the terminal-mode receiver.
    ''' </summary>
    Public Declare Sub fnSetRXFrequency Lib "pskcore" (ByVal freq As Integer, ByVal range As Integer, ByVal channel As Integer)
    Public Declare Sub fnSetTXFrequency Lib "pskcore" (ByVal freq As Integer)
    Public Declare Sub fnSetRXPSKMode Lib "pskcore" (ByVal mode As Integer, ByVal channel As Integer)
    ''' <summary>
    ''' enable is a flag; PropNet_AutoID passes 0 to switch channels 1 to 8 off and 1 to switch them
    ''' back on.
    ''' </summary>
    Public Declare Sub fnEnableRXChannel Lib "pskcore" (ByVal channel As Integer, ByVal enable As Integer)
    ''' <summary>
    ''' Main_Load and PropNet_AutoID call this per channel with Squelch(channel) and
    ''' SquelchResponse.
    ''' </summary>
    Public Declare Sub fnSetSquelchThreshold Lib "pskcore" (ByVal thresh As Integer, ByVal speed As Integer, ByVal channel As Integer)
    ''' <summary>
    ''' Auto ID channels get 100 and terminal-mode channel 0 gets 300.
    ''' </summary>
    Public Declare Sub fnSetAFCLimit Lib "pskcore" (ByVal limit As Integer, ByVal channel As Integer)
    Public Declare Sub fnSetFFTMode Lib "pskcore" (ByVal ave As Integer, ByVal maxscale As Integer, ByVal clip As Integer)
    ''' <summary>
    ''' Declare without Ansi or Unicode marshals the String as ANSI; Main_Load appends two spaces to
    ''' CwID.
    ''' </summary>
    Public Declare Sub fnSetCWIDString Lib "pskcore" (ByVal id As String)
    Public Declare Sub fnSetComPort Lib "pskcore" (ByVal port As Integer, ByVal mode As Integer)
    Public Declare Sub fnStartTX Lib "pskcore" (ByVal mode As Integer)
    Public Declare Sub fnStopTX Lib "pskcore" ()
    Public Declare Sub fnAbortTX Lib "pskcore" ()
    Public Declare Sub fnSendTXCharacter Lib "pskcore" (ByVal ch As Integer, ByVal cntrl As Integer)
    Public Declare Sub fnSendTXString Lib "pskcore" (ByVal str As String)
    Public Declare Function fnGetTXCharsRemaining Lib "pskcore" () As Integer
End Module

' Holds the program's shared state and helper routines: radio and serial settings, waterfall
' palette data, band tables, Win32 declarations, and the helpers that drive transmit, check
' received text and keep the catch list. Transmit control runs through TXRX, which maps a
' frequency to a channel with GetChannel and then calls pskcoreLib. Received text is screened by
' CheckPartial and CRCCheck, whose crc16 goes through CalcCrc and UpdateCRCCCIT, and the lookup
' table that uses is built lazily on first use. UpdateCatchList changes the shared CatchList and
' rewrites it to CatchListFileName through SaveCatchList on each call. LoadPaletteFile overwrites
' pal, then LoadPalette scales pal into WaterPalette, so pal and MySettings.PalPF must be in place
' before either palette routine runs.
Imports System.IO
Imports System.IO.Ports
Imports System.Net

Namespace GlobalStuff
Friend Class clsGlobal

    ''' <summary>
    ''' The values are clWhite = 0, clBlue = 1, clRed = 3 and clgreen = 4; 2 is skipped, so code
    ''' that maps these to indices or stored numbers must keep the explicit 3.
    ''' </summary>
    Public Enum enuWfColor
        clWhite
        clBlue
        clRed = 3
        clgreen
    End Enum


    ''' <summary>
    ''' Eight 16-bit fields passed ByRef to GetSystemTime and SetSystemTime, so their order and
    ''' Short type must match the Win32 SYSTEMTIME layout exactly; reordering or widening a field
    ''' corrupts the values exchanged with kernel32.
    ''' </summary>
    Structure SYSTEMTIME
        Dim wYear As Short
        Dim wMonth As Short
        Dim wDayOfWeek As Short
        Dim wDay As Short
        Dim wHour As Short
        Dim wMinute As Short
        Dim wSecond As Short
        Dim wMilliseconds As Short
    End Structure

    ''' <summary>
    ''' LoadPalette reads this as 256 RGB triples (768 bytes), with entry n at indices n*3, n*3+1
    ''' and n*3+2; LoadPaletteFile overwrites it in place, so its length must stay 768.
    ''' </summary>
    Public Shared pal() As Byte = {0, 0, 0, 0, 0, 4, 0, 0, 8, 0, 0, 12, 0, 0, 16, 0, 0, 20, 0, 0, 24, 0, 0, 28, _
                            0, 0, 32, 0, 0, 36, 0, 0, 40, 0, 0, 44, 0, 0, 48, 0, 0, 52, 0, 0, 56, 0, 0, 60, _
                            0, 0, 64, 0, 0, 68, 0, 0, 72, 0, 0, 76, 0, 0, 80, 0, 0, 84, 0, 0, 88, 0, 0, 92, _
                            0, 0, 96, 0, 0, 100, 0, 0, 104, 0, 0, 108, 0, 0, 112, 0, 0, 116, 0, 0, 120, 0, 0, 124, _
                            0, 0, 128, 0, 0, 132, 0, 0, 136, 0, 0, 140, 0, 0, 144, 0, 0, 148, 0, 0, 152, 0, 0, 156, _
                            0, 0, 160, 0, 0, 164, 0, 0, 168, 0, 0, 172, 0, 0, 176, 0, 0, 180, 0, 0, 184, 0, 0, 188, _
                            0, 0, 192, 0, 0, 196, 0, 0, 200, 0, 0, 204, 0, 0, 208, 0, 0, 212, 0, 0, 216, 0, 0, 220, _
                            0, 0, 224, 0, 0, 228, 0, 0, 232, 0, 0, 236, 0, 0, 240, 0, 0, 244, 0, 0, 248, 0, 0, 255, _
                            0, 0, 255, 0, 4, 255, 0, 8, 255, 0, 12, 255, 0, 16, 255, 0, 20, 255, 0, 24, 255, 0, 28, 255, _
                            0, 32, 255, 0, 36, 255, 0, 40, 255, 0, 44, 255, 0, 48, 255, 0, 52, 255, 0, 56, 255, 0, 60, 255, _
                            0, 64, 255, 0, 68, 255, 0, 72, 255, 0, 76, 255, 0, 80, 255, 0, 84, 255, 0, 88, 255, 0, 92, 255, _
                            0, 96, 255, 0, 100, 255, 0, 104, 255, 0, 108, 255, 0, 112, 255, 0, 116, 255, 0, 120, 255, 0, 124, 255, _
                            0, 128, 255, 0, 132, 255, 0, 136, 255, 0, 140, 255, 0, 144, 255, 0, 148, 255, 0, 152, 255, 0, 156, 255, _
                            0, 160, 255, 0, 164, 255, 0, 168, 255, 0, 172, 255, 0, 176, 255, 0, 180, 255, 0, 184, 255, 0, 188, 255, _
                            0, 192, 255, 0, 196, 255, 0, 200, 255, 0, 204, 255, 0, 208, 255, 0, 212, 255, 0, 216, 255, 0, 220, 255, _
                            0, 224, 255, 0, 228, 255, 0, 232, 255, 0, 236, 255, 0, 240, 255, 0, 244, 255, 0, 248, 255, 0, 255, 255, _
                            0, 255, 255, 4, 255, 252, 8, 255, 248, 12, 255, 244, 16, 255, 240, 20, 255, 236, 24, 255, 232, 28, 255, 228, _
                            32, 255, 224, 36, 255, 220, 40, 255, 216, 44, 255, 212, 48, 255, 208, 52, 255, 204, 56, 255, 200, 60, 255, 196, _
                            64, 255, 192, 68, 255, 188, 72, 255, 184, 76, 255, 180, 80, 255, 176, 84, 255, 172, 88, 255, 168, 92, 255, 164, _
                            96, 255, 160, 100, 255, 156, 104, 255, 152, 108, 255, 148, 112, 255, 144, 116, 255, 140, 120, 255, 136, 124, 255, 132, _
                            128, 255, 128, 132, 255, 124, 136, 255, 120, 140, 255, 116, 144, 255, 112, 148, 255, 108, 152, 255, 104, 156, 255, 100, _
                            160, 255, 96, 164, 255, 92, 168, 255, 88, 172, 255, 84, 176, 255, 80, 180, 255, 76, 184, 255, 72, 188, 255, 68, _
                            192, 255, 64, 196, 255, 60, 200, 255, 56, 204, 255, 52, 208, 255, 48, 212, 255, 44, 216, 255, 40, 220, 255, 36, _
                            224, 255, 32, 228, 255, 28, 232, 255, 24, 236, 255, 20, 240, 255, 16, 244, 255, 12, 248, 255, 8, 255, 255, 0, _
                            255, 255, 0, 255, 255, 4, 255, 255, 8, 255, 255, 12, 255, 255, 16, 255, 255, 20, 255, 255, 24, 255, 255, 28, _
                            255, 255, 32, 255, 255, 36, 255, 255, 40, 255, 255, 44, 255, 255, 48, 255, 255, 52, 255, 255, 56, 255, 255, 60, _
                            255, 255, 64, 255, 255, 68, 255, 255, 72, 255, 255, 76, 255, 255, 80, 255, 255, 84, 255, 255, 88, 255, 255, 92, _
                            255, 255, 96, 255, 255, 100, 255, 255, 104, 255, 255, 108, 255, 255, 112, 255, 255, 116, 255, 255, 120, 255, 255, 124, _
                            255, 255, 128, 255, 255, 132, 255, 255, 136, 255, 255, 140, 255, 255, 144, 255, 255, 148, 255, 255, 152, 255, 255, 156, _
                            255, 255, 160, 255, 255, 164, 255, 255, 168, 255, 255, 172, 255, 255, 176, 255, 255, 180, 255, 255, 184, 255, 255, 188, _
                            255, 255, 192, 255, 255, 196, 255, 255, 200, 255, 255, 204, 255, 255, 208, 255, 255, 212, 255, 255, 216, 255, 255, 220, _
                            255, 255, 224, 255, 255, 228, 255, 255, 232, 255, 255, 236, 255, 255, 240, 255, 255, 244, 255, 255, 248, 255, 255, 255}
    Public Shared VariBits() As Byte = {10, 10, 10, 10, 10, 10, 10, 10, 10, 8, 5, 10, 10, 5, 10, 10, _
                                       10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, 10, _
                                       1, 9, 9, 9, 9, 10, 10, 9, 8, 8, 9, 9, 7, 6, 7, 9, _
                                       8, 8, 8, 8, 9, 9, 9, 9, 9, 9, 8, 9, 9, 7, 9, 10, _
                                       10, 7, 8, 8, 8, 7, 8, 8, 9, 7, 9, 9, 8, 8, 8, 8, _
                                       8, 9, 8, 7, 7, 9, 9, 9, 9, 9, 10, 9, 9, 9, 10, 9, _
                                       10, 4, 7, 6, 6, 2, 6, 7, 6, 4, 9, 8, 5, 6, 4, 3, _
                                       6, 9, 5, 5, 3, 6, 7, 7, 8, 7, 9, 10, 9, 10, 10, 10}
    Public Shared MySerialPort As New PTTPort

    Public Shared mymixer As New soundAPI

    Public Const WM_USER = 1024
    ''' <summary>
    ''' The custom message numbers sit above WM_USER: MSG_DATARDY is 1024 + 1000 = 2024, and the
    ''' others follow as 2025 to 2028.
    ''' </summary>
    Public Const MSG_DATARDY = (WM_USER + 1000)
    Public Const MSG_PSKCHARRDY = (MSG_DATARDY + 1)
    Public Const MSG_STATUSCHANGE = (MSG_DATARDY + 2)
    Public Const MSG_IMDRDY = (MSG_DATARDY + 3)
    Public Const MSG_CLKERROR = (MSG_DATARDY + 4)
    ''' <summary>
    ''' Binds to the ANSI entry point with 32-bit Integer parameters for the window handle and both
    ''' message arguments.
    ''' </summary>
    Public Declare Function PostMessage Lib "user32" _
                            Alias "PostMessageA" ( _
                             ByVal hwnd As Integer, _
                             ByVal wMsg As Integer, _
                             ByVal wParam As Integer, _
                             ByVal lParam As Integer) As Integer
    Public Declare Function Beep Lib "KERNEL32.DLL" _
                            (ByVal dwFreq As Integer, _
                             ByVal dwDuration As Integer) As Boolean

    Public Declare Function GetSystemTime Lib "kernel32.dll" (ByRef stru As SYSTEMTIME) As Integer
    Public Declare Function SetSystemTime Lib "kernel32.dll" (ByRef stru As SYSTEMTIME) As Integer
    Public Const WM_ENDSESSION = 22

    Public Shared gwHandle As IntPtr
    Public Shared DrawingWaterFall As Boolean = False
    ''' <summary>
    ''' Indices 0 to 1023, the FFT bins DataReady asks fnGetFFTData for.
    ''' </summary>
    Public Shared FFTData(1023) As Integer
    Public Shared FFTStart As Integer = 0
    Public Shared wfBandWidth As Integer = 3000
    Public Shared Transmitting As Boolean = False
    Public Shared Enablepropnet As Boolean = True
    Public Shared txfrequency As Integer = 1500     ' if few propnet, then store custom frequency here and PTT

    Public Shared DATEFORMAT = "yyyy-MM-dd HH:mm:ss"
    Public Shared expiredate = "2012-09-30 23:59:59"
    Public Shared CatchList As New Hashtable
    Public Shared CatchListFileName As String
    Public Shared osPlatform As String = My.Computer.Info.OSPlatform
    Public Shared osVersion As String = My.Computer.Info.OSVersion
    Public Shared AppVersion As String = ParseVersion(Application.ProductVersion)
    ''' <summary>
    ''' Takes the first dot-separated part of the OS version as the major number; for "6.1.7601"
    ''' that is 6, and 6 &gt; 5 gives True. A version string whose first part is not numeric makes
    ''' CInt throw during type initialization.
    ''' </summary>
    Public Shared isVista As Boolean = CInt(osVersion.Split(New Char() {"."c})(0)) > 5
    Public Shared skimmerchan As Integer = 0
    Public Shared isShowingSkimmer As Boolean = False
    ''' <summary>
    ''' Nine slots (0 to 8), the same count as BrushColor and labelColor and the channel range
    ''' GetChannel can return.
    ''' </summary>
    Public Shared Notches(8) As clsNotch
    Public Shared CommonFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) & "\Bravimex Software\"
    Public Shared MyDocuments As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    Public Shared TempFolder As String = My.Computer.FileSystem.SpecialDirectories.Temp
    Public Shared AppPath As String = Application.StartupPath
    Public Shared WM_CHAR = 258
    Public Shared FFTres As Single = 3.90625
    Public Shared MySettings As tsetting
    Public Shared BrushColor() As Brush = {Brushes.Red, Brushes.Blue, Brushes.Gold, Brushes.YellowGreen, Brushes.Fuchsia, Brushes.RosyBrown, Brushes.Green, Brushes.Orange, Brushes.CornflowerBlue}
    Public Shared labelColor() As Color = {Color.Red, Color.Blue, Color.Gold, Color.YellowGreen, Color.Fuchsia, Color.RosyBrown, Color.Green, Color.Orange, Color.CornflowerBlue}
    ''' <summary>
    ''' tband, tband1 and taFreq each hold 25 entries; GetAnchorFreqs and SetAnchorFreqs only cover
    ''' taFreq indices 0 to 23, so index 24 is never saved or restored through them.
    ''' </summary>
    Public Shared tband() As String = {"LJ", "LM", "LN", "LO", "MA", "MB", "MN", "MO", "H0", "HB", "HD", "HG", "HJ", "HK", "HO", "HR", "HU", "HY", "VB", "VD", "VK", "VS", "UA", "UI", "ZZ"}
    Public Shared tband1() As String = {"136kHz", "160kHz", "170kHz", "180kHz", "400kHz", "500kHz", "1.7MHz", "160m", "80m", "60m", "40m", "30m", "13Mhz", "20m", "17m", "15m", "12m", "10m", "6m", "4m", "2m", "1.25m", "70cm", "23cm", "TEST"}
    Public Shared pmap() As String = {"us", "na", "sa", "eu", "af", "as", "oc", "eh", "wh", "nh", "sh", "ww", "me", "ma", "mp"}
    Public Shared taFreq() As Single = {0.1365, 0.1665, 0.1775, 0.1885, 0.4235, 0.5155, 1.707, 1.9982, 3.5982, 5.437, 7.1032, 10.1389, 13.123, 14.097, 18.1039, 21.098, 24.924, 28.1188, 50.291, 0, 144.288, 222.049, 432.3, 1296.3, 9999.9}
    Public Shared UserDir1 As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\PNP\"
    Public Shared UserDir As String = "\ProgramData\PNP\"
    Public Shared CmnDir As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)

    ''' <summary>
    ''' Compares each running process's ProcessName exactly, so the name must be given without the
    ''' ".exe" extension and with matching case.
    ''' </summary>
    Public Shared Function IsProcessRunning(ByVal name As String) As Boolean
        Dim processes As Process() = Process.GetProcesses()

        For Each proc As Process In processes
            If proc.ProcessName = name Then
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Builds a new Random seeded from TickCount on every call, so calls made within the same tick
    ''' value return the same result.
    ''' </summary>
    Public Shared Function RandomBoolean() As Boolean
        Dim gen As New Random(Environment.TickCount)
        Dim randomValue As Integer
        ' Next(-1, 1) yields only -1 or 0, so the function returns True when it draws -1.
        randomValue = gen.Next(-1, 1)
        Return randomValue <> 0
    End Function

    ''' <summary>
    ''' When state is True, starts transmitting in PSK_MODE. When Enablepropnet is set, the receive
    ''' frequency (with the AFC width and the channel from GetChannel) and the transmit frequency
    ''' are both set to freq; otherwise only the transmit frequency is set, from txfrequency. When
    ''' state is False, transmit is stopped.
    ''' </summary>
    Public Shared Sub TXRX(ByRef state As Boolean, ByRef freq As Integer)
        Dim chan As Integer
        chan = GetChannel(freq)
        If (state) Then
            If (Enablepropnet) Then
                pskcoreLib.fnSetRXFrequency(freq, MySettings.AFCWidth, chan)
                pskcoreLib.fnSetTXFrequency(freq)
            Else
                pskcoreLib.fnSetTXFrequency(txfrequency)
            End If
            pskcoreLib.fnStartTX(PSK_MODE)
        Else
            ' Before stopping, a character code 2 is queued only if Transmitting is set and the
            ' CWID setting for the current mode allows it: EnableCWID when Enablepropnet is on,
            ' EnableCWID_QSO when it is off.
            If (Transmitting) Then
                If (MySettings.EnableCWID And Enablepropnet) Then
                    pskcoreLib.fnSendTXCharacter(2, 1)
                ElseIf (MySettings.EnableCWID_QSO And Enablepropnet = False) Then
                    pskcoreLib.fnSendTXCharacter(2, 1)
                End If
            End If
            pskcoreLib.fnStopTX()
        End If
    End Sub

    ''' <summary>
    ''' Fills all 256 WaterPalette colors from pal, scaling each component by MySettings.PalPF. For
    ''' example, a component of 128 with PF = 0.5 becomes 64.
    ''' </summary>
    Public Shared Sub LoadPalette()
        Dim iRed As Byte
        Dim iGreen As Byte
        Dim iBlue As Byte
        Dim PF As Single
        PF = MySettings.PalPF

        For II As Integer = 0 To 255
            ' The Single product is converted to Byte here, so PalPF must keep every product at or
            ' below 255; a component of 255 with PF 1.1 gives 280.5, and the conversion throws
            ' OverflowException.
            iRed = pal(II * 3) * PF
            iGreen = pal(II * 3 + 1) * PF
            iBlue = pal(II * 3 + 2) * PF
            WaterPalette(II) = Color.FromArgb(iRed, iGreen, iBlue)
        Next II
    End Sub

    ''' <summary>
    ''' Reads AppPath\&lt;PalFile&gt;.pal, where each line holds three space-separated integers;
    ''' line n fills pal entries n*3 to n*3+2, and the scaled palette is then rebuilt.
    ''' </summary>
    Public Shared Sub LoadPaletteFile()
        Dim c As Integer
        Dim lines() As String = System.IO.File.ReadAllLines(AppPath & "\" & MySettings.PalFile & ".pal")
        c = 0
        ' More than 256 lines overruns pal and throws; with fewer lines, the remaining entries
        ' keep their earlier values. A line with fewer than three fields, or a value outside 0 to
        ' 255, also throws, and nothing here catches it.
        For Each l As String In lines
            Dim spl() As String = l.Split(New Char() {" "c})
            pal(c) = CType(spl(0), Integer)
            c += 1
            pal(c) = CType(spl(1), Integer)
            c += 1
            pal(c) = CType(spl(2), Integer)
            c += 1
        Next
        LoadPalette()
    End Sub

    ''' <summary>
    ''' The And result is converted to Boolean, so any nonzero low bit gives True.
    ''' </summary>
    Public Shared Function IsOdd(ByRef Var As Integer) As Boolean
        Return (Var And 1)
    End Function

    ''' <summary>
    ''' Computes a CRC-CCITT over the first nByte characters of P, starting from &amp;HFFFF and
    ''' feeding each character's Asc code through the table-driven UpdateCRCCCIT. Mode is not read.
    ''' nByte must not exceed P.Length, or Chars throws.
    ''' </summary>
    Public Shared Function CalcCrc(ByRef P As String, ByRef nByte As UInt16, ByRef Mode As Integer) As UInt16


        Dim temp As Char
        Dim crc As UInt16 = &HFFFF
        Dim i As UInt16
        For i = 0 To nByte - 1
            temp = P.Chars(i)
            UpdateCRCCCIT(crc, Asc(temp))
        Next
        Return crc


    End Function

    ''' <summary>
    ''' Builds the lookup table on first use, then folds one byte into crc: the high byte XOR c
    ''' selects a table entry, and the low byte shifted up XOR that entry becomes the new CRC.
    ''' </summary>
    Public Shared Sub UpdateCRCCCIT(ByRef crc As UInt16, ByVal c As Byte)
        Dim short_c As Integer
        Dim short_t As Integer

        If init_CCITT = False Then
            init_ccit_tab()
        End If

        short_c = (&HFF And c)
        ' crc >> 8 leaves only the high byte, so short_t stays within 0 to 255, a valid index into
        ' the 256-entry table.
        short_t = (crc >> 8) Xor short_c
        crc = (crc << 8) Xor ccittab(short_t)
    End Sub

    ''' <summary>
    ''' Builds the 256-entry table for polynomial &amp;H1021, processing bits from the most
    ''' significant end. For i = 1, short_c starts at &amp;H0100 and reaches &amp;H8000 on the
    ''' eighth step, which XORs &amp;H1021 into a zero short_last, so ccittab(1) = &amp;H1021.
    ''' </summary>
    Public Shared Sub init_ccit_tab()
        Dim i, j As Integer
        Dim short_c As UInt16
        Dim short_last As UInt16

        For i = 0 To 256 - 1
            short_last = 0
            short_c = CType(i << 8, UInt16)

            For j = 0 To 8 - 1
                ' Testing the top bit of short_last XOR short_c decides whether the polynomial is
                ' XORed in after the shift; shifts on UInt16 drop the bit that leaves the top.
                If ((short_last Xor short_c) And &H8000) > 0 Then
                    short_last = ((short_last << 1) Xor &H1021)
                Else
                    short_last = short_last << 1
                End If

                short_c = short_c << 1
            Next

            ccittab(i) = short_last
        Next
        init_CCITT = True
    End Sub

    ''' <summary>
    ''' Checks the whole string with the same &amp;HFFFF start as CalcCrc, so the sender must use
    ''' that same starting value for CRCCheck to match.
    ''' </summary>
    Public Shared Function crc16(ByRef str As String) As UInt16
        Return CalcCrc(str, CType(str.Length, UInt16), 1)
    End Function

    ''' <summary>
    ''' Upper-cases the text, then accepts it if it contains "CQ", "DE" or "PHG". Otherwise it
    ''' counts how many of the eight marker characters &gt; : [ ] ^ } { / appear at least once.
    ''' </summary>
    Public Shared Function CheckPartial(ByRef strCatch As String) As Boolean
        Dim cnt As Integer
        Dim retval As Boolean = False
        Dim s As String
        cnt = 0
        s = strCatch.ToUpper

        retval = s.Contains("CQ") Or s.Contains("DE") Or s.Contains("PHG")
        If retval = False Then
            If s.Contains(">") Then
                cnt += 1
            End If
            If s.Contains(":") Then
                cnt += 1
            End If
            If s.Contains("[") Then
                cnt += 1
            End If
            If s.Contains("]") Then
                cnt += 1
            End If
            If s.Contains("^") Then
                cnt += 1
            End If
            If s.Contains("}") Then
                cnt += 1
            End If
            If s.Contains("{") Then
                cnt += 1
            End If
            If s.Contains("/") Then
                cnt += 1
            End If


            ' Three distinct markers are enough. For example, "AB1CD>[FN42]" has >, [ and ], so
            ' the count is 3 and the result is True.
            If (cnt >= 3) Then retval = True
        End If

        Return retval
    End Function


    ''' <summary>
    ''' Expects text^XXXX, where XXXX is four hex digits. The CRC is computed over the text before
    ''' the first ^ and compared with the hex value. Any failure, such as fewer than four characters
    ''' after ^ or non-hex digits, is caught and gives False; text with no ^ also gives False.
    ''' </summary>
    Public Shared Function CRCCheck(ByRef strCatch As String) As Boolean
        Dim s As String()
        s = strCatch.Split(New [Char]() {"^"c})
        Dim sentCRC As UInt16
        Dim calcedCRC As UInt16
        Dim retval As Boolean = False
        Try

            If strCatch.Contains("^") Then

                ' The "&H" prefix makes the VB string conversion read the four characters as
                ' hexadecimal; any characters after those four are ignored.
                sentCRC = CType("&H" + s(1).Substring(0, 4), Integer)
                Dim str As String = s(0)
                calcedCRC = crc16(str)
                retval = (calcedCRC = sentCRC)
            End If
        Catch ex As Exception
            retval = False
        End Try

        Return retval
    End Function

    Public Shared Sub SaveArrayList(ByRef path As String, ByVal arrayList As List(Of String))
        Try
            System.IO.File.WriteAllLines(path, arrayList.ToArray())
        Catch e As Exception
            MessageBox.Show(e.Message & e.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' A missing file gives an empty list without a message; a read error shows a message box and
    ''' also returns an empty list, so callers cannot tell those cases apart from an empty file.
    ''' </summary>
    Public Shared Function LoadArrayList(ByRef path As String) As List(Of String)
        Dim arrayList As New List(Of String)

        Try
            If Not System.IO.File.Exists(path) Then
                Return New List(Of String)
            End If

            arrayList.AddRange(System.IO.File.ReadAllLines(path))
            Return arrayList
        Catch e As Exception
            MessageBox.Show(e.Message & e.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return New List(Of String)
        End Try
    End Function

    ''' <summary>
    ''' Maps numeric status and error codes to text. Codes 8, 9, 33 and any unlisted value fall
    ''' through to the generic "Unknown Error" text, which includes the number.
    ''' </summary>
    Public Shared Function MsgToString(ByRef msg As Integer) As String
        Select Case msg
            Case 0
                Return "In RX mode"
            Case 1
                Return "In TX mode"
            Case 2
                Return "CPU too slow or busy"
            Case 3
                Return "Clearing TX Buffer"
            Case 4
                Return "Input Wave File Finished Reading"
            Case 5
                Return "Output Wave File Reached Time Limit"
            Case 6
                Return "Input File Complete Status"
            Case 7
                Return "Output File Complete Status"
            Case 10
                Return "Memory Allocation error"
            Case 11
                Return "Tried to read and soundcard is not open"
            Case 12
                Return "Input buffers over-flowed"
            Case 13
                Return "Timed out waiting for input buffers"
            Case 14
                Return "Tried to write and soundcard is not open"
            Case 15
                Return "Output buffers under-flowed"
            Case 16
                Return "Timed out waiting for output buffers"
            Case 17
                Return "Card doesn't support 16bit, 8000Hz, Mono format"
            Case 18
                Return "Still something playing on soundcard"
            Case 19
                Return "Header not prepared"
            Case 20
                Return "Device is synchronous"
            Case 21
                Return "Bad Device ID, Soundcard Not Present"
            Case 22
                Return "Driver failed to enable"
            Case 23
                Return "Device already allocated"
            Case 24
                Return "Device handle is invalid"
            Case 25
                Return "No device driver present"
            Case 26
                Return "Function isn't supported"
            Case 27
                Return "Error value out of range"
            Case 28
                Return "Invalid flag passed"
            Case 29
                Return "Invalid parameter passed"
            Case 30
                Return "Handle being used"
            Case 31
                Return "Driver does not call DriverCallback"
            Case 32
                Return "Registry error"
            Case 34
                Return "Can't open wave file for input"
            Case 35
                Return "File is not a RIFF wave type"
            Case 36
                Return "Invalid wave file"
            Case 37
                Return "No data in file"
            Case 38
                Return "Not a supported data type"
            Case 39
                Return "Error reading data from file"
            Case 40
                Return "Tried to read and file is not open"
            Case 41
                Return "Can't open wave file for output"
            Case 42
                Return "Error writing to wave file"
            Case 43
                Return "Tried to write and file is not open"
            Case Else
                Return ("Error Number=" + msg.ToString + " Unknown Error")
        End Select
    End Function

    ''' <summary>
    ''' Uses only the part of code before the first "-", upper-cased. Characters at even positions
    ''' are XORed into c1 (starting at 115) and characters at odd positions into c2 (starting at
    ''' 226). For "ab-x", the part used is "AB": c1 = 115 XOR 65 = 50 and c2 = 226 XOR 66 = 160,
    ''' giving "12960".
    ''' </summary>
    Public Shared Function dovalidationcode(ByRef code As String) As String
        Dim count As Integer
        Dim c1 As Byte
        Dim c2 As Byte
        Dim call_en As String
        count = 0
        c1 = 115
        c2 = 226

        call_en = code.ToUpper.Split(New [Char]() {"-"c})(0)

        For count = 0 To call_en.Length - 1 Step 2

            c1 = c1 Xor Asc(call_en(count))
            If count + 1 <= call_en.Length - 1 Then

                c2 = c2 Xor Asc(call_en(count + 1))
            End If
        Next
        ' Masking c1 to seven bits keeps c1 * 256 + c2 within 0 to 32767.
        c1 = c1 And &H7FS
        Dim val As String = ((c1 * 256) + c2)
        Return (val.ToString)
    End Function

    ''' <summary>
    ''' Waits by polling TickCount while pumping the message queue, so other event handlers,
    ''' including ones that call back into this class, can run before the delay ends.
    ''' </summary>
    Public Shared Sub Delay(ByRef interval As Integer)
        Dim StartTime As Integer
        StartTime = Environment.TickCount
        Do While Environment.TickCount - StartTime < interval
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Sends a blocking request to a fixed external URL on the caller's thread. A response of any
    ''' kind gives True; any exception, such as a timeout, DNS failure or error status, gives False.
    ''' </summary>
    Public Shared Function IsConnectionAvailable() As Boolean
        Dim objUrl As New System.Uri("http://www.google.com/")
        Dim objWebReq As System.Net.WebRequest
        objWebReq = System.Net.WebRequest.Create(objUrl)
        Dim objResp As System.Net.WebResponse
        Try
            objResp = objWebReq.GetResponse
            objResp.Close()
            objWebReq = Nothing
            Return True
        Catch ex As Exception
            objWebReq = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Finds the x in 0 to 8 for which Channels(x) &lt;= freq &lt; Channels(x + 1), so
    ''' MySettings.Channels needs at least ten ascending boundaries. For example, with Channels(2) =
    ''' 1000 and Channels(3) = 1500, a freq of 1200 gives 2.
    ''' </summary>
    Public Shared Function GetChannel(ByRef freq As Integer) As Integer
        Dim x, lower, upper As Integer
        Dim channel As Integer
        Try

            x = 0
            ' If no range matches, channel stays 0. After an exception, a message box is shown and
            ' 0 is still returned; since Exit Do precedes any throw from a later step, that is the
            ' only value a failure can leave.
            Do
                lower = MySettings.Channels(x)
                upper = MySettings.Channels(x + 1)
                If freq >= lower And freq < upper Then
                    channel = x
                    Exit Do
                End If
                x += 1
            Loop Until x > 8
        Catch ex As Exception
            Dim msg As String
            msg = ex.Message & vbCrLf & "error in GetChannel Function" & vbCrLf & "X=" & x & vbCrLf & "lower=" & lower & vbCrLf & "upper=" & upper & vbCrLf & "freq=" & freq
            MessageBox.Show(msg, "Exception GetChannel")
        End Try

        Return channel
    End Function

    ''' <summary>
    ''' Joins taFreq(0) through taFreq(23) with commas and no trailing comma; SetAnchorFreqs reads
    ''' back the same 24 positions.
    ''' </summary>
    Public Shared Function GetAnchorFreqs() As String
        Dim s As String = ""
        Dim x As Integer
        For x = 0 To 22
            s = s & taFreq(x) & ","
        Next
        s = s & taFreq(23)
        Return s
    End Function

    ''' <summary>
    ''' Needs at least 24 comma-separated values, each convertible to Single; fewer values or a
    ''' non-numeric one throws after the earlier entries have already been overwritten.
    ''' </summary>
    Public Shared Sub SetAnchorFreqs(ByVal freqs As String)
        Dim s As String()
        Dim x As Integer
        s = freqs.Split(New Char() {","c})
        For x = 0 To 23
            taFreq(x) = s(x)
        Next
    End Sub

    Public Shared Function FileNameWithoutExtension(ByRef FullPath As String) As String
        Return Path.GetFileNameWithoutExtension(FullPath)
    End Function

    Public Shared Sub AppendToFile(ByRef filename As String, ByRef data As String)
        Try
            System.IO.File.AppendAllText(filename, data & vbCrLf)
        Catch e As Exception
            MessageBox.Show(e.Message & e.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    Public Shared Function ParseVersion(ByRef ver As String) As String
        Dim major, minor, build, revision As Integer
        Dim returnstring As String
        major = ver.Split(New [Char]() {"."c})(0)
        minor = ver.Split(New [Char]() {"."c})(1)
        build = ver.Split(New [Char]() {"."c})(2)
        revision = ver.Split(New [Char]() {"."c})(3)
        returnstring = "JSP"
        returnstring = returnstring & Base36(major)
        returnstring = returnstring & Base36(minor)
        returnstring = returnstring & Base36(build)
        returnstring = returnstring & Base36(revision)

        Return returnstring
    End Function

    ''' <summary>
    ''' Values 0 to 9 become digits and values 10 upward become letters from Chr(65) = "A", so 35
    ''' gives "Z"; each part yields exactly one character.
    ''' </summary>
    Private Shared Function Base36(ByRef base As Integer) As String
        If base < 10 Then
            Return (base.ToString)
        Else
            Return (Chr(55 + base))
        End If
    End Function

    ''' <summary>
    ''' Adds minutes/60 and seconds/3600 to the degrees; for 40, 30 and 36 the result is 40 + (30 +
    ''' 0.6) / 60 = 40.51. A negative deg with positive min or sec moves toward zero rather than
    ''' away from it.
    ''' </summary>
    Public Shared Function DMS2Real(ByVal deg As Integer, ByVal min As Integer, ByVal sec As Single) As Single
        DMS2Real = deg + (min + sec / 60) / 60
    End Function

    ''' <summary>
    ''' Produces a six-character Maidenhead locator from decimal latitude and longitude, which must
    ''' lie within ±90 and ±180 so the shifted values stay non-negative for the UInt16 conversions.
    ''' For example, 0, 0 shifts to 90, 180 and gives "JJ00AA".
    ''' </summary>
    Public Shared Function Latlon2Grid(ByVal Lat As Double, ByVal [Long] As Double) As String
        Dim gl As Char() = New Char(5) {}
        Lat += 90
        [Long] += 180
        ' Field letters come from 20-degree longitude and 10-degree latitude bands of the shifted
        ' values, and the remainder of each carries on to the square step.
        Dim c As UInt16 = CType(Int([Long] / 20), UInt16)
        [Long] -= c * 20
        gl(0) = Chr(65 + c)
        c = CType(Math.Truncate(Lat / 10), UInt16)
        Lat -= c * 10
        gl(1) = Chr(65 + c)
        ' Square digits come from 2-degree longitude and 1-degree latitude steps within the field.
        Dim i As UInt16 = CType(Math.Truncate([Long] / 2), UInt16)
        Dim j As UInt16 = CType(Math.Truncate(Lat), UInt16)
        [Long] -= i * 2
        Lat -= j
        gl(2) = Chr(48 + i)
        gl(3) = Chr(48 + j)
        ' The remaining longitude (0 to 2 degrees) times 12 and the remaining latitude (0 to 1
        ' degree) times 24 each give a subsquare index of 0 to 23, written as a letter from A.
        Dim k As UInt16 = CType(Math.Truncate(12.0 * [Long]), UInt16)
        Dim l As UInt16 = CType(Math.Truncate(24.0 * Lat), UInt16)
        gl(4) = Chr(65 + k)
        gl(5) = Chr(65 + l)
        Return gl(0) & gl(1) & gl(2) & gl(3) & gl(4) & gl(5)
    End Function

    ''' <summary>
    ''' Encodes the PTT lines as a bit mask, RTS = 1 and DTR = 2 (both = 3, neither = 0), and passes
    ''' it to pskcoreLib with the port number. With PTTPortName "NONE", port 1 is passed with no
    ''' lines set.
    ''' </summary>
    Public Shared Sub SetPTT()
        Try

            Dim rtsdtr As Integer
            If (MySettings.RTS And MySettings.DTR) Then
                rtsdtr = 3  ' both
            ElseIf (MySettings.RTS And (MySettings.DTR = False)) Then
                rtsdtr = 1
            ElseIf (MySettings.DTR And (MySettings.RTS = False)) Then
                rtsdtr = 2
            Else
                rtsdtr = 0
            End If
            If (MySettings.PTTPortName <> "NONE") Then

                ' Assumes a three-letter prefix: "COM3" gives 3 and "COM10" gives 10. Any other
                ' form fails the conversion, and the catch block reports it.
                Dim comPort As Integer = MySettings.PTTPortName.Substring(3)
                pskcoreLib.fnSetComPort(comPort, rtsdtr)
            Else
                pskcoreLib.fnSetComPort(1, 0)
            End If
        Catch ex As Exception
            Dim msg As String
            msg = "Exception error in clsGlobal.setPTT" & vbCrLf
            msg = msg & ex.Message & vbCrLf
            If ex.InnerException IsNot Nothing Then
                msg = msg & "Inner Exception: " & ex.InnerException.Message & vbCrLf
            End If
            msg = msg & "Stack Trace: " & ex.StackTrace & vbCrLf & vbCrLf
            ' The full report goes to the clipboard before the contact line is appended, so only
            ' the error details are copied.
            Clipboard.SetText(msg)
            msg = msg & "This message has been copied to the clipboard.  Paste this into an email" & vbCrLf
            msg = msg & "send it to support@mailhost.example"
            MessageBox.Show(msg)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a mailto URI and prefixes "mailto:" when it is missing (checked without regard to
    ''' case). Subject and body are escaped with EscapeDataString, "?" starts the first query part
    ''' and "&amp;" joins the second. The body is also copied to the clipboard.
    ''' </summary>
    Public Shared Function OpenEmail(ByVal EmailAddress As String, _
                     Optional ByVal Subject As String = "", _
                     Optional ByVal Body As String = "") As Boolean

        Dim MailTo As String
        Dim bSuccess As Boolean = True

        MailTo = EmailAddress
        If LCase(Left(MailTo, 7)) <> "mailto:" Then
            MailTo = "mailto:" & MailTo
        End If

        If Subject <> "" Then
            MailTo = MailTo & "?subject=" & Uri.EscapeDataString(Subject)
        End If

        If Body <> "" Then

            ' Any exception from starting the default mail handler gives False rather than
            ' propagating.
            MailTo = MailTo & IIf(Subject = "", "?", "&")
            MailTo = MailTo & "body=" & Uri.EscapeDataString(Body)
            Clipboard.SetText(Body)

        End If
        Try
            System.Diagnostics.Process.Start(MailTo)
        Catch
            bSuccess = False
        End Try

        Return (bSuccess)
    End Function

    ''' <summary>
    ''' FileMode.Create truncates an existing file before serialization, so a failed Serialize
    ''' leaves a truncated or partial file behind. Opening the stream is outside the Try, so a
    ''' failure to open propagates to the caller.
    ''' </summary>
    Public Shared Sub SaveCatchList(ByRef filename As String)
        Using fs As New FileStream(filename, System.IO.FileMode.Create)
            Try
                Dim d As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                d.Serialize(fs, CatchList)
            Catch e As Exception
                MessageBox.Show(e.Message & e.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            fs.Close()
        End Using

    End Sub


    ''' <summary>
    ''' Leaves CatchList unchanged when the file is missing or empty, and replaces the whole table
    ''' when deserialization succeeds.
    ''' </summary>
    Public Shared Sub LoadCatchList(ByRef filename As String)
        If File.Exists(filename) = False Then
            Exit Sub
        End If
        Using fs As New FileStream(filename, FileMode.Open)
            Try
                If fs.Length = 0 Then
                    Exit Sub
                End If
                Dim d As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                CatchList = d.Deserialize(fs)
            Catch e As Exception
                MessageBox.Show(e.Message & e.StackTrace.ToString, "IO Exception", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try

            fs.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Expects text of the form KEY&gt;...[GRID6]PHG/...; for "AB1CD&gt;[FN42AB]123/", the key is
    ''' "AB1CD", the grid is "FN42AB" and the PHG is "123". Missing markers, or "/" before "]", make
    ''' Substring throw, and nothing here catches it.
    ''' </summary>
    Public Shared Sub UpdateCatchList(ByRef str As String)
        Dim catchobj As New CatchEntity
        Dim key As String
        Dim h As Integer
        ' The key is upper-cased with spaces trimmed, so entries match without regard to case or
        ' surrounding spaces.
        key = str.Substring(0, str.IndexOf(">")).ToUpper.Trim(New [Char]() {" "c})
        Dim grid As String
        grid = str.Substring(str.IndexOf("[") + 1, 6).ToUpper
        Dim phg As String
        Dim hr As Integer
        Dim endbr As Integer
        Dim endphg As Integer
        endbr = str.IndexOf("]")
        endphg = str.IndexOf("/")
        ' Takes the text strictly between the first "]" and the first "/".
        phg = str.Substring(endbr + 1, endphg - endbr - 1).ToUpper
        hr = DateTime.UtcNow.Hour
        If CatchList.ContainsKey(key) Then
            catchobj = CType(CatchList(key), CatchEntity)
            ' Counts per UTC hour are stored as strings, and a slot holding a single space counts
            ' as zero. For an existing key, only that hour's count and LastReceived change, while
            ' Grid and PHG keep their first values.
            If catchobj.Catches(hr) = " " Then
                h = 1
            Else
                h = CInt((catchobj.Catches(hr))) + 1
            End If
            catchobj.Catches(hr) = h.ToString
            catchobj.LastReceived = DateTime.UtcNow

            CatchList(key) = catchobj
        Else
            catchobj.Grid = grid
            catchobj.Catches(hr) = "1"
            catchobj.FirstReceived = DateTime.UtcNow
            catchobj.PHG = phg
            CatchList.Add(key, catchobj)
        End If
        ' The whole table is rewritten to CatchListFileName on every call, so CatchListFileName
        ' must be set before the first update.
        SaveCatchList(CatchListFileName)
    End Sub

    ''' <summary>
    ''' Returns -30, 0 or 30 from a generator seeded once on the first call. Next(1, 100) yields 1
    ''' to 99, which holds 33 values of each remainder mod 3, so the three results are equally
    ''' likely; for example, 50 mod 3 = 2, and 2 - 1 = 1 gives 30.
    ''' </summary>
    Public Shared Function AdjustTxInterval() As Integer
        Static Generator As System.Random
        Static needsInit As Boolean = True
        If needsInit Then
            Generator = New Random(DateTime.Now.Millisecond)
            needsInit = False
        End If
        Dim a As Integer = 0
        a = Generator.Next(1, 100)
        a = a Mod 3
        a -= 1
        Return (a * 30)
    End Function

    ''' <summary>
    ''' Applies a length limit first: at most 10 characters when the call contains "/", otherwise at
    ''' most 6. Only the part before the first "/" is then matched against the patterns.
    ''' </summary>
    Public Shared Function SaneCall(ByVal cl As String) As Boolean
        If (cl.Contains("/") And cl.Length > 10) Then Return False
        If (cl.Contains("/") = False And cl.Length > 6) Then Return False
        ' Each pattern is anchored only at the start, so trailing characters after a matching
        ' prefix are allowed. The last pattern, letter-digit-letter, accepts many forms on its
        ' own; for example, "K1AB/P" passes and "1AB" fails every pattern.
        Dim sane As New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9]{2}[a-zA-Z]{3}")
        Dim spl As String
        If cl.Contains("/") Then
            spl = cl.Split(New Char() {"/"c})(0)
        Else
            spl = cl
        End If

        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[0-9][a-zA-Z][0-9][a-zA-Z]{3}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z]{2}[0-9][a-zA-Z]{3}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9]{2}[a-zA-Z]{2}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[0-9][a-zA-Z][0-9][a-zA-Z]{2}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z]{2}[0-9][a-zA-Z]{2}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9][a-zA-Z]{3}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z]{2}[0-9][a-zA-Z]")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[0-9][a-zA-Z][0-9][a-zA-Z]")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z]{2}[0-9][a-zA-Z]")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9][a-zA-Z]{2}")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9]{2}[a-zA-Z]")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        sane = New System.Text.RegularExpressions.Regex("^[a-zA-Z][0-9][a-zA-Z]")
        If (sane.IsMatch(spl)) Then
            Return True
        End If

        Return False
    End Function


    Public Shared ManualUpdateCheck As Boolean = False
    Public Shared PSK_MODE As Integer = 0
    Public Shared RadioModeList() As String = {"AM", "FM", "CW", "USB", "LSB"}

    ''' <summary>
    ''' The port list is read once when the class initializes, so ports added later do not appear
    ''' until the program restarts.
    ''' </summary>
    Public Shared comports() As String = System.IO.Ports.SerialPort.GetPortNames()
    Public Shared Baudrates() As String = {"2400", "4800", "9600", "19200", "38400"}
    Public Shared Handshakes() As String = {"None", "XONXOFF", "Hardware"}
    Public Shared Databits() As String = {"5", "6", "7", "8"}
    Public Shared _Parity() As String = {"None", "Odd", "Even"}
    Public Shared _StopBits() As String = {"0", "1", "2", "3"}
    Public Shared RTSDTR() As String = {"Unset", "ON", "OFF"}
    Public Shared Bools() As Boolean = {False, True}
    Public Shared RobotQRU As New Dictionary(Of String, DateTime)
    Public Shared WatchDogTimerInterval As Integer

    ''' <summary>
    ''' Set by init_ccit_tab after all 256 entries of ccittab are filled; UpdateCRCCCIT checks it
    ''' before each table lookup.
    ''' </summary>
    Private Shared init_CCITT As Boolean = False
    Private Shared ccittab(255) As UInt16

    Public Shared CatchCache As New List(Of String)
    Public Shared MarqueeText As String = "The is test text for the scrolling marquee display that might be useful for the future development of message services."

    Public Shared mydir As String = IO.Directory.GetCurrentDirectory

    Public Shared LivexErrorMessage As New List(Of String)
    Public Shared isShowingLivexViewer As Boolean = False
    ''' <summary>
    ''' Filled by LoadPalette; it holds 256 colors, one per pal triple.
    ''' </summary>
    Public Shared WaterPalette(255) As Color
    Public Shared PerfCat As System.Diagnostics.PerformanceCounterCategory
    Public Shared PerfCounters As New ArrayList
End Class
End Namespace

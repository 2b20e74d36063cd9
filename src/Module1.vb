' Shared helpers for a Windows Forms radio-logging program. It holds Win32 interop declarations,
' global operator and contest state, INI-file settings, a debug log, callsign and exchange checks,
' macro substitution into outgoing text, and building of ADIF-style log records. Settings pass
' from SaveSettings and GetSettings into writeIni and ReadIni against Settings.ini beside the
' executable, and WriteDebugHeader copies that file into the debug log. Callsign checks chain
' IsValidCall through IsValidGridCheck, HasNumber, ValidChars and NormalizeCall, and both
' NormalizeCall and WpxPrefixFromCall depend on CallExceptions to strip suffixes first. The Append
' methods all add to the shared LogRecord string, so it keeps growing until a caller resets it.
Imports System.Text
Imports System.IO
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.FileSystem

Module Module1
    ''' <summary>
    ''' Win32 window-message and edit-control (EM_) message identifiers and ShowWindow show-state
    ''' values, kept as named constants for interop calls.
    ''' </summary>
    Public Const WM_USER As Long = 1024
    Public Const SW_SHOWNORMAL As Integer = 1
    Public Const SW_SHOWMINIMIZED As Integer = 2
    Public Const SW_SHOWMAXIMIZED As Integer = 3
    Public Const EM_GETSEL As Integer = 176
    Public Const EM_SETSEL As Integer = 177
    Public Const EM_LINEINDEX As Integer = 187
    Public Const EM_LINEFROMCHAR As Integer = 201
    Public Const EM_CHARFROMPOS As Integer = 215
    Public Const WM_CLOSE As Integer = 16

    ''' <summary>
    ''' GetScrollInfo fills the SCROLLINFO passed ByRef. Under the Win32 contract the caller sets
    ''' cbSize to the structure's byte size and fMask to the wanted fields before calling, and a
    ''' zero return means failure.
    ''' </summary>
    <DllImport("user32", EntryPoint:="GetScrollInfo")>
    Public Function GetScrollInfo(hwnd As IntPtr, nBar As Int32, ByRef scrollInfo As SCROLLINFO) As Int32
    End Function
    ''' <summary>
    ''' GetSystemTime writes the current UTC time into the SYSTEMTIME passed ByRef, and GMTNow is
    ''' the wrapper that uses it.
    ''' </summary>
    Public Declare Sub GetSystemTime Lib "kernel32.dll" (ByRef time As SYSTEMTIME)

    ''' <summary>
    ''' Mirrors the Win32 SCROLLINFO layout field for field, so the order and the Integer widths
    ''' must stay as they are for the marshaller to copy it correctly.
    ''' </summary>
    Friend Structure SCROLLINFO
        Public cbSize As Integer
        Public fMask As Integer
        Public min As Integer
        Public max As Integer
        Public nPage As Integer
        Public nPos As Integer
        Public nTrackPos As Integer
    End Structure

    ''' <summary>
    ''' Sequential layout of eight 16-bit fields matches the Win32 SYSTEMTIME, and reordering or
    ''' widening any field would shift every later value.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Public Structure SYSTEMTIME
        Public wYear As UInt16
        Public wMonth As UInt16
        Public wDayOfWeek As UInt16
        Public wDay As UInt16
        Public wHour As UInt16
        Public wMinute As UInt16
        Public wSecond As UInt16
        Public wMilliseconds As UInt16
    End Structure
    ''' <summary>
    ''' These return the number of wave input and output devices, and device IDs for the GetDevCaps
    ''' calls run from 0 to that count minus 1.
    ''' </summary>
    Public Declare Function waveInGetNumDevs Lib "winmm" Alias "waveInGetNumDevs" () As UInt32
    Public Declare Function waveOutGetNumDevs Lib "winmm.dll" () As UInt32

    ''' <summary>
    ''' Matches the native caps structure. CharSet.Auto together with the Auto declares makes
    ''' szPname marshal as a fixed 32-character buffer, and the size argument passed to the
    ''' GetDevCaps call must be the marshalled size of the structure.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Structure WAVEINCAPS
        Public wMid As Short
        Public wPid As Short
        Public vDriverVersion As Integer
        '''TCHAR->WCHAR[MAXPNAMELEN]
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)>
        Public szPname As String
        '''DWORD->int
        Public dwFormats As Integer
        Public wChannels As Short
        Public wReserved1 As Short
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Auto)>
    Public Structure WAVEOUTCAPS
        Public wMid As Short
        Public wPid As Short
        Public vDriverVersion As Integer
        '''TCHAR->WCHAR[MAXPNAMELEN]
        <System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=32)>
        Public szPname As String
        '''DWORD->int
        Public dwFormats As Integer
        Public wChannels As Short
        Public wReserved As Short
        '''DWORD->int
        Public dwSupport As Integer
    End Structure
    Public Declare Auto Function waveOutGetDevCaps Lib "winmm.dll" (uDeviceID As Integer, ByRef lpCaps As WAVEOUTCAPS, uSize As Integer) As Integer
    ''' <summary>
    ''' The Unicode declares bind to the W entry points explicitly, so section, key, value and path
    ''' travel as UTF-16 whatever the system code page is.
    ''' </summary>
    Public Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Auto Function waveInGetDevCaps Lib "winmm.dll" (uDeviceID As Integer, ByRef pwic As WAVEINCAPS, cbwic As Integer) As Integer

    ''' <summary>
    ''' Both paths are fixed beside the executable when the module loads, and every settings read,
    ''' settings write and debug write uses them.
    ''' </summary>
    Public iniFileName As String = System.Windows.Forms.Application.StartupPath & "\Settings.ini"
    Public DebugLogFilename As String = System.Windows.Forms.Application.StartupPath & "\DebugFile.txt"

    Public MYCallColor As Color
    Public CallColor As Color
    Public RXTextColor As Color
    Public RXBackColor As Color

    Public CWIDString As String = ""
    Public CallTextHighLight As String = ""
    Public MyCall As String = ""
    Public MyName As String = ""
    Public MyGrid As String = ""
    Public MyCQZ As String = ""
    Public MyIOTA As String = ""
    Public MyState As String = ""
    Public MyCounty As String = ""
    Public MyQTH As String = ""
    Public MyITU As String = ""
    Public HisCall As String = ""
    Public MySTXString As String = ""
    ''' <summary>
    ''' An array declared (30) has 31 slots, indexes 0 to 30. ExchData and ButtonColors likewise use
    ''' inclusive upper bounds, giving 5 by 4 and 31 by 3 elements.
    ''' </summary>
    Public BtnCaption(30) As String
    Public BtnString(30) As String
    Public ActiveMode As String = ""
    Public LogRecord As String = ""
    Public QSODateOn As String = ""
    Public paused As Boolean
    Public QSODateOFF As String
    Public ESMEnabled As Boolean = False
    Public UseRightClick As Boolean = False
    Public MiscExchLoggingString As String = ""
    Public SentNREnabled As Boolean = False
    Public SentNR As Short
    Public RcvNR As Short
    Public DefaultSntRST As String = ""
    Public isZoneContest As Boolean = False
    Public isSerialContest As Boolean = False
    Public isSectionContest As Boolean = False
    Public ActiveRadioMode As String = ""
    Public ActiveRadioFrequency As String
    Public DupeType As Short
    Public shiftdown As Boolean
    Public ctrldown As Boolean
    Public altdown As Boolean

    Public MyCountryPrefix As String = ""
    Public MyCountryName As String = ""
    Public MyCountryCQZone As Integer = 0
    Public MyCountryIARUZone As Integer = 0
    Public MyCountryContinent As String = ""
    Public MyCountryLatitude As Double = 0
    Public MyCountryLongitude As Double = 0
    Public MyCountryGMTCorrection As Integer = 0
    Public MyCountryDXCCID As Integer = 0
    Public Pause As Boolean = False
    Public ESMColor As System.Drawing.Color
    Public ExchData(4, 3) As String
    Public OmniNotfound As Boolean = False
    Public SelectedButton As Short = 0
    Public ButtonColors(30, 2) As String

    ''' <summary>
    ''' Runs action on the control's UI thread with layout suspended. The Finally resumes layout
    ''' even when action throws, and both layout calls are skipped once the control is disposed.
    ''' </summary>
    Public Sub DoWhileSuspendLayout(ByVal target As Control, ByVal action As Action)
        InvokeIfRequired(target, Sub()
                                     Try
                                         If (target.IsDisposed = False) Then target.SuspendLayout()
                                         action.Invoke()
                                     Finally
                                         If (target.IsDisposed = False) Then target.ResumeLayout()
                                     End Try
                                 End Sub)
    End Sub

    Public Const strDefaultBackcolor As String = "-1"
    Public Const strDefaultForeColor As String = "-16777216"

    ''' <summary>
    ''' True only when the window handle exists and the caller is either on another thread or the
    ''' control is hidden. With no handle yet, InvokeIfRequired runs the action directly, because
    ''' Invoke needs a handle.
    ''' </summary>
    Public Function IsInvokeRequired(ByVal control As Control) As Boolean
        Return control.IsHandleCreated AndAlso (control.InvokeRequired OrElse Not control.Visible)
    End Function

    ''' <summary>
    ''' Invoke is synchronous, so the caller waits until the action has finished on the UI thread.
    ''' </summary>
    Public Sub InvokeIfRequired(ByVal control As Control, ByVal action As MethodInvoker)
        If (IsInvokeRequired(control)) Then
            control.Invoke(action)
        Else
            action.Invoke()
        End If
    End Sub
    Public Sub SaveSettings(ByRef key As String, ByRef Setting As String)
        writeIni(iniFileName, "Settings", key, Setting)
    End Sub

    ''' <summary>
    ''' ReadIni already returns the default for a missing key. This check also maps a key stored
    ''' with an empty value back to the default, so an empty string is never read back as a saved
    ''' setting.
    ''' </summary>
    Public Function GetSettings(ByRef key As String, ByRef defaultsetting As String) As String
        Dim Settings As String
        Settings = ReadIni(iniFileName, "Settings", key, defaultsetting)
        If Settings = "" Then Settings = defaultsetting
        GetSettings = Settings
    End Function

    Public Sub writeIni(iniFileName As String, Section As String, ParamName As String, ParamVal As String)
        '  writes an entry to an INI file
        WritePrivateProfileString(Section, ParamName, ParamVal, iniFileName)
    End Sub

    ''' <summary>
    ''' GetPrivateProfileString copies into the preallocated 1024-space buffer and returns the
    ''' number of characters written, not counting the terminator. Left keeps just those characters,
    ''' so a missing key yields ParamDefault and a longer value comes back cut to fit the buffer.
    ''' </summary>
    Public Function ReadIni(IniFileName As String, Section As String, ParamName As String, ParamDefault As String) As String
        '   reads a String parameter from a section of a Windows ini file

        Dim ParamVal As String
        Dim ParamLen As Long
        ParamVal = Space(1024)
        ParamLen = GetPrivateProfileString(Section, ParamName,
                                           ParamDefault, ParamVal,
                                           Len(ParamVal), IniFileName)
        ReadIni = Left(ParamVal, ParamLen)
    End Function

    ''' <summary>
    ''' Returns the text between the first StartTag and the next EndTag. "a&lt;b&gt;c" with "&lt;"
    ''' and "&gt;" splits into "a" and "b&gt;c", giving "b". An empty EndTag yields one whole-string
    ''' element, so the default tags return the second space-separated word: "CQ DE W1AW" gives
    ''' "DE". Without StartTag, parts has one element and parts(1) raises an error, which jumps to
    ''' L0 and returns "".
    ''' </summary>
    Public Function Extract(TextIN As String, Optional StartTag As String = " ", Optional EndTag As String = "") As String
        On Error GoTo L0
        Dim msg As String = ""
        Dim parts As Object = Split(TextIN, StartTag)
        If IsArray(parts) Then
            msg = parts(1)
            parts = Split(msg, EndTag)
            If IsArray(parts) Then
                Return parts(0)
            Else
                Return ""
            End If
        Else
            Return msg
        End If
        Exit Function
L0:
        Return ""
    End Function


    ''' <summary>
    ''' Dir returns "" when the log file is absent, so the header is written once, when the file is
    ''' first created. Each call then appends one ASCII line of the form "time - Title = Setting",
    ''' and any I/O error is dropped.
    ''' </summary>
    Public Sub DebugLog(Title As String, Setting As String)
        ' called to write to the debug log. Since this would
        ' be normally issued only for debugging purposes, it
        ' is fine if the fname=constant is hardcoded here.
        Try
            If Dir(DebugLogFilename) = "" Then
                WriteDebugHeader()
            End If
            Dim writer As New StreamWriter(DebugLogFilename, True, System.Text.Encoding.ASCII)
            writer.WriteLine(String.Format("{0} - {1} = {2}{3}",
                         DateTime.Now.ToString(), Title, Setting, ""))
            writer.Close()
        Catch
            ' ignore any errors,  whatever they are
        End Try
    End Sub

    Public Sub WriteDebugHeader()
        ' Under Resume Next a failing statement, such as reading a missing Settings.ini, is
        ' skipped and writing continues. The whole INI file is copied between separator lines, so
        ' every stored setting lands in the debug file.
        On Error Resume Next

        Dim writer As New StreamWriter(DebugLogFilename, True, System.Text.Encoding.ASCII)
        Dim msg As String

        msg = Application.ProductName & " version " & Application.ProductVersion
        writer.WriteLine(String.Format("{0} - {1}", DateTime.Now.ToString(), msg))

        msg = "App.Path        : " & Application.ExecutablePath
        writer.WriteLine(String.Format("{0} - {1}", DateTime.Now.ToString(), msg))

        msg = "App.exe         : " & Application.ProductName
        writer.WriteLine(String.Format("{0} - {1}", DateTime.Now.ToString(), msg))

        msg = "Operating System: " & My.Computer.Info.OSFullName & " Build: " & My.Computer.Info.OSVersion & " Platform: " & My.Computer.Info.OSPlatform
        writer.WriteLine(String.Format("{0} - {1}", DateTime.Now.ToString(), msg))

        msg = "Language        : " & System.Globalization.CultureInfo.CurrentCulture.DisplayName
        writer.WriteLine(String.Format("{0} - {1}", DateTime.Now.ToString(), msg))

        msg = vbNewLine & "L32LogSync.ini" & vbNewLine & "========================"
        writer.WriteLine(String.Format("{0}", msg))
        msg = File.ReadAllText(iniFileName)
        writer.WriteLine(String.Format("{0}", msg))
        msg = vbNewLine & "========================"
        writer.WriteLine(String.Format("{0}", msg))


        writer.Close()
        writer = Nothing
        msg = ""


    End Sub
    ''' <summary>
    ''' Blocks the calling thread, so a call on the UI thread freezes the form for the whole
    ''' interval.
    ''' </summary>
    Public Sub sSleep(lngMilliSec As Long)
        System.Threading.Thread.Sleep(lngMilliSec)
    End Sub

    ''' <summary>
    ''' Minimized forms are skipped so that their minimized position and size never overwrite the
    ''' last normal ones. The four keys are the ones RestoreWindowPosition reads.
    ''' </summary>
    Public Sub SaveWindowPosition(frm As Form)

        If frm.WindowState = FormWindowState.Minimized Then Exit Sub
        SaveSettings("WNDTop", frm.Top)
        SaveSettings("WNDLeft", frm.Left)
        SaveSettings("WNDHeight", frm.Height)
        SaveSettings("WNDWidth", frm.Width)
    End Sub
    ''' <summary>
    ''' Val turns each stored text value into a number, and the literals give the size and position
    ''' used when nothing is stored yet. Width and height are set before top and left.
    ''' </summary>
    Public Sub RestoreWindowPosition(frm As Form)
        frm.Width = Val(GetSettings("WNDWidth", 641))
        frm.Height = Val(GetSettings("WNDHeight", 455))
        frm.Top = Val(GetSettings("WNDTop", 195))
        frm.Left = Val(GetSettings("WNDLeft", 105))
    End Sub

    ''' <summary>
    ''' Mini(2,7) gives 2, Mini(5,-3) gives 0 and Mini(-4,9) gives 0.
    ''' </summary>
    Public Function Mini(X As Integer, Y As Integer) As Integer
        ' returns the smaller of x and y, 
        ' but at least 0
        If X > Y Then
            If Y < 0 Then Return 0 Else Return Y
        End If
        If X < 0 Then Return 0 Else Return X
    End Function

    ''' <summary>
    ''' Rejects, in this order: all-digit text; length outside 3 to 15; "5NN" or anything containing
    ''' "599"; four digits followed by Z; a valid Maidenhead grid; no digit in the first six
    ''' characters; any character outside A-Z, 0-9 and "/"; and a normalized call ending in a digit.
    ''' "W1AW" passes, and "FN42" is rejected as a grid.
    ''' </summary>
    Public Function IsValidCall(SCall As String) As Boolean
        Dim Temp As String
        IsValidCall = False
        If IsNumeric(SCall) Then Exit Function
        If Len(SCall) > 15 Then
            Exit Function
        End If
        If Len(SCall) < 3 Then
            Exit Function
        End If

        If SCall = "5NN" Or SCall = "5nn" Or InStr(SCall, "599") > 0 Then
            Exit Function
        End If

        If Len(SCall) = 5 And IsNumeric(Left(SCall, 4)) And (Right(SCall, 1) = "Z" Or Right(SCall, 1) = "z") Then
            Exit Function
        End If

        If IsValidGridCheck(SCall, Len(SCall)) Then
            Exit Function
        End If

        If Not HasNumber(UCase(SCall)) Then
            Exit Function
        End If

        If Not ValidChars(UCase(SCall)) Then
            Exit Function
        End If
        ' NormalizeCall strips suffixes and moves a short prefix to the front, so "K1ABC/3"
        ' becomes "K3/K1ABC". It passes because it ends in a letter.
        Temp = NormalizeCall(SCall)
        If IsNumeric(Right(Temp, 1)) Then
            Exit Function
        End If

        IsValidCall = True
    End Function
    ''' <summary>
    ''' length must equal the real length and be 4 or 6. The code needs two letters A-R, two digits
    ''' and, optionally, two letters A-X. grid is ByVal, so upper-casing it leaves the caller's
    ''' string alone, and "fn42ab" passes as "FN42AB" while "ZZ42" does not.
    ''' </summary>
    Public Function IsValidGridCheck(grid As String, length As Integer) As Boolean
        IsValidGridCheck = False
        If length <> Len(grid) Then Exit Function
        If length <> 4 And length <> 6 Then Exit Function
        grid = UCase(grid)
        If Mid(grid, 1, 1) < "A" Or Mid(grid, 1, 1) > "R" Then Exit Function
        If Mid(grid, 2, 1) < "A" Or Mid(grid, 2, 1) > "R" Then Exit Function
        If Not IsNumeric(Mid(grid, 3, 2)) Then Exit Function
        If Val(Mid(grid, 3, 2)) < 0 Or Val(Mid(grid, 3, 2)) > 99 Then Exit Function
        If length = 6 Then
            If Mid(grid, 5, 1) < "A" Or Mid(grid, 5, 1) > "X" Then Exit Function
            If Mid(grid, 6, 1) < "A" Or Mid(grid, 6, 1) > "X" Then Exit Function
        End If
        IsValidGridCheck = True

    End Function

    ''' <summary>
    ''' Only the first six characters are examined. Mid past the end gives "", which is not numeric,
    ''' so short strings are handled.
    ''' </summary>
    Public Function HasNumber(SCall As String) As Boolean
        Dim i As Integer

        HasNumber = False
        For i = 1 To 6
            If IsNumeric(Mid(SCall, i, 1)) Then
                HasNumber = True
            End If
        Next
    End Function

    ''' <summary>
    ''' Codes 47 to 57 are "/" and the digits, and 65 to 90 are A-Z, so callers must pass upper
    ''' case. A string containing "/" skips the short-length test. Without "/", a string under four
    ''' characters is rejected when its third character and either of the first two are digits:
    ''' "1A2" and "K12" fail, while "K1A" passes.
    ''' </summary>
    Public Function ValidChars(SCall As String) As Boolean

        Dim i As Integer,
        C As Integer

        ValidChars = True

        For i = 1 To Len(SCall)
            C = Asc(Mid(SCall, i, 1))
            If C < 47 Or C > 90 Then ValidChars = False
            If C > 57 And C < 65 Then ValidChars = False
        Next i

        If (InStr(SCall, "/") > 0) Then
        ElseIf Len(SCall) < 4 Then
            If IsNumeric(Mid(SCall, 1, 1)) And IsNumeric(Mid(SCall, 3, 1)) Then ValidChars = False
            If IsNumeric(Mid(SCall, 2, 1)) And IsNumeric(Mid(SCall, 3, 1)) Then ValidChars = False
        End If
    End Function

    ''' <summary>
    ''' Suffixes are stripped from the right first. Then, unless the call starts with "M/" or "MM/",
    ''' the halves are swapped and stripped again. The halves are always swapped once more before
    ''' CtNormalization orders them, so "K1ABC/VE3" ends as "VE3/K1ABC".
    ''' </summary>
    Public Function NormalizeCall(SCall As String) As String

        NormalizeCall = SCall

        ' no need to perform any standardization if less than 5 chars
        If Len(SCall) <= 4 Then Exit Function

        ' no need to perform any standardization if no "/" char
        If InStr(SCall, "/") = 0 Then Exit Function

        Dim exceptResult As String
        exceptResult = CallExceptions(SCall)

        If Left(SCall, 2) <> "M/" And Left(SCall, 3) <> "MM/" Then
            exceptResult = SwapCall(exceptResult)
            exceptResult = CallExceptions(exceptResult)
        End If

        exceptResult = SwapCall(exceptResult)
        NormalizeCall = CtNormalization(exceptResult)

    End Function

    ''' <summary>
    ''' Drops a trailing numeric part when "/" sits before the last two characters ("K1ABC/10" gives
    ''' "K1ABC"), then a lone trailing "/", then each listed suffix in the order shown. Because "/P"
    ''' is tested before "/QRP", "K1ABC/QRP/P" loses both and becomes "K1ABC".
    ''' </summary>
    Public Function CallExceptions(SCall As String) As String
        Dim Temp As String = ""
        Dim i As Integer

        If InStr(SCall, "/") > 0 And InStr(SCall, "/") < SCall.Length - 1 Then
            If IsNumeric(Mid(SCall, InStr(SCall, "/") + 1, SCall.Length)) Then
                SCall = Left(SCall, InStr(SCall, "/") - 1)
            End If
        End If
        If Right(SCall, 1) = "/" Then
            SCall = Left(SCall, Len(SCall) - 1)
        End If
        If Right(SCall, 2) = "/P" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "-#" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/B" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/A" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/E" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/J" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/M" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/N" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 2) = "/T" Then
            SCall = Left(SCall, Len(SCall) - 2)
        End If
        If Right(SCall, 3) = "/MM" Then
            SCall = Left(SCall, Len(SCall) - 3)
        End If
        If Right(SCall, 3) = "/AM" Then
            SCall = Left(SCall, Len(SCall) - 3)
        End If
        If Right(SCall, 4) = "/QRP" Then
            SCall = Left(SCall, Len(SCall) - 4)
        End If
        If Right(SCall, 4) = "/BCN" Then
            SCall = Left(SCall, Len(SCall) - 4)
        End If
        If Right(SCall, 4) = "/ROK" Then
            SCall = Left(SCall, Len(SCall) - 4)
        End If

        ' For a trailing "/digit", the loop walks downward and keeps the text before the lowest
        ' digit it finds, then inserts that text before the digit. "K1ABC/3" therefore becomes
        ' "K1ABC/K3", and a call with no such digit is left unchanged.
        Select Case Right(SCall, 2)
            Case "/0", "/1", "/2", "/3", "/4", "/5", "/6", "/7", "/8", "/9"
                For i = Len(SCall) - 2 To 2 Step -1
                    If IsNumeric(Mid(SCall, i, 1)) Then Temp = Mid(SCall, 1, i - 1)
                Next

                SCall = Left(SCall, Len(SCall) - 1) & Temp & Right(SCall, 1)
        End Select

        Return SCall
    End Function

    ''' <summary>
    ''' Splits at the first "/" and puts the right part first when it is non-empty, shorter than the
    ''' left, and either at most two characters long or holding a digit in its first six.
    ''' "K1ABC/VE3" gives "VE3/K1ABC", while "K1ABC/QRPX" stays as it is.
    ''' </summary>
    Private Function CtNormalization(SCall As String) As String
        Dim iPosition As Integer
        iPosition = InStr(SCall, "/")

        If iPosition > 0 Then
            Dim lPart As String
            Dim rPart As String
            lPart = Left(SCall, iPosition - 1)
            rPart = Right(SCall, Len(SCall) - iPosition)
            If Len(rPart) > 0 And Len(lPart) > Len(rPart) And (Len(rPart) <= 2 Or HasNumber(rPart)) Then
                Return rPart & "/" & lPart
            Else
                Return lPart & "/" & rPart
            End If
        End If

        Return SCall
    End Function

    ''' <summary>
    ''' Swaps the text around the first "/", so "K1ABC/P" gives "P/K1ABC". Text without "/" is
    ''' returned unchanged.
    ''' </summary>
    Private Function SwapCall(SCall As String) As String
        Dim iPosition As Long
        Dim Temp As String

        Temp = SCall
        iPosition = InStr(SCall, "/")

        If iPosition > 0 Then
            Temp = Right(SCall, Len(SCall) - iPosition) & "/" & Left(SCall, iPosition - 1)
        End If

        Return Temp
    End Function

    ''' <summary>
    ''' Seconds are the finest unit kept, and milliseconds are dropped. The value is UTC but is
    ''' marked DateTimeKind.Unspecified, so it carries no UTC flag into later conversions.
    ''' </summary>
    Function GMTNow() As Date
        Dim oSystemTime As SYSTEMTIME
        GetSystemTime(oSystemTime)

        Return New DateTime(oSystemTime.wYear,
                                oSystemTime.wMonth,
                                oSystemTime.wDay,
                                oSystemTime.wHour,
                                oSystemTime.wMinute,
                                oSystemTime.wSecond,
                                DateTimeKind.Unspecified)
    End Function

    Public Function IsArrlSection(Sect As String) As Boolean
        ' The match ignores case after trimming, so "wma " is accepted. The list mixes two-letter
        ' codes with longer section names.
        Select Case UCase(Trim(Sect))
            Case "AK", "AL", "AR", "AZ", "CT", "CO", "DE", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NC", "ND", "NE", "NH", "NM", "NV", "OH", "OK", "OR", "RI", "SC", "SD", "TN", "UT", "VA", "VT", "WI", "WY", "WV", "WV", "EMA", "WMA", "ENY", "NLI", "NNY", "WNY", "EPA", "WPA", "EWA", "WWA", "MDC", "NFL", "SFL", "WCF", "NNJ", "SNJ", "NTX", "STX", "WTX", "EB", "LAX", "ORG", "SB", "SCV", "SDG", "SF", "SJV", "SV", "PAC", "PR", "VI", "MAR", "NL", "QC", "ONE", "ONN", "ONS", "GTA", "MB", "SK", "AB", "BC", "NT", "PE"
                Return True
        End Select
        Return False

    End Function
    ''' <summary>
    ''' Only the continent prefix with its hyphen is tested, with no case folding and no check of
    ''' the number after it, so "EU-" alone passes and "eu-005" does not.
    ''' </summary>
    Public Function IsValidIOTA(sBuf As String) As Boolean

        ' IOTA Continent Code is 1st 3 chars; format = XX-####
        Select Case Left(sBuf, 3)
            Case "NA-", "SA-", "EU-", "AF-", "OC-", "AN-", "AS-"
                Return True
        End Select

        Return False
    End Function

    Public Function IsStateorProv(State As String) As Boolean
        ' Uses the same trimmed, case-insensitive match over US states and Canadian provinces,
        ' including several alternate spellings such as "PEI" and "NWT".
        Select Case UCase(Trim(State))
            Case "AK", "AL", "AR", "AZ", "CT", "CO", "DE", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NC", "ND", "NE", "NH", "NM", "NV", "OH", "OK", "OR", "RI", "SC", "SD", "TN", "UT", "VA", "VT", "WI", "WY", "WV", "MA", "NY", "PA", "WA", "FL", "NJ", "TX", "CA", "AB", "BC", "LB", "MB", "NB", "NF", "NS", "NT", "NWT", "NU", "ON", "PE", "PEI", "QC", "SK", "YT", "GTA", "ONE", "ONN", "ONS"
                Return True
        End Select
        Return False
    End Function

    Public Function isValidCQZone(Zone As String) As Boolean
        ' Accepts 1 to 40, with a leading zero allowed only for 1 to 9, so "00", "41" and "040"
        ' are rejected.
        Select Case UCase(Trim(Zone))
            Case "1", "01", "2", "02", "3", "03", "4", "04", "5", "05", "6", "06", "7", "07", "8", "08", "9", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40"
                Return True
        End Select
        Return False
    End Function

    Public Function IsUsState(State As String) As Boolean
        ' Matches the state part of IsStateorProv's list without the provinces, again trimmed and
        ' ignoring case.
        Select Case UCase(Trim(State))
            Case "AK", "AL", "AR", "AZ", "CT", "CO", "DE", "GA", "HI", "IA", "ID", "IL", "IN", "KS", "KY", "LA", "MD", "ME", "MI", "MN", "MO", "MS", "MT", "NC", "ND", "NE", "NH", "NM", "NV", "OH", "OK", "OR", "RI", "SC", "SD", "TN", "UT", "VA", "VT", "WI", "WY", "WV", "MA", "NY", "PA", "WA", "FL", "NJ", "TX", "CA"
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Each macro is replaced ignoring case, so "&lt;mycall&gt;" works too. Values come from module
    ''' fields and from the Form1 default instance's controls. HISSIG rounds the first wSN value to
    ''' a whole number followed by "dB", and the two serial numbers are padded to three digits, so
    ''' SentNR 7 becomes "007".
    ''' </summary>
    Public Function StringSubs(sMsg As String) As String

        sMsg = Replace(sMsg, "<MYCALL>", MyCall, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYNAME>", MyName, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYGRID>", MyGrid, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYCQZ>", MyCQZ, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYIOTA>", MyIOTA, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYSTATE>", MyState, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYCNTY>", MyCounty, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYQTH>", MyQTH, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYITU>", MyITU, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MYSTX>", MySTXString, , , vbTextCompare)
        sMsg = Replace(sMsg, "<RSTSNT>", Form1.txtRptOut.Text, , , vbTextCompare)

        sMsg = Replace(sMsg, "<RSTRCVD>", Form1.txtRptIn.Text, , , vbTextCompare)
        sMsg = Replace(sMsg, "<MODE>", ActiveMode, , , vbTextCompare)
        sMsg = Replace(sMsg, "<HISCALL>", Form1.txtCall.Text, , , vbTextCompare)
        sMsg = Replace(sMsg, "<HISNAME>", Form1.txtName.Text, , , vbTextCompare)
        sMsg = Replace(sMsg, "<HISSIG>", CInt(Form1.MMVARI.wSN(0)) & "dB", , , vbTextCompare)
        sMsg = Replace(sMsg, "<CR>", vbCrLf, , , vbTextCompare)
        sMsg = Replace(sMsg, "<SNTNR>", SentNR.ToString("000"), , , vbTextCompare)
        sMsg = Replace(sMsg, "<RCVNR>", RcvNR.ToString("000"), , , vbTextCompare)

        Return sMsg
    End Function

    ''' <summary>
    ''' Appends one field prefixed by its character length, so ("CALL","W1AW") adds
    ''' "&lt;CALL:4&gt;W1AW ".
    ''' </summary>
    Public Sub AppendField(ByRef FieldName As String, ByRef theData As String)
        LogRecord = LogRecord & "<" & FieldName & ":" & Len(theData) & ">" & theData & " "
    End Sub

    ''' <summary>
    ''' Same as AppendField plus the ":D" type marker, so an eight-character value under QSO_DATE
    ''' adds "&lt;QSO_DATE:8:D&gt;" followed by the value and a space.
    ''' </summary>
    Public Sub AppendDateField(ByRef FieldName As String, ByRef theData As String)
        LogRecord = LogRecord & "<" & FieldName & ":" & Len(theData) & ":D>" & theData & " "
    End Sub

    ''' <summary>
    ''' The listed submodes are logged under a parent MODE, with the given text as SUBMODE: "FT4"
    ''' adds "&lt;MODE:4&gt;MFSK &lt;SUBMODE:3&gt;FT4 ". Any other text, such as "RTTY", becomes
    ''' MODE itself, and the match is case-sensitive.
    ''' </summary>
    Public Sub AppendModeField(ByRef FieldName As String, ByRef theData As String)

        Select Case theData
            Case "Q65", "FST4", "FST4W", "FT4"
                LogRecord = LogRecord & "<MODE:4>MFSK <SUBMODE:" & Len(theData) & ">" & theData & " "
            Case "PSK31", "PSK63", "PSK125", "PSK250", "QPSK31", "QPSK63", "QPSK125", "QPSK250"
                LogRecord = LogRecord & "<MODE:3>PSK <SUBMODE:" & Len(theData) & ">" & theData & " "
            Case Else
                LogRecord = LogRecord & "<MODE:" & Len(theData) & ">" & theData & " "
        End Select
    End Sub

    ''' <summary>
    ''' Every comma and dot is removed before parsing, so the text is read as whole hertz and
    ''' divided to kilohertz: "14.074.000" and "14,074,000" both give 14074 and "20M". "14.074"
    ''' becomes 14.074, which lies outside every range, so it returns "". Text that cannot be parsed
    ''' jumps to L0 and also returns "".
    ''' </summary>
    Public Function GetBandForFrequency(Frequency As String) As String
        Dim F As Double
        Dim Ret As String = ""

        Frequency = Replace(Frequency, ",", "")
        Frequency = Replace(Frequency, ".", "")

        On Error GoTo L0

        F = CDbl(Frequency) / 1000

        If F >= 1800 And F <= 2000 Then Return "160M"
        If F >= 3500 And F <= 4000 Then Return "80M"
        If F >= 7000 And F <= 7300 Then Return "40M"
        If F >= 10100 And F <= 10150 Then Return "30M"
        If F >= 14000 And F <= 14350 Then Return "20M"
        If F >= 18068 And F <= 18168 Then Return "17M"
        If F >= 21000 And F <= 21450 Then Return "15M"
        If F >= 24890 And F <= 24990 Then Return "12M"
        If F >= 28000 And F <= 29700 Then Return "10M"
        If F >= 50000 And F <= 54000 Then Return "6M"
        If F >= 144000 And F <= 148000 Then Return "2M"
        Return Ret

L0:     Return Ret
    End Function

    ''' <summary>
    ''' With the default space delimiter the input is trimmed and so is the result, and with any
    ''' other delimiter nothing is trimmed. The method returns everything before the first
    ''' delimiter, or the whole text when there is none, so "CQ DE W1AW" gives "CQ".
    ''' </summary>
    Public Function FirstToken(aString As String, Optional delimiter As String = " ") As String
        Dim length, i As Long
        Dim ret As String
        ret = aString
        If delimiter = " " Then ret = Trim(aString)
        length = Len(ret)
        For i = 1 To length
            If Mid(ret, i, 1) = delimiter Then
                ret = Mid(ret, 1, i - 1)
                Exit For
            End If
        Next i
        If delimiter = " " Then
            FirstToken = Trim(ret)
        Else
            FirstToken = ret
        End If
    End Function

    Public Function LastToken(aString As String, Optional delimiter As String = " ") As String
        'return the substring starting after the last delimited
        'word is the line, or return the line if there are no delimiters
        Dim lineStr As String
        Dim alltokens As String

        lineStr = Trim(aString)
        ' AllButLastToken trims aString the same way, so the length it returns lines up with
        ' positions in lineStr.
        alltokens = AllButLastToken(aString, delimiter)
        If Len(alltokens) > 0 Then
            ' alltokens ends with the last delimiter, so Mid starts just after it. "CQ DE W1AW"
            ' gives alltokens "CQ DE " of length 6 and the result "W1AW".
            LastToken = Trim(Mid(lineStr, Len(alltokens) + 1))
        Else
            LastToken = lineStr
        End If
    End Function
    ''' <summary>
    ''' Scans from the end and keeps the text up to and including the last delimiter. Position 1 is
    ''' never tested, so "/ABC" with "/" gives "", as does text without the delimiter.
    ''' </summary>
    Public Function AllButLastToken(aString As String, Optional delimiter As String = " ") As String
        'return all but the portion of the string following the 
        'last delimiter

        Dim lineStr As String
        Dim lineLength, i As Integer
        Dim ret As String
        lineStr = Trim(aString)
        lineLength = Len(lineStr)
        ret = ""
        For i = lineLength To 2 Step -1
            If Mid(lineStr, i, 1) = delimiter Then
                ret = Mid(lineStr, 1, i)
                Exit For
            End If
        Next i
        Return ret
    End Function

    ''' <summary>
    ''' Returns the untrimmed text after the first delimiter of the trimmed input, so "CQ DE W1AW"
    ''' gives "DE W1AW". No delimiter gives "".
    ''' </summary>
    Public Function AllButFirstToken(aString As String, Optional delimiter As String = " ") As String
        'return all but the portion of the string through the 
        'first delimiter

        Dim lineStr As String
        Dim lineLength, i As Integer
        Dim ret As String
        lineStr = Trim(aString)
        lineLength = Len(lineStr)
        ret = ""
        For i = 1 To lineLength
            If Mid(lineStr, i, 1) = delimiter Then
                ret = Mid(lineStr, i + 1)
                Exit For
            End If
        Next i
        Return ret
    End Function

    ''' <summary>
    ''' In a custom date format ":" stands for the culture's time separator, so a culture using "."
    ''' would print dots between hours, minutes and seconds. The replacement turns them back into
    ''' colons.
    ''' </summary>
    Public Function uTS(aDate As Date) As String
        uTS = Format$(aDate, "yyyy-MM-dd HH:mm:ss")
        uTS = ReplaceAll(uTS, ".", ":")
    End Function

    ''' <summary>
    ''' Null or empty input is returned as it is, and otherwise every occurrence is replaced.
    ''' </summary>
    Public Function ReplaceAll(aStr As String, OldStr As String, NewStr As String) As String
        If String.IsNullOrEmpty(aStr) Then Return aStr
        Return aStr.Replace(OldStr, NewStr)
    End Function

    ''' <summary>
    ''' CheckFileOverWrite selects a SaveFileDialog and forces single selection, and otherwise an
    ''' OpenFileDialog honours AllowMultipleFiles. Cancel returns "", several files come back joined
    ''' with commas, an existing save target needs Yes in a prompt whose default button is No, and
    ''' any exception also returns "".
    ''' </summary>
    Public Function ChooseFilteredFile(str As String, Optional FileName As String = "", Optional IsSaveNotUsed As Boolean = False, Optional InitialDir As String = "", Optional TitleStr As String = "Choose a File", Optional CheckFile As Boolean = False, Optional CheckFileOverWrite As Boolean = False, Optional AllowMultipleFiles As Boolean = False) As String
        Dim Retfilename As String
        Dim numfilenames As Integer
        Dim fn() As String = Nothing
        Dim fd As FileDialog
        Dim MsgBoxRes As String = ""

        Try
            If CheckFileOverWrite Then AllowMultipleFiles = False
            If InitialDir = "" Then InitialDir = System.Windows.Forms.Application.StartupPath
            If CheckFileOverWrite Then
                fd = New SaveFileDialog
            Else
                fd = New OpenFileDialog
            End If
            Using fd
                With fd
                    .Title = TitleStr
                    .CheckFileExists = CheckFile
                    .InitialDirectory = InitialDir
                    .Filter = str
                    .FilterIndex = 1
                    .FileName = FileName
                    ' Multiselect exists only on OpenFileDialog, so the cast is limited to the
                    ' open case.
                    If Not CheckFileOverWrite Then DirectCast(fd, OpenFileDialog).Multiselect = AllowMultipleFiles
                End With
                If fd.ShowDialog() = DialogResult.OK Then
                    fn = fd.FileNames()
                End If
            End Using

            If IsNothing(fn) Then
                Return ""
            End If

            Retfilename = ""
            If AllowMultipleFiles Then
                For numfilenames = 0 To UBound(fn)
                    If Len(Trim(fn(numfilenames))) > 0 Then
                        If Len(Retfilename) = 0 Then
                            Retfilename = fn(numfilenames)
                        Else
                            Retfilename += "," + fn(numfilenames)
                        End If
                    End If
                Next
            Else
                If Len(fn(0)) = 0 Then
                    Return ""
                End If
                If CheckFileOverWrite And System.IO.File.Exists(fn(0)) Then
                    MsgBoxRes = MsgBox(fn(0) + " already exists." + vbCr + vbCr + "Overwrite File?", vbYesNo + vbDefaultButton2)
                    If MsgBoxRes <> vbYes Then
                        Return ""
                    End If
                End If
                Retfilename = fn(0)
            End If

            ' The dialog can leave the process's current directory wherever the user browsed, and
            ' ChDir restores it to the startup folder.
            ChDir(Application.StartupPath)
            ChooseFilteredFile = Retfilename
        Catch ex As System.Exception
            ChooseFilteredFile = ""
        End Try
    End Function
    ''' <summary>
    ''' Removes only the first occurrence of aChar. When aChar is absent, or aStr is aChar alone,
    ''' the result is "", which RemoveChars reads as nothing more to remove.
    ''' </summary>
    Public Function RemoveChar(aStr As String, aChar As String) As String
        Dim where As Integer
        Dim ret As String
        ret = ""
        where = InStr(aStr, aChar)
        If where > 0 Then
            ret = Mid(aStr, 1, where - 1)
            If where < Len(aStr) Then ret = ret + Mid(aStr, where + 1)
        End If
        Return ret
    End Function
    Public Function RemoveChars(aStr As String, aChar As String) As String
        Dim ret As String
        ' A one-character input equal to aChar is cleared at once. If aChar does not occur, aStr2
        ' is empty, the loop never runs and aStr is returned unchanged.
        If (Len(aStr) = 1) And (aStr = aChar) Then
            ret = ""
            Return ret
        End If
        ret = aStr
        Dim aStr2 As String
        aStr2 = RemoveChar(aStr, aChar)
        ' The loop repeats until RemoveChar reports that nothing was found. "A-B-C" gives "AB-C",
        ' then "ABC", then "" stops the loop and "ABC" is returned. "--" stops at "-", whose
        ' removal also gives "", so a last lone aChar is dropped after the loop.
        While Len(aStr2) > 0
            ret = aStr2
            aStr2 = RemoveChar(ret, aChar)
        End While
        If ret = aChar Then ret = ""
        RemoveChars = ret
    End Function

    ''' <summary>
    ''' Formats to two decimals and swaps a decimal comma for a dot, so 3.14159 gives "3.14" under
    ''' any culture. A String argument binds the overload below instead.
    ''' </summary>
    Public Function uNum(aNum As Object) As String
        uNum = Replace(Format(aNum, "0.00"), ",", ".")
    End Function

    ''' <summary>
    ''' Val always reads "." as the decimal point and stops at the first character it cannot use, so
    ''' "3.5" gives "3.50" while "3,5" gives "3.00".
    ''' </summary>
    Public Function uNum(aNum As String) As String
        Dim X As Double
        X = Val(aNum)
        uNum = Replace(Format(X, "0.00"), ",", ".")
    End Function
    ''' <summary>
    ''' After CallExceptions, a call with "/" is reduced to one side; the first two characters of
    ''' that side, plus any digits right after them, form the prefix. "K1ABC" gives "K1", "4U1UN"
    ''' gives "4U1", and "K1ABC/3", already turned into "K1ABC/K3", gives "K3".
    ''' </summary>
    Public Function WpxPrefixFromCall(szCall As String) As String
        Dim HomePrefix As String
        Dim szQsoPrefix As String
        Dim ip As Long
        Dim szTestPrefix As String
        Dim szTestAppendage As String

        szQsoPrefix = ""
        szTestAppendage = ""

        HomePrefix = ""

        szCall = UCase(szCall)

        If Len(szCall) < 2 Then Return ""

        ' --- find "/" if any
        szCall = CallExceptions(szCall)
        ip = InStr(szCall, "/")
        If (ip > 0) Then
            '     found "/"; use shorter portion as call;
            '     assume longer portion as prefix of home station
            HomePrefix = Left(szCall, ip - 1)
            szTestAppendage = Right(szCall, Len(szCall) - ip)

            ' found QRAL/Q5AAA
            If Len(HomePrefix) > Len(szTestAppendage) And Not IsNumeric(szTestAppendage) Then
                szTestPrefix = szTestAppendage
            Else
                ' found Q5AAA/P or Q5AAA/3 or VP2ZBM/Z66
                szTestPrefix = HomePrefix
            End If
        Else
            szTestPrefix = szCall
        End If

        ' if szTestPrefix is too short, the call is junk
        If Len(szTestPrefix) < 2 Then Return ""

        ' --- find end of txpfx by stripping trailing letters
        szQsoPrefix = Left(szTestPrefix, 2)
        szTestPrefix = Right(szTestPrefix, Len(szTestPrefix) - 2)

        While (Left(szTestPrefix, 1) Like "#")  ' deal with 4U1UN etc.
            szQsoPrefix = szQsoPrefix & Left(szTestPrefix, 1)
            szTestPrefix = Right(szTestPrefix, Len(szTestPrefix) - 1)
        End While


        ' szTestPrefix should now be equal to "/" or "/P" or ""
        If Left(szTestPrefix, 1) = "/" And Not Right(szQsoPrefix, 1) Like "#" Then
            szQsoPrefix = szQsoPrefix & "0"
        End If

        ' --- tack on any single-digit appendage
        ' (except for "/A" "/B" "/E" "/J" "/M" "/MM" "/N" "/P" "/T" "/AM" but we already
        '  took care of those)
        If Len(szTestAppendage) = 1 And IsNumeric(szTestAppendage) Then
            szQsoPrefix = Left(szQsoPrefix, Len(szQsoPrefix) - 1) _
            & szTestAppendage
        End If

        ' The result must end in a digit. A two-letter prefix with no digit gets "0" appended
        ' ("RAEM" gives "RA0"), and anything else without a final digit gives "".
        If Right(szQsoPrefix, 1) Like "#" Then
            WpxPrefixFromCall = UCase(szQsoPrefix)
        ElseIf Len(szQsoPrefix) = 2 Then
            WpxPrefixFromCall = szQsoPrefix & "0"
        Else
            WpxPrefixFromCall = ""   '   2nd letter required ...
        End If

    End Function
End Module

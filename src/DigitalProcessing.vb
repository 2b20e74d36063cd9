''' <summary>
''' Feeds the receive windows of one interface: prints incoming text, builds a word per window and
''' highlights recognised calls.
''' </summary>
Public Class DigitalProcessing

    Dim Hostform As Object 'the form to display the strings
    Public ParentNr As Short  'the number of the instance
    Dim Newline As Boolean = False
    Dim pausestring As String
    ''' <summary>
    ''' One word buffer per receive window; Index must be 0 to 24, and an Index outside that range
    ''' fails inside the Try blocks and is silently ignored.
    ''' </summary>
    Dim sChar(24) As String
    Dim striplfs As Boolean = False
    Dim lLastColor As Color
    Dim bcnt As Integer
    Dim FoundCall As String
    Dim RootHostform As Object

    Public Structure Element
        Public Charactor As String
        Public Newline As Boolean
        Public MinProbability As Single
        Public Weak As Boolean
        Public DeleteCount As Integer
        Public WordKind As String
    End Structure

    Public Structure GrittyExchange
        Public Word As String
        Public Kind As String
        Public Shift As String
        Public Pos As Short
    End Structure

    Private ParsedMessage As Element
    Private ParsedExchangeMessage As GrittyExchange
    Private Quote As String

    Private ErrorLogExistsFlag As Boolean = False

    Private Const MessageBufferSize As Integer = 64
    Private MessageBufferInPtr As Integer
    Private MessageBufferOutPtr As Integer
    Private DequeueinProgress As Boolean = False
    Private LastErrorDescription As String
    Private PrevCharWasNewline As Boolean = False
    Private NonNewlineCount As Integer
    Private theLine As String
    Private theMessage As String
    Private MyInterfaceNr As Integer
    Private MyInterfaceType As String
    ' --- Subclassing constants ---
    Const EM_SCROLL = &HB5
    Const WM_SETREDRAW = &H400

    Private Const EM_CHARFROMPOS As Long = &HD7
    Private Const EM_GETLINECOUNT = &HBA
    Private Const EM_GETFIRSTVISIBLELINE = &HCE
    'For coloring text
    Private ColorColl As Collection

    Private Const LF_FACESIZE As Integer = 32
    Private Const EM_SETCHARFORMAT As Long = &H444&
    Private Const CFM_BACKCOLOR = &H4000000
    Private Const CFM_AUTOBACKCOLOR = CFM_BACKCOLOR

    Dim AlreadyColored As Boolean = False

    Private Const SCF_SELECTION = &H1 'Format sets the selected text/ Right now it sets the whole text 

    'GLOBAL
    Public Const TCPSection As String = "TCP"
    Public Const TCPPortKey As String = "TCPPort"

    ''' <summary>
    ''' Hostform is late-bound and must expose rtfRX(Index) as a RichTextBox; call this before any
    ''' receive routine.
    ''' </summary>
    Public Sub InitHostForm(ByVal theHostForm As Object, ByVal iInterface As Integer, Optional ByVal Parent As Integer = 0, Optional ByVal MyIntType As String = "")
        ' iinterface is my interface number in the array of objects
        'parent is my parentinterface
        Hostform = theHostForm          'store the reference
        ParentNr = Parent
        MyInterfaceNr = iInterface
        MyInterfaceType = MyIntType
    End Sub

    Private Sub callbuffer(ByVal sMsg As String, ByVal Index As Integer)
        Try
            'check for backspace or delete
            'if it is then erase the last character from the buffer
            If sMsg = Chr(8) Then
                ' A backspace counts only when it arrives as a message on its own; it removes the
                ' last buffered character and then appends nothing.
                If Len(sChar(Index)) > 0 Then
                    'trim the last character from screen received data buffer
                    sChar(Index) = Left(sChar(Index), Len(sChar(Index)) - 1)
                End If
                sMsg = Replace(sMsg, Chr(8), "")
            End If
            'save the decoded data
            sChar(Index) = sChar(Index) & sMsg
            ' All CR and LF are stripped so the buffer holds only the current word.
            sChar(Index) = Replace(sChar(Index), Chr(13), "")
            sChar(Index) = Replace(sChar(Index), Chr(13) & Chr(10), "")
            sChar(Index) = Replace(sChar(Index), vbCrLf, "")
            sChar(Index) = Replace(sChar(Index), Chr(10), "")
            If Index = 0 Then
                '===============  AS STRING=============================
            End If
            'clear the string if length is >12 which is the longest legel call size * 2??
            If Len(sChar(Index)) > 12 Then
                ' Past 12 characters the text is not treated as a word; the buffer is reset to a
                ' single space, which Trim removes in RxComData.
                sChar(Index) = " "
                bcnt = 0
                FoundCall = ""
            End If
            Exit Sub
        Catch ex As Exception

        End Try
    End Sub

    Public Sub HighlightWords(ByVal rtb As RichTextBox, ByVal sFindString As String, ByVal lColor As Color, ByVal slength As Integer, Optional ByVal removeHighlight As Boolean = False, Optional ByVal isScrollBackBuffer As Boolean = False)
        Dim cs As String
        Dim Start As Integer
        Dim FindString_Len As Integer
        'current string, current selection start, and length of text selection
        cs = rtb.Text
        Dim cstart As Long
        Dim clength As Long
        cstart = rtb.SelectionStart
        clength = rtb.SelectionLength
        'save start, current search position in the text, length of text to find
        'start value is set to zero if the function did not find the text
        FindString_Len = Len(sFindString)
        ' RichTextBoxFinds.None ignores case and also matches inside longer words.
        Start = rtb.Find(sFindString, cs.Length - Mini(cs.Length, slength), RichTextBoxFinds.None)
        If Start > -1 Then
            DoWhileSuspendLayout(rtb, Sub()
                'if something is found, change color
                'f the return value is -1 then weve searched the entire string so exit
                While Start > -1
                    'keep all these lines within the loop of the while statement above in order
                    'to color all occurances of the search item
                    rtb.SelectionStart = Start
                    rtb.SelectionLength = FindString_Len       'length of found text
                    ' Removing a highlight resets the foreground to lColor and the background to
                    ' the RXWindowBackColor setting, read as an ARGB integer.
                    If removeHighlight Then
                        rtb.SelectionColor = lColor
                        rtb.SelectionBackColor = System.Drawing.Color.FromArgb(Val(GetSettings("RXWindowBackColor", Color.Silver.ToArgb())))
                    Else
                        ' With any other CallTextHighLight value nothing is coloured.
                        Select Case CallTextHighLight
                            Case "ForeGround"
                                rtb.SelectionColor = lColor  '  changes text font
                            Case "BackGround"
                                rtb.SelectionBackColor = lColor  ' changers colors behind the text
                        End Select
                    End If
                    ' Stops once a match reaches the end of the text captured in cs, as no further
                    ' match can begin there.
                    If Start + FindString_Len >= cs.Length Then Exit While
                    Start = rtb.Find(sFindString, Start + FindString_Len, RichTextBoxFinds.None)
                    'searching from lastPosition + FindStringlength, NEXT match in RTB.Text
                End While
                'restore position for current typing (sFindString)
                'so the end user can carry on working as if nothing happened
                'something like that
                rtb.SelectionStart = cstart
                ' The operator's selection, saved before the search, is restored afterwards.
                rtb.SelectionLength = clength
            End Sub)
        End If
    End Sub


    'rx data comes in character by character to here
    'it is individually checked for control codes and stuff like that
    'then spew it into the receive window
    Public Sub pausertn(ByVal sMsg As String)
        pausestring = pausestring & sMsg
    End Sub

    Public Sub pausevar(pause1 As Boolean)
        paused = pause1
    End Sub


    Public Sub PrintToRxWindow(ByVal sMsg As String, ByVal Index As Integer)

        Dim w As Long
        Try
            'remove any random control codes that may jam things
            sMsg = Replace(sMsg, Chr(129), "")
            sMsg = Replace(sMsg, Chr(&H4), "")
            sMsg = Replace(sMsg, Chr(&H7), "")

            'backspace => backspace
            If sMsg = Chr(8) Then
                'trim the last character from receive window
                'If the chars received is the backspace, then trim the last character from the screen buffer
                ' Backspace removes the last character only while the window holds more than 2
                ' characters; ReadOnly is lifted just for the deletion so the operator still
                ' cannot type there.
                If Len(Hostform.rtfRX(Index).Text) > 2 Then
                    Hostform.rtfRX(Index).selectionstart = Len(Hostform.rtfRX(Index).text) - 1
                    Hostform.rtfRX(Index).SelectionLength = 1
                    Hostform.rtfRX(Index).ReadOnly = False
                    Hostform.rtfRX(Index).SelectedText = ""
                    Hostform.rtfRX(Index).ReadOnly = True
                End If
            End If

            ' linefeed gets lost as only 1 works
            'set cursor position to end of what was printed
            If sMsg = Chr(8) Then
                ' A backspace never reaches the window as text.
                sMsg = ""
                Exit Sub
            End If
            ' Line breaks that arrive one character at a time collapse into one. The first CR or
            ' LF passes and sets striplfs. Later ones are blanked until some other character
            ' clears the flag. Example: "A", CR, LF, CR, "B" prints "A", CR, "B".
            If sMsg = Chr(13) Or sMsg = Chr(10) Then
                If striplfs = False Then
                    striplfs = True
                Else
                    If striplfs = True Then
                        sMsg = Replace(sMsg, Chr(13), "")
                        sMsg = Replace(sMsg, Chr(10), "")
                    End If
                End If
            Else
                striplfs = False
            End If

            If sMsg = vbNullString Then Exit Sub
            If Hostform.rtfrx(Index) Is Nothing Then Exit Sub  'rtfrx disappearing after restarting new Winmor connection

            w = 5000
            ' Past 5000 characters the oldest 500 are cut before appending, e.g. 5001 becomes
            ' 4501, so the window stays bounded.
            If Len(Hostform.rtfRX(Index).text) > w Then
                Dim rtb As RichTextBox = Hostform.rtfRX(Index)
                DoWhileSuspendLayout(rtb, Sub()
                    rtb.SelectionStart = 0
                    rtb.SelectionLength = 500
                    rtb.ReadOnly = False
                    rtb.SelectedText = ""
                    rtb.ReadOnly = True
                End Sub)
            End If


            Hostform.Cursor = System.Windows.Forms.Cursors.Arrow
            Hostform.rtfRX(Index).scrollbars = RichTextBoxScrollBars.Both
            Hostform.rtfRX(Index).wordwrap = True
            Hostform.rtfRX(Index).Selectionbackcolor = RXBackColor
            Hostform.rtfRX(Index).SelectionLength = 1
            Hostform.rtfRX(Index).HideSelection = False
            ' The caret goes to the end so new text follows everything already shown.
            Hostform.rtfRX(Index).SelectionStart = Hostform.rtfRX(Index).Text.Length
            Hostform.rtfRX(Index).AppendText(sMsg)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Attempts to find and return the "word" under the mouse pointer
    ''' </summary>
    ''' <param name="Rtf"> The RichTextBox containing the word to copy. </param>
    ''' <param name="X"> The X coordinate of the mouse, relative to the RichTextBox. </param>
    ''' <param name="Y"> The Y coordinate of the mouse, relative to the RichTextBox. </param>
    Public Function GetWordUnderMouse(ByRef Rtf As RichTextBox, ByVal X As Integer, ByVal Y As Integer) As String
        Dim pos As Point
        Dim tTextLength As Integer
        Dim tRtfText As String
        Dim tStartPos As Integer
        Dim tWordStart As Long
        Dim tWordEnd As Long
        Dim tChar As String
        Dim bInWord As Boolean = False

        pos.X = X
        pos.Y = Y

        GetWordUnderMouse = vbNullString

        With Rtf
            If .Text Is Nothing Then
                GetWordUnderMouse = ""
            Else

                tTextLength = Len(.Text)      'length of text in box
                tRtfText = .Text         'actual text
                ' I know there is a strart point!
                tStartPos = Rtf.GetCharIndexFromPosition(pos)
                ' A pointer over the very first character (index 0) skips the search and returns
                ' an empty string.
                If tStartPos > 0 Then
                    ' GetCharIndexFromPosition is zero-based and Mid is one-based, so this reads
                    ' the character just left of the one under the pointer; a line break there
                    ' gives an empty result.
                    If Asc(Mid(.Text, tStartPos, 1)) = 10 Or Asc(Mid(.Text, tStartPos, 1)) = 13 Then
                        GetWordUnderMouse = ""
                        Exit Function
                    End If
                End If
                If tStartPos > 0 Then

                    'start searhing backwards from start+1
                    '  until space or newline has been reached
                    For tWordStart = tStartPos + 1 To 1 Step -1
                        ' The scan starts at tStartPos + 1, the pointer's character in one-based
                        ' terms, and stops at a space, CR, LF, parenthesis, comma or period; "/"
                        ' does not stop it, so a word like AB1CD/P comes back whole.
                        tChar = Mid(Rtf.Text, tWordStart, 1)
                        Select Case True
                            Case bInWord
                                If tChar = " " Or
                            tChar = vbCr Or
                            tChar = vbLf Or
                            tChar = "(" Or
                            tChar = ")" Or
                            tChar = "," Or
                            tChar = "." Or
                            tChar = "/" Then Exit For
                            Case Else
                                If tChar = " " Or
                            tChar = vbCr Or
                            tChar = vbLf Or
                            tChar = "(" Or
                            tChar = ")" Or
                            tChar = "," Or
                            tChar = "." Then Exit For
                        End Select
                    Next

                    ' When no delimiter is found the loop leaves tWordStart at 0; either way the
                    ' +1 below lands on the first character of the word.
                    If tWordStart <= 1 Then
                        tWordStart = 0
                    End If

                    tWordStart = tWordStart + 1

                    'start at mouse cursor and search aheasd
                    'until space or newline has been reached.
                    '. is a terminator as well
                    For tWordEnd = tStartPos + 1 To tTextLength
                        tChar = Mid$(tRtfText, tWordEnd, 1)

                        Select Case True
                            Case bInWord
                                If tChar = " " Or
                            tChar = vbCr Or
                            tChar = vbLf Or
                            tChar = "(" Or
                            tChar = ")" Or
                            tChar = "," Or
                            tChar = "/" Or
                            tChar = "." Then Exit For
                            Case Else
                                If tChar = " " Or
                            tChar = vbCr Or
                            tChar = vbLf Or
                            tChar = "(" Or
                            tChar = ")" Or
                            tChar = "," Or
                            tChar = "." Then Exit For
                        End Select
                    Next
                    ' The loop stops on the delimiter, or at tTextLength + 1 when there is none,
                    ' so one is taken back to reach the last word character.
                    tWordEnd = tWordEnd - 1
                    'get the word
                    If tWordStart <= tWordEnd Then
                        GetWordUnderMouse = Trim(Mid$(tRtfText, tWordStart, (tWordEnd - tWordStart) + 1))
                    End If
                End If
            End If
        End With

        If Len(GetWordUnderMouse) > 0 Then
            GetWordUnderMouse = ScrubSelectedData(GetWordUnderMouse)
        End If

    End Function

    Public Sub RxComData(ByVal sMsg As String, ByVal Index As Integer)
        'This sub recieves chars from the phone line until a space or carriage return are detected
        'then it pulls these words off the buffer and prints all the callsigns it finds
        'in genetal speed this routine up as it is called for each char and that will suck up 
        'cpu cycles crap out on phones
        Dim ctext As String
        Try
            ' While paused, incoming text is kept in pausestring and nothing is printed; it is
            ' replayed ahead of the first message that arrives after the pause ends.
            If paused Then
                pausertn(sMsg)
                Exit Sub
            End If

            If Len(pausestring) > 0 Then
                sMsg = pausestring & sMsg
                pausestring = ""
            End If
            'process the rxed data
            If Len(sMsg) > 1 Then   'is it a string
                ' A server command line loses its LFs and gets a CR in front, so it starts on a
                ' fresh line with a single break.
                If InStr(sMsg, "cmd:") > 0 Then
                    sMsg = Replace(sMsg, Chr(10), "", , -1, vbBinaryCompare)
                    sMsg = Chr(13) & sMsg
                End If
                'see if it is a raw message from the server and if it is then strip the linefeed chars after all
                For x As Integer = 1 To Len(sMsg)
                    ' Each character is printed on its own so backspace and line-break handling
                    ' applies to every one, while the word buffer gets the whole string at once.
                    Call PrintToRxWindow(Mid(sMsg, x, 1), Index)
                Next
                Call callbuffer(sMsg, Index)
            Else
                PrintToRxWindow(sMsg, Index)
                Call callbuffer(sMsg, Index)
            End If
            'look for a call in the rxed word
            If sMsg <> " " AndAlso sMsg <> Chr(10) AndAlso sMsg <> Chr(13) AndAlso sMsg <> vbNewLine Then      'handles winmor/RMS
                If sMsg <> Chr(13) & Chr(10) Then   'handles PACTOR
                    Exit Sub
                End If
            End If
            ' Reached only when the message is exactly a space, CR, LF or CR+LF, which ends a
            ' word; any other message has already returned with the word still building in sChar.
            ' The word is taken and the buffer cleared before validation, so a rejected word never
            ' leaks into the next one.
            ctext = UCase(Trim(sChar(Index)))
            sChar(Index) = ""
            FoundCall = ""
            bcnt = 0
            If ValidChars(ctext) = False Then
                ctext = ""
                Exit Sub
            End If
            'check if a call has already been colored. If it has then dont color it a second time
            'this avoids lockups as we accidently bounce pout of this routine...
            If Not AlreadyColored AndAlso IsValidCall(ctext) = True Then

                ctext = Trimcall(ctext)
                'This routine has froze a couple of times.  the browse routines might be polling when
                'it is checking for a new call
                'highlight my call
                Select Case True
                    ' The own call is tested first, so it keeps MYCallColor even when it is also
                    ' logged; new calls get CallColor and logged ones gray.
                    Case ctext = MyCall  'callsign matches mine
                        HighlightWords(Hostform.rtfRX(Index), ctext, MYCallColor, 20, , False)
                    Case Not IsDuplicate(ctext)  'a new callsign
                        HighlightWords(Hostform.rtfRX(Index), ctext, CallColor, 20, , False)
                    Case Else
                        HighlightWords(Hostform.rtfRX(Index), ctext, Color.Gray, 20, , False)
                End Select
                ctext = ""
            End If
            AlreadyColored = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Strips CR and LF, trims and upper-cases, e.g. " ab1cd" &amp; vbCrLf gives "AB1CD".
    ''' </summary>
    Public Function ScrubSelectedData(ByVal sBuf As String) As String

        sBuf = Replace(sBuf, vbCr, "")
        sBuf = Replace(sBuf, vbLf, "")
        Return UCase(Trim(sBuf))

    End Function

    Private Function Trimcall(ByVal SCall As String) As String

        'with only 1 or 2 call prefix letters truncate the call at 4 letters or numbers
        Dim p As Integer
        'Picks up the full winlink address
        If InStr(SCall, "/") > 0 Then
            ' An address containing "/" is returned whole.
            Trimcall = SCall
            Exit Function
        End If
        'just picks up a call that is too short
        If Len(SCall) < 7 Then
            ' Calls shorter than 7 characters are returned unchanged.
            Return SCall
        End If
        For p = 1 To Len(SCall)   ' search for 4 character
            If IsNumeric(Mid(SCall, p, 1)) Then
                Trimcall = Left(SCall, p + 3)
            End If
        Next
        If Trimcall = "" Then Trimcall = SCall
    End Function

    Public Sub CloseHostForm()
        'clear the reference to the hosting form
        Hostform = Nothing
    End Sub

End Class

''' <summary>
''' The public calls of Module1, DigitalProcessing and DateTimePickerForm, on the examples their
''' comments give.
''' </summary>
Public Class PublicCallsTests
    <Fact>
    Public Sub IsValidCallAcceptsCallsAndRejectsWhatItsRulesName()
        ' Lower case is accepted, and so are a portable suffix and a slash prefix.
        For Each Good As String In {"W1AW", "W1AW/P", "VE3/W1AW", "4U1UN", "k1abc"}
            Assert.True(IsValidCall(Good), Good)
        Next
        ' The rejected forms are all digits, signal reports, a report wrapped in letters, numbers
        ' ending in a letter, grid squares, calls too short or too long, no digit at all, a stray
        ' symbol, and prefix-only forms.
        For Each Bad As String In {"12345", "5NN", "599", "K599X", "1234Z", "FN31", "FN31PR", "W1", "K1ABCDEFGHIJKLMN", "ABCD", "W1A$", "VE3", "1A2"}
            Assert.False(IsValidCall(Bad), Bad)
        Next
    End Sub

    <Fact>
    Public Sub CallFormsAreNormalized()
        ' A two-digit suffix is dropped, a single digit becomes an area prefix (W1AW/3 becomes
        ' W1AW/W3), and QRP is dropped.
        Assert.Equal("W1AW", CallExceptions("W1AW/12"))
        Assert.Equal("W1AW/W3", CallExceptions("W1AW/3"))
        Assert.Equal("W1AW", CallExceptions("W1AW/QRP"))
        ' A P suffix is dropped, and a prefix written after the call is moved in front of it.
        Assert.Equal("DL/W1AW", NormalizeCall("DL/W1AW/P"))
        Assert.Equal("VE3/W1AW", NormalizeCall("W1AW/VE3"))
        Assert.Equal("W1AW", NormalizeCall("W1AW"))
        ' The WPX prefix runs up to the call's digit. A single-digit suffix supplies the digit
        ' (W1AW/3 gives W3), a slash prefix is taken whole, and a call with no digit gives empty.
        Assert.Equal("W1", WpxPrefixFromCall("W1AW"))
        Assert.Equal("W3", WpxPrefixFromCall("W1AW/3"))
        Assert.Equal("KH6", WpxPrefixFromCall("KH6/W1AW"))
        Assert.Equal("4U1", WpxPrefixFromCall("4U1UN"))
        Assert.Equal("", WpxPrefixFromCall("W"))
    End Sub

    <Fact>
    Public Sub ExchangeChecksTellRightFromWrong()
        ' The second argument is the expected length. Field letters must be A to R and subsquare
        ' letters A to X, case is ignored, and a length mismatch fails.
        Assert.True(IsValidGridCheck("FN31", 4))
        Assert.True(IsValidGridCheck("fn31pr", 6))
        Assert.False(IsValidGridCheck("FS31", 4))
        Assert.False(IsValidGridCheck("FN31PZ", 6))
        Assert.False(IsValidGridCheck("FN3A", 4))
        Assert.False(IsValidGridCheck("FN31", 6))
        Assert.True(IsArrlSection("ema"))
        Assert.False(IsArrlSection("XX"))
        ' Surrounding blanks and lower case are tolerated. ON counts as a province but not as a US
        ' state.
        Assert.True(IsStateorProv(" on "))
        Assert.False(IsStateorProv("ZZ"))
        Assert.True(IsUsState("CT"))
        Assert.False(IsUsState("ON"))
        ' Zones 1 to 40 pass, and so does a leading zero, while 0 and 41 fail.
        For Zone = 1 To 40
            Assert.True(isValidCQZone(CStr(Zone)), CStr(Zone))
        Next
        Assert.True(isValidCQZone("05"))
        Assert.False(isValidCQZone("0"))
        Assert.False(isValidCQZone("41"))
        Assert.True(IsValidIOTA("NA-001"))
        Assert.False(IsValidIOTA("XX-001"))
        Assert.True(HasNumber("AB1"))
        Assert.False(HasNumber("ABCDEFG1"))
        Assert.True(ValidChars("VE3/W1AW"))
        Assert.False(ValidChars("W1-AW"))
    End Sub

    <Fact>
    Public Sub AdifPiecesAndBands()
        ' LogRecord is a shared global that the Append calls add to, so it is cleared first.
        LogRecord = ""
        AppendField("CALL", "W1AW")
        ' Date fields carry the :D type marker. FT4 is written as MFSK with SUBMODE FT4 and PSK31
        ' as PSK with SUBMODE PSK31, while RTTY stays a single MODE field.
        AppendDateField("QSO_DATE", "20240115")
        AppendModeField("MODE", "FT4")
        AppendModeField("MODE", "PSK31")
        AppendModeField("MODE", "RTTY")
        Assert.Equal("<CALL:4>W1AW <QSO_DATE:8:D>20240115 <MODE:4>MFSK <SUBMODE:3>FT4 <MODE:3>PSK <SUBMODE:5>PSK31 <MODE:4>RTTY ", LogRecord)
        ' Frequencies are given in hertz. Dots or commas used as group separators are ignored, so
        ' 14.074.000 and 14,350,000 both give 20M, while 14.074 falls in no band.
        Assert.Equal("20M", GetBandForFrequency("14000000"))
        Assert.Equal("20M", GetBandForFrequency("14.074.000"))
        Assert.Equal("20M", GetBandForFrequency("14,350,000"))
        Assert.Equal("160M", GetBandForFrequency("1800000"))
        Assert.Equal("", GetBandForFrequency("14.074"))
        Assert.Equal("", GetBandForFrequency("abc"))
    End Sub

    <Fact>
    Public Sub TextHelpersOnTheirExamples()
        ' Extract returns the text between the two markers, or everything after the first when no
        ' end marker is given. A missing marker gives empty.
        Assert.Equal("W1AW", Extract("CQ DE W1AW K", "DE ", " K"))
        Assert.Equal("W1AW/P", Extract("CALL=W1AW/P", "="))
        Assert.Equal("", Extract("ABC", "X"))
        ' FirstToken skips leading blanks and reads up to the separator, which defaults to a
        ' space.
        Assert.Equal("AB", FirstToken("  AB CD"))
        Assert.Equal("ABCD", FirstToken("ABCD"))
        Assert.Equal("A", FirstToken("A,B", ","))
        Assert.Equal("W1AW", LastToken("CQ DE W1AW"))
        Assert.Equal("W1AW", LastToken("W1AW"))
        ' AllButLastToken keeps the trailing space, and AllButFirstToken drops the leading one.
        Assert.Equal("CQ DE ", AllButLastToken("CQ DE W1AW"))
        Assert.Equal("DE W1AW", AllButFirstToken("CQ DE W1AW"))
        Assert.Equal("", AllButFirstToken("W1AW"))
        ' RemoveChar drops only the first occurrence and gives empty when the character is absent.
        ' RemoveChars drops every occurrence and returns the text unchanged when there is none.
        Assert.Equal("AB-C", RemoveChar("A-B-C", "-"))
        Assert.Equal("", RemoveChar("ABC", "-"))
        Assert.Equal("ABC", RemoveChars("A-B-C", "-"))
        Assert.Equal("ABC", RemoveChars("ABC", "-"))
        Assert.Equal("", RemoveChars("-", "-"))
        Assert.Equal("a:b", ReplaceAll("a.b", ".", ":"))
        ' uNum formats with two decimals. The string 3,5 gives 3.00, because the comma ends the
        ' number.
        Assert.Equal("3.14", uNum(3.14159))
        Assert.Equal("3.00", uNum("3,5"))
        ' uTS gives year-month-day with a 24-hour clock.
        Assert.Equal("2024-01-15 14:05:09", uTS(New Date(2024, 1, 15, 14, 5, 9)))
        ' Mini returns the smaller value, but never below 0: 5 and -2 give 0, and -1 and 4 give 0.
        Assert.Equal(0, Mini(5, -2))
        Assert.Equal(3, Mini(3, 7))
        Assert.Equal(0, Mini(-1, 4))
        ' ScrubSelectedData trims the blanks and the line break and upper-cases the rest.
        Assert.Equal("AB1CD", New DigitalProcessing().ScrubSelectedData(" ab1cd" & vbCrLf))
    End Sub

    <Fact>
    Public Sub DebugLogWritesItsHeaderOnce()
        Dim Saved = DebugLogFilename
        ' A GUID name gives a fresh file, so the header can only come from these two writes.
        DebugLogFilename = Path.Combine(Path.GetTempPath(), "de-debug-" & Guid.NewGuid().ToString() & ".txt")
        Try
            DebugLog("First", "one")
            DebugLog("Second", "two")
            Dim Lines = File.ReadAllLines(DebugLogFilename)
            ' Only one line carries the version header across two writes, and each entry ends with
            ' " - name = value".
            Assert.Single(Lines, Function(Line) Line.Contains(" version "))
            Assert.EndsWith(" - First = one", Lines(Lines.Length - 2))
            Assert.EndsWith(" - Second = two", Lines(Lines.Length - 1))
        Finally
            File.Delete(DebugLogFilename)
            DebugLogFilename = Saved
        End Try
    End Sub

    <Fact>
    Public Sub GetWordUnderMouseTakesTheWordUnderThePoint()
        UI.Run(Sub()
                   Using Window As New Form With {.Width = 400, .Height = 200}
                       Dim Rtf As New RichTextBox With {.Dock = DockStyle.Fill, .Text = "CQ DE AB1CD/P K" & vbLf & "W1AW TEST"}
                       Window.Controls.Add(Rtf)
                       Window.Show()
                       Dim Processing As New DigitalProcessing
                       ' Turns a character index into a point just inside its glyph and asks for
                       ' the word there.
                       Dim WordAt = Function(Index As Integer)
                                        Dim Where = Rtf.GetPositionFromCharIndex(Index)
                                        Return Processing.GetWordUnderMouse(Rtf, Where.X + 1, Where.Y + 2)
                                    End Function
                       ' A word runs through letters, digits and the slash. A point on a word's
                       ' first character yields no word, whether at a line start or the text
                       ' start, and If maps Nothing to empty.
                       Assert.Equal("AB1CD/P", WordAt(Rtf.Text.IndexOf("1CD")))
                       Assert.Equal("W1AW", WordAt(Rtf.Text.IndexOf("1AW")))
                       Assert.Equal("", If(WordAt(Rtf.Text.IndexOf("W1AW")), ""))
                       Assert.Equal("", If(WordAt(0), ""))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DateTimePickerGivesTheChosenTimestamp()
        UI.Run(Sub()
                   Using Picker As New DateTimePickerForm
                       ' SetInitialTS seeds the picker. OK without changes returns the same
                       ' moment, and TimeOffStr gives it as hhmmss.
                       Picker.SetInitialTS(New Date(2024, 1, 15, 14, 5, 9))
                       Picker.Show()
                       Picker.OKButton.PerformClick()
                       Assert.Equal(New Date(2024, 1, 15, 14, 5, 9), Picker.SelectedTS())
                       Assert.Equal("140509", Picker.TimeOffStr())
                   End Using
               End Sub)
    End Sub
End Class

''' <summary>
''' The main window as the program joins it: the modem stand-in feeds Form1's DigitalProcessing,
''' which writes into rtfRX(0).
''' </summary>
Public Class MainWindowTests
    ''' <summary>
    ''' Selects the first occurrence of Word and returns the fore or back colour of that selection
    ''' as ARGB. Each checked word therefore appears once in the received text.
    ''' </summary>
    Private Shared Function ColourAt(ByVal Rx As RichTextBox, ByVal Word As String, ByVal Background As Boolean) As Integer
        Rx.Select(Rx.Text.IndexOf(Word), Word.Length)
        Return If(Background, Rx.SelectionBackColor, Rx.SelectionColor).ToArgb()
    End Function

    <Fact>
    Public Sub ReceivedCallsAreColouredByKind()
        ' The one logged call is the worked-before case the colouring checks use.
        DatabaseTests.OpenWithEmptyLog()
        DatabaseTests.Log("K2LOG", "20M", "RTTY")
        Dim Main = UI.Main()
        UI.Run(Sub()
                   MyCall = "W1AW"
                   ' With DupeType 1 a call counts as worked on any band or mode, so the logged
                   ' call is flagged however the radio is set.
                   DupeType = 1
                   CallTextHighLight = "ForeGround"
                   Dim Rx = Main.rtfRX(0)
                   Rx.Clear()
                   ' The text is fed one character at a time through RxChar. It holds the own
                   ' call, a new call, a worked call and a non-call, which get MYCallColor,
                   ' CallColor, gray and the box's plain fore colour.
                   Main.MMVARI.Receive("599 DE W1AW K1ABC K2LOG ")
                   Assert.Equal("599 DE W1AW K1ABC K2LOG ", Rx.Text)
                   Assert.Equal(MYCallColor.ToArgb(), ColourAt(Rx, "W1AW", False))
                   Assert.Equal(CallColor.ToArgb(), ColourAt(Rx, "K1ABC", False))
                   Assert.Equal(Color.Gray.ToArgb(), ColourAt(Rx, "K2LOG", False))
                   Assert.Equal(Rx.ForeColor.ToArgb(), ColourAt(Rx, "599", False))
                   ' In background mode the text keeps its colour and the call gets a background.
                   CallTextHighLight = "BackGround"
                   Rx.Clear()
                   Main.MMVARI.Receive("DE K2LOG ")
                   Assert.Equal(Rx.ForeColor.ToArgb(), ColourAt(Rx, "K2LOG", False))
                   Assert.Equal(Color.Gray.ToArgb(), ColourAt(Rx, "K2LOG", True))
               End Sub)
    End Sub

    <Fact>
    Public Sub LineBreaksCollapseBackspaceDeletesAndPauseHoldsText()
        Dim Main = UI.Main()
        UI.Run(Sub()
                   Dim Rx = Main.rtfRX(0)
                   Rx.Clear()
                   ' CR LF CR LF collapses to a single line break, and Chr(8) removes the E before
                   ' it. The Replace lets the check hold whether the box keeps breaks as CR or LF.
                   Main.MMVARI.Receive("AB" & vbCr & vbLf & vbCr & vbLf & "CDE" & Chr(8))
                   Assert.Equal("AB" & vbLf & "CD", Rx.Text.Replace(vbCr, vbLf))
                   Rx.Clear()
                   Main.MMVARI.Receive("ON ")
                   ' While paused, received characters are held back. After resuming, one more
                   ' character brings the held text out ahead of it.
                   Main.RxProcessing.pausevar(True)
                   Main.MMVARI.Receive("HELD ")
                   Assert.Equal("ON ", Rx.Text)
                   Main.RxProcessing.pausevar(False)
                   Main.MMVARI.Receive("X")
                   Assert.Equal("ON HELD X", Rx.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickOnACallPicksItAndShowsItsCountry()
        DatabaseTests.LoadCountryFile()
        Dim Main = UI.Main()
        UI.Run(Sub()
                   Dim Rx = Main.rtfRX(0)
                   Rx.Clear()
                   Main.txtCall.Text = ""
                   ' DoEvents lets the received text lay out before character positions are read.
                   Main.MMVARI.Receive("CQ CQ DE KH6XYZ KH6XYZ K" & vbCr & vbLf)
                   Application.DoEvents()
                   For Each Word As String In {"CQ", "KH6XYZ"}
                       ' Two characters into the word, plus a small pixel offset, puts the point
                       ' inside a glyph rather than on its edge.
                       Dim Where As Point = Rx.GetPositionFromCharIndex(Rx.Text.IndexOf(Word) + 2)
                       ' OnMouseClick is protected, so it is called through reflection to raise
                       ' the click as a real mouse click would. After clicking CQ and then the
                       ' call, the call box must hold the call.
                       GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                           Invoke(Rx, {New MouseEventArgs(MouseButtons.Left, 1, Where.X + 1, Where.Y + 2, 0)})
                   Next
                   Assert.Equal("KH6XYZ", Main.txtCall.Text)
                   Assert.Equal("KH6: OC/HAWAII, Zn 31, DXCC: 110", Main.rtbDxInfo.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub StringSubsFillsTheTagsFromTheWindowAndTheGlobals()
        Dim Main = UI.Main()
        UI.Run(Sub()
                   MyCall = "W1AW"
                   MyName = "Hiram"
                   SentNR = 7
                   RcvNr = 1234
                   ActiveMode = "RTTY"
                   Main.txtCall.Text = "K1ABC"
                   Main.txtName.Text = "Bob"
                   Main.txtRptOut.Text = "599"
                   Main.txtRptIn.Text = "579"
                   ' wSN(0) is the channel 0 reading, and 12.4 shows as 12dB.
                   Main.MMVARI.wSN(0) = 12.4
                   ' Tags are matched regardless of case. SntNr pads to three digits (7 gives 007)
                   ' while RCVNR does not, and CR becomes vbCrLf.
                   Assert.Equal("K1ABC Bob de W1AW Hiram ur 599 579 nr 007 1234 RTTY 12dB" & vbCrLf,
                                StringSubs("<hiscall> <HisName> de <MYCALL> <myname> ur <RSTSNT> <RSTRCVD> nr <SntNr> <RCVNR> <MODE> <HISSIG><CR>"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingKeepsTheWindowPlaceAndTheNextStartRestoresIt()
        UI.WithSettingsFile(
            Sub()
                Dim Main = UI.Main()
                UI.Run(Sub()
                           ' Bounds unlike any default make the restore visible.
                           Main.SetBounds(120, 80, 650, 460)
                           Main.Close()
                           ' Closing the main window also closes the shared database connection.
                           Assert.Equal(ConnectionState.Closed, connection.State)
                       End Sub)
                ' The four window values are stored as text when the main window closes.
                Assert.Equal({"120", "80", "650", "460"}, {GetSettings("WNDLeft", ""), GetSettings("WNDTop", ""), GetSettings("WNDWidth", ""), GetSettings("WNDHeight", "")})
                ' A second UI.Main gives a new main window, which is placed from those stored
                ' values.
                Main = UI.Main()
                UI.Run(Sub() Assert.Equal(New Rectangle(120, 80, 650, 460), Main.Bounds))
            End Sub)
    End Sub
End Class

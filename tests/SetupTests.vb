Imports System.Data.SQLite

''' <summary>
''' The Setup window as Form1's menu opens it: its settings, the log on the Database tab, and ADIF
''' and country-file import and export.
''' </summary>
Public Class SetupTests
    ''' <summary>
    ''' Lines end in LF alone, and each record ends on a line of its own.
    ''' </summary>
    Private Const TwoQsos As String =
        "Made by a test <ADIF_VER:5>3.1.4 <EOH>" & vbLf &
        "<CALL:5>K1ABC <QSO_DATE:8>20240115 <TIME_ON:4>1230 <BAND:3>20m <FREQ:9>14.080000 <MODE:4>MFSK <SUBMODE:3>FT4 <NAME:3>Bob <RST_SENT:3>-10 <RST_RCVD:3>-12 <GRIDSQUARE:4>FN42" & vbLf & "<EOR>" & vbLf &
        "<CALL:4>W1AW <QSO_DATE:8>20240116 <TIME_ON:4>1230 <QSO_DATE_OFF:8>20240116 <TIME_OFF:4>1235 <BAND:3>40m <FREQ:5>7.080 <MODE:4>RTTY <NAME:5>Hiram <STATE:2>CT" & vbLf & "<EOR>" & vbLf

    ''' <summary>
    ''' Opens Setup the way the menu does. Clearing the default instance first makes the click build
    ''' a new window, so each test gets fresh controls rather than a window an earlier test closed.
    ''' </summary>
    Private Shared Function OpenSetup() As Setup
        Dim Main = UI.Main()
        Dim Window As Setup = Nothing
        UI.Run(Sub()
                   DigitalExpress.My.MyProject.Forms.Setup = Nothing
                   Main.mnuSetup.PerformClick()
                   Window = DigitalExpress.My.MyProject.Forms.Setup
                   Window.TabControl1.SelectedTab = Window.DatabaseTab
               End Sub)
        Return Window
    End Function

    ''' <summary>
    ''' Reads the log straight from SQLite in TS order, so row 0 is the earliest QSO. The shared
    ''' connection is reopened if it is closed.
    ''' </summary>
    Private Shared Function LogRows() As DataTable
        Dim Table As New DataTable
        If connection.State = ConnectionState.Closed Then connection.Open()
        Using Adapter As New SQLiteDataAdapter("Select * from QSOLog order by TS", connection)
            Adapter.Fill(Table)
        End Using
        Return Table
    End Function

    ''' <summary>
    ''' Empties the log, opens Setup and imports both QSOs, then returns the open window with the
    ''' log filled.
    ''' </summary>
    Private Shared Function ImportTwoQsos() As Setup
        DatabaseTests.OpenWithEmptyLog()
        Dim Window = OpenSetup()
        UI.Run(Sub() Window.ProcessADIFString(TwoQsos))
        Return Window
    End Function

    <Fact>
    Public Sub SetupShowsTheSettingsAndKeepsTheChanges()
        UI.WithSettingsFile(
            Sub()
                UI.Main()
                ' The globals are set before the window opens, because Setup_Load copies them into
                ' the controls only at load.
                MyCall = "W1AW" : MyName = "Hiram" : MyITU = "8" : SentNR = 5 : DupeType = 3
                CallTextHighLight = "BackGround" : CallColor = Color.Green
                Dim Window = OpenSetup()
                UI.Run(Sub()
                           Assert.Equal("W1AW", Window.txtMyCall.Text)
                           Assert.Equal("Hiram", Window.txtMyName.Text)
                           Assert.Equal("8", Window.txtMyITUZ.Text)
                           Assert.Equal("5", Window.txtStartingNr.Text)
                           Assert.True(Window.chkColorBackground.Checked)
                           Assert.False(Window.chkColorForeground.Checked)
                           Assert.Equal(Color.Green.ToArgb(), Window.btnRXWindowCallColor.BackColor.ToArgb())
                           ' DupeType 3 checks only the box at index 3.
                           Assert.Equal({False, False, False, True, False}, {Window.ChkDupe0.Checked, Window.ChkDupe1.Checked, Window.ChkDupe2.Checked, Window.ChkDupe3.Checked, Window.ChkDupe4.Checked})
                           Window.txtMyCall.Text = "K1ABC"
                           Window.txtStartingNr.Text = "12"
                           ' Checking a box on the loaded window runs the one-choice handler,
                           ' which unchecks the box checked before.
                           Window.ChkDupe1.Checked = True
                           Window.chkColorForeground.Checked = True
                           Assert.Equal({False, True, False, False, False}, {Window.ChkDupe0.Checked, Window.ChkDupe1.Checked, Window.ChkDupe2.Checked, Window.ChkDupe3.Checked, Window.ChkDupe4.Checked})
                           Assert.False(Window.chkColorBackground.Checked)
                           ' The checked box stays checked until another is chosen.
                           Window.ChkDupe1.Checked = False
                           Assert.True(Window.ChkDupe1.Checked)
                           ' Set directly instead of through the colour dialog, because
                           ' FormClosing saves whatever BackColor the button has.
                           Window.btnRXWindowMycallColor.BackColor = Color.Orange
                           Window.Close()
                       End Sub)
                ' After closing, the globals hold the edited values and the store holds the same
                ' text, with the colour as its ARGB integer in decimal.
                Assert.Equal("K1ABC", MyCall)
                Assert.Equal(12, SentNR)
                Assert.Equal(1, DupeType)
                Assert.Equal("ForeGround", CallTextHighLight)
                Assert.Equal(Color.Orange.ToArgb(), MYCallColor.ToArgb())
                Assert.Equal("K1ABC", GetSettings("MyCall", ""))
                Assert.Equal("1", GetSettings("DupeType", ""))
                Assert.Equal("ForeGround", GetSettings("CallTextHighLight", ""))
                Assert.Equal(CStr(Color.Orange.ToArgb()), GetSettings("RXWindowMycallColor", ""))
            End Sub)
    End Sub

    <Fact>
    Public Sub AdifImportFillsTheLogTheGridAndTheDupeCheck()
        Dim Window = ImportTwoQsos()
        Dim Rows = LogRows()
        ' Both records are stored despite the LF-only line ends and the EOR on a line of its own.
        Assert.Equal(2, Rows.Rows.Count)
        ' Row 0 has the earlier TS. Its stored Mode is the SUBMODE FT4, not the MODE MFSK.
        Dim First = Rows.Rows(0)
        ' Only the second record has the off date and time; the first is timed by its own.
        Assert.Equal({"K1ABC", "FT4", "20m", "14.080000", "Bob", "-10", "-12", "FN42", "20240115", "1230", "2024-01-15 12:30:00"},
                     {First("Callsign"), First("Mode"), First("Band"), First("Freq"), First("Name"), First("RSTSent"), First("RSTRcvd"), First("GridSquare"), First("QsoDate"), First("TimeOn"), First("TS")})
        Dim Second = Rows.Rows(1)
        Assert.Equal({"W1AW", "RTTY", "Hiram", "CT", "1235", "2024-01-16 12:35:00"},
                     {Second("Callsign"), Second("Mode"), Second("Name"), Second("State"), Second("TimeOff"), Second("TS")})
        UI.Run(Sub()
                   ' The grid's new-row placeholder has no call value, so it is filtered out.
                   Assert.Equal({"K1ABC", "W1AW"}, From Row As DataGridViewRow In Window.DataGridView1.Rows Where Not IsNothing(Row.Cells("Callsign").Value) Select CStr(Row.Cells("Callsign").Value))
                   Assert.Equal("QSO Total: 2", Window.lblQsoTotal.Text)
                   DupeType = 1
                   ' The program's dupe check sees the imported QSOs at once.
                   Assert.True(IsDuplicate("K1ABC"))
                   Assert.False(IsDuplicate("K9XYZ"))
                   Window.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub AdifImportTellsOfAnUnsavedQsoAndAnErrorLeavesTheDatabaseUsable()
        DatabaseTests.LoadCountryFile()
        DatabaseTests.OpenWithEmptyLog()
        ' The database refuses one record, as it would when full or locked.
        command.CommandText = "Create Trigger RefuseQso Before Insert On QSOLog When NEW.Callsign = 'K9BAD' Begin Select Raise(Abort, 'refused'); End"
        command.ExecuteNonQuery()
        Try
            Dim Window = OpenSetup()
            Dim Said = UI.Run(Sub()
                                  ' The trigger refuses the first record, the second is good, and
                                  ' the third holds a tag the import stops at.
                                  Window.ProcessADIFString("<CALL:5>K9BAD <NAME:3>Bad <QSO_DATE:8>20240115 <TIME_ON:4>1230 <EOR>" &
                                                           "<CALL:4>W1AW <QSO_DATE:8>20240116 <TIME_ON:4>1300 <EOR>" &
                                                           "<CALL:5>K1ABC <BROKEN>1 <EOR>")
                                  ' The import ended at the broken tag; the country file still loads after it.
                                  LoadCtyData(True)
                                  Window.Close()
                              End Sub)
            ' The refused call is reported by name. The later country load still reports complete,
            ' which shows the failed insert left the shared command usable.
            Assert.Contains(Said, Function(Text) Text.Contains("K9BAD was not saved"))
            Assert.Contains(Said, Function(Text) Text.Contains("complete"))
            ' The refused record's fields and time do not carry into the next one.
            Dim Saved = LogRows().Rows.Cast(Of DataRow).Single()
            Assert.Equal({"W1AW", DBNull.Value, "2024-01-16 13:00:00"}, {Saved("Callsign"), Saved("Name"), Saved("TS")})
        Finally
            ' Runs when an assertion fails too, so the trigger cannot refuse inserts in later
            ' tests.
            If connection.State = ConnectionState.Closed Then connection.Open()
            command.CommandText = "Drop Trigger RefuseQso"
            command.ExecuteNonQuery()
        End Try
    End Sub

    <Fact>
    Public Sub ExportedLogImportsBackToTheSameRows()
        Dim Window = ImportTwoQsos()
        Dim Before = LogRows()
        Dim All = Path.GetTempFileName()
        Dim Later = Path.GetTempFileName()
        Try
            UI.Run(Sub()
                       ' Date.MinValue exports every QSO, while a date of 16 January leaves out
                       ' the QSO of the 15th, so the second file holds only the later QSO.
                       Window.ExportADIF(All, Date.MinValue)
                       Window.ExportADIF(Later, New Date(2024, 1, 16))
                   End Sub)
            Dim AllText = File.ReadAllText(All)
            Assert.Contains("<EOH>", AllText)
            ' The export writes QSO_DATE with the :D marker and turns the FT4 row back into MFSK
            ' with a SUBMODE.
            Assert.Contains("<CALL:5>K1ABC <QSO_DATE:8:D>20240115 <TIME_ON:4>1230 ", AllText)
            Assert.Contains("<MODE:4>MFSK <SUBMODE:3>FT4 ", AllText)
            Assert.Contains("<MODE:4>RTTY <NAME:5>Hiram ", AllText)
            ' Exactly one EOR is written per QSO.
            Assert.Equal(2, Text.RegularExpressions.Regex.Matches(AllText, "<EOR>").Count)
            Dim LaterText = File.ReadAllText(Later)
            Assert.Contains("<CALL:4>W1AW ", LaterText)
            Assert.DoesNotContain("K1ABC", LaterText)
            Dim Said = UI.Run(Sub()
                                  ' UI.Run answers message boxes with Yes here. Said holds a
                                  ' single message, so the delete-all and the re-import together
                                  ' showed only one.
                                  Window.mnuDeleteAllQsos.PerformClick()
                                  Assert.Equal("QSO Total: 0", Window.lblQsoTotal.Text)
                                  ' Re-importing the exported text must rebuild the same rows.
                                  Window.ProcessADIFString(AllText)
                                  Window.Close()
                              End Sub, "Yes")
            Assert.Single(Said)
            Dim After = LogRows()
            Assert.Equal(Before.Rows.Count, After.Rows.Count)
            For Row = 0 To Before.Rows.Count - 1
                For Each Column As DataColumn In Before.Columns
                    ' ID is the one column allowed to differ after the round trip.
                    If Column.ColumnName <> "ID" Then Assert.Equal(Before.Rows(Row)(Column.ColumnName), After.Rows(Row)(Column.ColumnName))
                Next
            Next
        Finally
            File.Delete(All)
            File.Delete(Later)
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseTabMovesUpdatesAndDeletesRecords()
        Dim Window = ImportTwoQsos()
        UI.Run(Sub()
                   ' The navigation buttons move in TS order: the last record is the later QSO,
                   ' and one up from it is the earlier one.
                   Window.BtnLast.PerformClick()
                   Assert.Equal("W1AW", Window.txtCallsign.Text)
                   Window.BtnUp1.PerformClick()
                   Assert.Equal("K1ABC", Window.txtCallsign.Text)
                   Window.BtnDown1.PerformClick()
                   Assert.Equal("W1AW", Window.txtCallsign.Text)
                   Window.BtnFirst.PerformClick()
                   Window.txtName.Text = "Robert"
                   ' Update writes the edit to the database. Cancel then brings back the saved
                   ' record and drops the unsaved Bobby.
                   Window.btnRecordUpdate.PerformClick()
                   Window.txtName.Text = "Bobby"
                   Window.btnRecordCancel.PerformClick()
                   Assert.Equal("Robert", Window.txtName.Text)
               End Sub)
        ' The update reached SQLite, not only the bound row.
        Assert.Equal("Robert", LogRows().Rows(0)("Name"))
        UI.Run(Sub()
                   Window.BtnLast.PerformClick()
                   ' With the question answered No, the delete leaves both rows.
                   Window.btnRecordDelete.PerformClick()
               End Sub, "No")
        Assert.Equal(2, LogRows().Rows.Count)
        UI.Run(Sub()
                   ' With the question answered Yes, the last record is deleted and the total
                   ' label follows.
                   Window.btnRecordDelete.PerformClick()
                   Assert.Equal("QSO Total: 1", Window.lblQsoTotal.Text)
                   Window.Close()
               End Sub, "Yes")
        Assert.Equal("K1ABC", LogRows().Rows.Cast(Of DataRow).Single()("Callsign"))
    End Sub

    <Fact>
    Public Sub DownloadMenuFetchesAndLoadsTheCountryFile()
        UI.WithSettingsFile(
            Sub()
                ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint.
                Dim Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
                Listener.Start()
                Dim Port = CType(Listener.LocalEndpoint, Net.IPEndPoint).Port
                Dim Server = Threading.Tasks.Task.Run(
                    Sub()
                        ' Serves a single request. It reads up to 4096 bytes without parsing them,
                        ' replies with the country file as an HTTP/1.0 body with its
                        ' Content-Length, then closes the connection.
                        Using Client = Listener.AcceptTcpClient(), Stream = Client.GetStream()
                            Dim Request(4095) As Byte
                            Stream.Read(Request, 0, Request.Length)
                            Dim Body = Text.Encoding.ASCII.GetBytes(DatabaseTests.CountryFile)
                            Dim Head = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & Body.Length & vbCrLf & vbCrLf)
                            Stream.Write(Head, 0, Head.Length)
                            Stream.Write(Body, 0, Body.Length)
                        End Using
                    End Sub)
                Try
                    ' Deleting the file first means the content check can only pass on downloaded
                    ' data.
                    File.Delete(Path.Combine(Application.StartupPath, "wl_cty.dat"))
                    ' The download address comes from the settings, so pointing it at the local
                    ' server keeps the test off the network.
                    SaveSettings("CtyFileAddress", "http://127.0.0.1:" & Port & "/wl_cty.dat")
                    Dim Window = OpenSetup()
                    Dim Said = UI.Run(Sub() Window.mnuDownloadWLFile.PerformClick())
                    Assert.Contains(Said, Function(Message) Message.Contains("complete"))
                    Assert.Equal(DatabaseTests.CountryFile, File.ReadAllText(Path.Combine(Application.StartupPath, "wl_cty.dat")))
                    ' The server task finishes before the listener stops, so the second click
                    ' finds nothing listening on the port.
                    Server.Wait()
                    Listener.Stop()
                    ' Nothing listens there any more: the download fails and says so.
                    Said = UI.Run(Sub()
                                      Window.mnuDownloadWLFile.PerformClick()
                                      Window.Close()
                                  End Sub)
                    Assert.Contains(Said, Function(Message) Message.Contains("failed"))
                Finally
                    ' Stopping an already stopped TcpListener does not throw, so this also covers
                    ' a failure before the first stop.
                    Listener.Stop()
                End Try
            End Sub)
    End Sub
End Class

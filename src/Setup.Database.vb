' Imports ADIF log files into the QSOLog table of a SQLite database, exports that table back to
' ADIF, and lets the Database tab browse, edit and delete its records. ProcessADIFString walks the
' file tag by tag, AddADIFtoLog files each value into the QsoData array and builds TimeStamp, and
' LogADIFQso inserts one row at each <EOR> and then clears that state, so for every record the
' three run in that order. The grid and the record text boxes share one BindingSource, which
' UpdateLogDataBiding refills after each import, edit or delete. Every query goes through the
' shared connection, which is opened first whenever it is closed.
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports System.IO
Imports System.IO.Ports
Imports System.Globalization

Partial Public Class Setup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the whole ADIF text. Each record is inserted as soon as its &lt;EOR&gt; is reached, so
    ''' an error part way leaves the earlier QSOs in the table. An exception outside the per-tag
    ''' call, such as a tag with no width or a width that is not a number, goes to the outer
    ''' handler, which logs it and ends the import.
    ''' </summary>
    Public Sub ProcessADIFString(ByVal fullAdifString As String)

        Dim endrecord As Integer = 0

        Dim OneRecord As String = ""

        Dim PrevAdifData As String = ""

        Dim QsoCount As Integer = 0
        ' CurrentQso starts at 1 to match the starting Value of the progress bar.
        Dim CurrentQso As Integer = 1

        Try

            ' Line breaks are removed before any offsets are taken, so each tag's width is counted
            ' against the text without them.
            fullAdifString = Replace(fullAdifString, vbCrLf, "")

            ' Search for "<" to start of data instead of looping through.

            Dim Position As Integer = 0


            ' Skips the header by moving Position to the first '<' after <EOH>, whose five
            ' characters are added to its index. With no header, or with <EOH> at index 0, parsing
            ' starts at 0, and the inner loop steps over a leading <EOH>.
            If fullAdifString.IndexOf("<EOH>", 0, StringComparison.InvariantCultureIgnoreCase) > 0 Then
                Position = fullAdifString.IndexOf("<"c, fullAdifString.IndexOf("<EOH>", StringComparison.InvariantCultureIgnoreCase) + 5)
            End If


            endrecord = Position


            Dim InRec As Integer
            Dim GetOutRec As Integer
            Dim InDataPos As Integer
            Dim DataLenends As Integer

            ' Counts only the spans that run from a <CALL tag to <EOR>, across line breaks. The count
            ' is used just to size the progress bar.
            Dim ro As MatchCollection = Regex.Matches(fullAdifString, "(?=<CALL).+?(<EOR>)", (RegexOptions.IgnoreCase Or RegexOptions.Singleline))
            QsoCount = ro.Count
            ' Maximum leaves two steps of room above the matched count, and Value starts at 1.
            ProgressBar1.Minimum = 0
            ProgressBar1.Maximum = QsoCount + 2
            ProgressBar1.Value = 1


            Do

                ' Each pass of the outer loop handles one record. Position marks its first '<',
                ' and endrecord, after the +5 for the length of "<EOR>", marks the index just past
                ' its end. The loop stops when no '<' or no further <EOR> remains, so trailing
                ' text with no <EOR> is never parsed.
                Position = fullAdifString.IndexOf("<", Position, StringComparison.InvariantCultureIgnoreCase)

                If Position = -1 Then Exit Do

                endrecord = fullAdifString.IndexOf("<EOR>", Position, StringComparison.InvariantCultureIgnoreCase)

                If endrecord = -1 Then Exit Do

                endrecord = endrecord + 5

                ' These flags cover this record alone. If it has TIME_OFF, TIME_ON is left out of
                ' its timestamp; if it has QSO_DATE_OFF, QSO_DATE is.
                OneRecord = fullAdifString.Substring(Position, endrecord - Position)
                TimeOffFound = InStr(1, OneRecord, "TIME_OFF", CompareMethod.Text) > 0
                QSODateOffFound = InStr(1, OneRecord, "QSO_DATE_OFF", CompareMethod.Text) > 0

                InRec = Position

                ' Walks the tags of one record. Take "<CALL:4>ABCD<EOR>" at index 0: '<' is at 0
                ' and '>' at 7, which gives "CALL:4". The data then runs from 8 for 4 characters,
                ' "ABCD", and InRec moves to 12, where the next '<' begins <EOR>.
                Do

                    GetOutRec = fullAdifString.IndexOf("<"c, InRec)

                    InRec = fullAdifString.IndexOf(">"c, GetOutRec)

                    Dim ADIFAttrib As String = fullAdifString.Substring(GetOutRec + 1, InRec - GetOutRec - 1)

                    If ADIFAttrib.Equals("eoh", StringComparison.InvariantCultureIgnoreCase) Then
                        ' InRec sits on the '>' of <EOH>, so Continue Do goes straight on to the
                        ' next tag.
                        Continue Do
                    ElseIf ADIFAttrib.Equals("eor", StringComparison.InvariantCultureIgnoreCase) Then
                        ' The end of a record advances the bar, and DoEvents lets the form repaint
                        ' during a long import.
                        CurrentQso = CurrentQso + 1
                        ProgressBar1.Value = CurrentQso
                        ProgressBar1.PerformStep()

                        Application.DoEvents()

                        Exit Do
                    End If
                    ' Part 0 is the tag name and part 1 the width. A type part, as in
                    ' "QSO_DATE:8:D", is ignored. A tag with no colon makes ADIfParts(1) throw,
                    ' and the outer handler catches it.
                    Dim ADIfParts As String() = ADIFAttrib.Split(":"c)
                    Dim AdifTagName As String = ADIfParts(0).ToUpperInvariant()
                    Dim AdifTagWidth As String = ADIfParts(1)

                    InDataPos = InRec + 1
                    ' The width counts characters, so the data is taken straight after '>' without
                    ' searching for the next tag. A '<' inside the data is therefore read as data.
                    DataLenends = InDataPos + Integer.Parse(AdifTagWidth, System.Globalization.NumberFormatInfo.InvariantInfo)

                    Dim AdifTagData As String = fullAdifString.Substring(InDataPos, DataLenends - InDataPos)

                    ' The message here shows only when AddADIFtoLog throws. That function catches
                    ' its own errors, logs them and returns Nothing, and the tag loop then goes
                    ' on.
                    Try
                        PrevAdifData = AddADIFtoLog(AdifTagName, AdifTagData)
                    Catch ex As Exception
                        MsgBox("Error in ADIF file. ADIF element " & AdifTagName & " , Value: " & AdifTagData & ". Nothing has been written to the database. Please correct the error And import again.", MsgBoxStyle.Critical, "Import Error!")
                        Exit Sub
                    End Try

                    If PrevAdifData = "***ERROR***" Then
                        MsgBox("Import failed for unknow reason. Please try the Import again.", MsgBoxStyle.OkOnly, "Import Failed")
                        Exit Sub
                    End If

                    InRec = DataLenends

                Loop

                ' The next record is searched for from just after this <EOR>. LogADIFQso then
                ' inserts the fields gathered for this record and clears them.
                Position = endrecord

                LogADIFQso()

            Loop


            ' Refills the grid once after all records, with no record kept current.
            UpdateLogDataBiding(Nothing)

        Catch er As Exception
            DebugLog("ProcessADIFString - Error", er.Message & " - " & er.StackTrace)
            Exit Sub
        End Try

    End Sub

    Private g As Integer
    Private h As DateTime

    ''' <summary>
    ''' Stores one tag's value in column 1 of its own QsoData row. AddLogCmdParameters reads those
    ''' same row numbers back, so the two must change together. Tags not listed are dropped. Returns
    ''' the tag it was given, or Nothing when an exception is logged.
    ''' </summary>
    Public Function AddADIFtoLog(ByVal ADIFTag As String, ByVal ADIFData As String) As String

        Dim tempTimeOff As TimeSpan
        Dim tempTimeOn As TimeSpan
        Dim ADIFDataIn As String
        Dim PreviousTag As String


        Try
            ADIFDataIn = Replace(ADIFData, vbCrLf, "")

            ' STATION_CALLSIGN and OPERATOR both write row 13, so whichever comes later in the
            ' record wins.
            Select Case UCase(ADIFTag)
                Case "CALL"
                    QsoData(0, 1) = ADIFDataIn

                Case "NAME"
                    QsoData(1, 1) = ADIFDataIn

                Case "CQZ"
                    QsoData(2, 1) = ADIFDataIn

                Case "ITUZ"
                    QsoData(3, 1) = ADIFDataIn

                Case "RST_SENT"
                    QsoData(4, 1) = ADIFDataIn

                Case "RST_RCVD"
                    QsoData(5, 1) = ADIFDataIn

                Case "MODE"
                    QsoData(6, 1) = ADIFDataIn

                Case "SUBMODE"
                    QsoData(7, 1) = ADIFDataIn

                Case "FREQ"
                    QsoData(8, 1) = ADIFDataIn

                Case "BAND"
                    QsoData(9, 1) = ADIFDataIn

                Case "GRIDSQUARE"
                    QsoData(10, 1) = ADIFDataIn

                Case "COMMENT"
                    QsoData(11, 1) = ADIFDataIn

                Case "MY_GRIDSQUARE"
                    QsoData(12, 1) = ADIFDataIn

                Case "STATION_CALLSIGN"
                    QsoData(13, 1) = ADIFDataIn

                Case "OPERATOR"
                    QsoData(13, 1) = ADIFDataIn

                Case "TIME_ON"
                    QsoData(14, 1) = ADIFDataIn
                    If TimeOffFound = True Then Exit Function

                    ' Only a 4-digit HHMM or 6-digit HHMMSS value sets a time, and any other
                    ' length adds zero. For example, "1234" gives 12:34:00, which is added to the
                    ' ticks of TimeStamp.
                    If Len(ADIFDataIn) = 4 Then tempTimeOn = New TimeSpan(Integer.Parse(ADIFDataIn.Substring(0, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(2, 2), System.Globalization.NumberFormatInfo.InvariantInfo), 0)
                    If Len(ADIFDataIn) = 6 Then tempTimeOn = New TimeSpan(Integer.Parse(ADIFDataIn.Substring(0, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(2, 2)), Integer.Parse(ADIFDataIn.Substring(4, 2)))

                    ' TimeStamp starts each record at zero ticks, so before a date tag it holds
                    ' just the time of day. The date cases add those ticks onto the date, which
                    ' gives the same result whichever tag comes first.
                    TimeStamp = TimeStamp.Add(tempTimeOn)

                    g = 0
                    h = TimeStamp

                Case "QSO_DATE_OFF"
                    QsoData(15, 1) = ADIFDataIn
                    ' Expects YYYYMMDD. Builds that date at midnight and adds whatever time
                    ' TimeStamp already holds, such as the ticks from a TIME_OFF read earlier.
                    TimeStamp = New DateTime(Integer.Parse(ADIFDataIn.Substring(0, 4), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(4, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(6, 2), System.Globalization.NumberFormatInfo.InvariantInfo)).AddTicks(TimeStamp.Ticks)
                Case "QSO_DATE"
                    QsoData(29, 1) = ADIFDataIn

                    ' The date goes into TimeStamp from QSO_DATE_OFF where the record has one.
                    If QSODateOffFound = True Then Exit Function

                    TimeStamp = New DateTime(Integer.Parse(ADIFDataIn.Substring(0, 4), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(4, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(6, 2), System.Globalization.NumberFormatInfo.InvariantInfo)).AddTicks(TimeStamp.Ticks)


                Case "TIME_OFF"
                    QsoData(16, 1) = ADIFDataIn

                    If Len(ADIFDataIn) = 4 Then tempTimeOff = New TimeSpan(Integer.Parse(ADIFDataIn.Substring(0, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(2, 2), System.Globalization.NumberFormatInfo.InvariantInfo), 0)
                    If Len(ADIFDataIn) = 6 Then tempTimeOff = New TimeSpan(Integer.Parse(ADIFDataIn.Substring(0, 2), System.Globalization.NumberFormatInfo.InvariantInfo), Integer.Parse(ADIFDataIn.Substring(2, 2)), Integer.Parse(ADIFDataIn.Substring(4, 2)))
                    ' TIME_OFF always adds to TimeStamp, because TIME_ON yields to it.
                    TimeStamp = TimeStamp.Add(tempTimeOff)

                    g = 0
                    h = TimeStamp
                Case "STATE"
                    QsoData(17, 1) = ADIFDataIn
                Case "IOTA"
                    QsoData(18, 1) = ADIFDataIn
                Case "QTH"
                    QsoData(19, 1) = ADIFDataIn
                Case "STX"
                    QsoData(20, 1) = ADIFDataIn
                Case "SRX"
                    QsoData(21, 1) = ADIFDataIn

                    'My Station data
                Case "MY_NAME"
                    QsoData(22, 1) = ADIFDataIn
                Case "MY_CQ_ZONE"
                    QsoData(23, 1) = ADIFDataIn
                Case "MY_IOTA"
                    QsoData(24, 1) = ADIFDataIn
                Case "MY_STATE"
                    QsoData(25, 1) = ADIFDataIn
                Case "MY_COUNTY"
                    QsoData(26, 1) = ADIFDataIn
                Case "MY_ITU_ZONE"
                    QsoData(27, 1) = ADIFDataIn
                Case "SRX_STRING"
                    QsoData(28, 1) = ADIFDataIn
                Case "ADDRESS"
                    QsoData(30, 1) = ADIFDataIn
                Case "DXCC"
                    QsoData(31, 1) = ADIFDataIn
                Case "ARRL_SECT"
                    QsoData(32, 1) = ADIFDataIn
                Case "TEN_TEN"
                    QsoData(33, 1) = ADIFDataIn
                Case "AGE"
                    QsoData(34, 1) = ADIFDataIn
                Case "TX_PWR"
                    QsoData(35, 1) = ADIFDataIn
                Case "CNTY"
                    QsoData(36, 1) = ADIFDataIn
                Case "CONT"
                    QsoData(38, 1) = ADIFDataIn
                Case "CONTEST_ID"
                    QsoData(39, 1) = ADIFDataIn
                Case "NOTES"
                    QsoData(40, 1) = ADIFDataIn
                Case "PFX"
                    QsoData(42, 1) = ADIFDataIn
                Case "PROPMODE"
                    QsoData(43, 1) = ADIFDataIn
                Case "QSLMSG"
                    QsoData(44, 1) = ADIFDataIn
                Case "QSLRDATE"
                    QsoData(45, 1) = ADIFDataIn
                Case "QSLSDATE"
                    QsoData(46, 1) = ADIFDataIn
                Case "QSL_RCVD"
                    QsoData(47, 1) = ADIFDataIn
                Case "QSL_SENT"
                    QsoData(48, 1) = ADIFDataIn
                Case "QSL_VIA"
                    QsoData(49, 1) = ADIFDataIn
                Case "RX_PWR"
                    QsoData(50, 1) = ADIFDataIn
                Case "SAT_MODE"
                    QsoData(51, 1) = ADIFDataIn
                Case "SAT_NAME"
                    QsoData(52, 1) = ADIFDataIn
                Case "VE_PROV"
                    QsoData(53, 1) = ADIFDataIn
                Case "MY_CITY"
                    QsoData(54, 1) = ADIFDataIn
                Case Else

            End Select

            PreviousTag = ADIFTag

        Catch ex As Exception
            DebugLog("AddADIFtoLog - Error", ex.Message & " - " & ex.StackTrace)
            Exit Function
        End Try


        Return PreviousTag
    End Function
    ''' <summary>
    ''' Inserts the fields gathered for one record as a new QSOLog row. The Finally block runs on
    ''' success, on error and on Exit Sub. So the next record always starts with empty QsoData and a
    ''' zero TimeStamp, and the connection is closed after each QSO.
    ''' </summary>
    Sub LogADIFQso()

        If connection.State = ConnectionState.Closed Then connection.Open()


        Try
            dbCommand = "INSERT"

            SqlString = "INSERT INTO QSOLog(TS, Callsign, Freq, Band, Mode, Name, GridSquare, State, Iota, CQZone, ITUZone, QTH, TimeOn, QsoDate, TimeOff, QsoDateOff, SentNr, RcvNr, MyName, MyGrid, MyCQZ, MyIota, MyState, MyCnty, MyQTH, MyITU, MyCall, RSTSent, RSTRcvd, Notes, DXCC_ID, County, WPXPrefix, Continent, SRXString, Section, ID) VALUES (@TS, @Callsign, @Freq, @Band, @Mode, @Name, @GridSquare, @State, @Iota, @CQZone, @ITUZone, @QTH, @TimeOn, @QsoDate, @TimeOff, @QsoDateOff, @SentNr, @RcvNr, @MyName, @MyGrid, @MyCQZ, @MyIota, @MyState, @MyCnty, @MyQTH, @MyITU, @MyCall, @RSTSent, @RSTRcvd, @Notes, @DXCC_ID, @County, @WPXPrefix, @Continent, @SRXString, @Section, @ID)"

            AddLogCmdParameters()

            Dim RecordCount As Integer = command.ExecuteNonQuery()

            ' ExecuteNonQuery returns the number of rows affected, and -1 is taken to mean nothing
            ' was saved.
            If RecordCount = -1 Then
                MessageBox.Show("Data was not saved!",
                                " Fail to save data.",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
            Else



            End If


        Catch ex As Exception
            DebugLog("LogADIFQso - Error", ex.Message & " - " & ex.StackTrace)
            ' A failed insert skips only this QSO, and the import goes on with the next record.
            MsgBox("The QSO with " & QsoData(0, 1) & " was not saved." & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, " Fail to save data.")
            Exit Sub
        Finally
            ' Clears every field and resets TimeStamp to zero ticks, so nothing from this record
            ' carries into the next one, saved or not.
            Array.Clear(QsoData, 0, QsoData.Length)
            TimeStamp = Nothing
            dbCommand = ""
            connection.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Sets the shared command to SqlString and binds its parameters from QsoData, row by tag as
    ''' AddADIFtoLog stores them. Each record gets a new ID, kept in Id.
    ''' </summary>
    Sub AddLogCmdParameters()
        ' The Mode column takes SUBMODE when the record had one, otherwise MODE. Likewise, Notes
        ' takes NOTES, otherwise COMMENT.
        Dim Mode As Object = If(String.IsNullOrEmpty(QsoData(7, 1)), QsoData(6, 1), QsoData(7, 1))
        Dim Notes As Object = If(String.IsNullOrEmpty(QsoData(40, 1)), QsoData(11, 1), QsoData(40, 1))
        Id = Guid.NewGuid()
        command.CommandText = SqlString
        ' The record buttons reuse the same command, so any earlier parameters are cleared first.
        command.Parameters.Clear()
        For Each p As Object() In New Object()() {
                New Object() {"@TS", uTS(TimeStamp)}, New Object() {"@Callsign", QsoData(0, 1)},
                New Object() {"@Freq", QsoData(8, 1)}, New Object() {"@Band", QsoData(9, 1)},
                New Object() {"@Mode", Mode}, New Object() {"@Name", QsoData(1, 1)},
                New Object() {"@GridSquare", QsoData(10, 1)}, New Object() {"@State", QsoData(17, 1)},
                New Object() {"@Iota", QsoData(18, 1)}, New Object() {"@CQZone", QsoData(2, 1)},
                New Object() {"@ITUZone", QsoData(3, 1)}, New Object() {"@QTH", QsoData(19, 1)},
                New Object() {"@TimeOn", QsoData(14, 1)}, New Object() {"@QsoDate", QsoData(29, 1)},
                New Object() {"@TimeOff", QsoData(16, 1)}, New Object() {"@QsoDateOff", QsoData(15, 1)},
                New Object() {"@SentNr", QsoData(20, 1)}, New Object() {"@RcvNr", QsoData(21, 1)},
                New Object() {"@MyName", QsoData(22, 1)}, New Object() {"@MyGrid", QsoData(12, 1)},
                New Object() {"@MyCQZ", QsoData(23, 1)}, New Object() {"@MyIota", QsoData(24, 1)},
                New Object() {"@MyState", QsoData(25, 1)}, New Object() {"@MyCnty", QsoData(26, 1)},
                New Object() {"@MyQTH", QsoData(54, 1)}, New Object() {"@MyITU", QsoData(27, 1)},
                New Object() {"@MyCall", QsoData(13, 1)}, New Object() {"@RSTSent", QsoData(4, 1)},
                New Object() {"@RSTRcvd", QsoData(5, 1)}, New Object() {"@Notes", Notes},
                New Object() {"@DXCC_ID", QsoData(31, 1)}, New Object() {"@County", QsoData(36, 1)},
                New Object() {"@WPXPrefix", QsoData(42, 1)}, New Object() {"@Continent", QsoData(38, 1)},
                New Object() {"@SRXString", QsoData(28, 1)}, New Object() {"@Section", QsoData(32, 1)},
                New Object() {"@ID", Id.ToString()}}
            ' Fields never set are still Nothing after Array.Clear and go in as DBNull, which
            ' leaves those columns NULL. An empty value from the file stays an empty string.
            command.Parameters.AddWithValue(p(0), If(p(1), DBNull.Value))
        Next
    End Sub

    ''' <summary>
    ''' Loads QSOLog into bindingSrc and binds DataGridView1 and the record fields of the Database
    ''' tab to it, each field to its column; lblQsoTotal shows the count. CurrentID, when it is
    ''' given, keeps that record current.
    ''' </summary>
    Public Sub UpdateLogDataBiding(ByVal CurrentID As Object)
        If connection.State = ConnectionState.Closed Then connection.Open()
        Dim table As New DataTable
        Using adapter As New SQLiteDataAdapter("Select * from QSOLog order by TS", connection)
            adapter.Fill(table)
        End Using
        If bindingSrc Is Nothing Then bindingSrc = New BindingSource
        ' Mono's grid fails to size the cells of columns added while rows exist, as it does on
        ' binding and again when its handle is made, so the columns are sized once they are bound.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        ' Mono's grid keeps its current row when the list shrinks under it, so the first row is
        ' made current before the list is replaced.
        bindingSrc.MoveFirst()
        ' Bindings are made only on the first call, while the grid has no data source. Later calls
        ' just replace the table behind the same BindingSource, and the grid and text boxes follow
        ' it.
        bindingSrc.DataSource = table
        If DataGridView1.DataSource Is Nothing Then
            ' QSOs come from import; a new-row line in the grid would add an empty record.
            DataGridView1.AllowUserToAddRows = False
            DataGridView1.DataSource = bindingSrc
            For Each field As KeyValuePair(Of TextBox, String) In RecordFields()
                field.Key.DataBindings.Add("Text", bindingSrc, field.Value, False, DataSourceUpdateMode.OnPropertyChanged)
            Next
        End If
        DataGridView1.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        ' Find returns -1 when the ID is no longer in the table, as after a delete. The position
        ' then stays where the refill left it.
        Dim Current As Integer = If(CurrentID Is Nothing, -1, bindingSrc.Find("ID", CurrentID))
        If Current >= 0 Then bindingSrc.Position = Current
        lblQsoTotal.Text = "QSO Total: " & table.Rows.Count
    End Sub

    ''' <summary>
    ''' The record fields of the Database tab with the QSOLog column each one shows.
    ''' </summary>
    Private Function RecordFields() As Dictionary(Of TextBox, String)
        ' Builds a new dictionary on each call. Its values must name QSOLog columns: a text box
        ' bound to a column the table lacks makes the binding fail, and the update button writes
        ' every column listed here.
        Return New Dictionary(Of TextBox, String) From {
            {txtTS, "TS"}, {txtCallsign, "Callsign"}, {txtFreq, "Freq"}, {txtBand, "Band"}, {txtMode, "Mode"},
            {txtName, "Name"}, {txtGridSquare, "GridSquare"}, {txtState, "State"}, {txtIota, "Iota"},
            {txtCQZone, "CQZone"}, {txtITUZone, "ITUZone"}, {txtQTH, "QTH"}, {txtTimeOn, "TimeOn"},
            {txtQsoDate, "QsoDate"}, {txtTimeOff, "TimeOff"}, {txtQsoDateOff, "QsoDateOff"},
            {txtSentNr, "SentNr"}, {txtRcvNr, "RcvNr"}, {txtMiscExch, "MiscExch"},
            {txtMiscExchLoggingString, "MiscExchLoggingString"}, {txtRSTSent, "RSTSent"},
            {txtRSTRcvd, "RSTRcvd"}, {txtCountryPrefix, "CountryPrefix"}, {txtNotes, "Notes"},
            {txtMyCallsign, "MyCall"}, {txtMyITUZone, "MyITU"}, {txtMyQTHtext, "MyQTH"},
            {txtMyCntyText, "MyCnty"}, {txtMyStateText, "MyState"}, {txtMyIotaText, "MyIota"},
            {txtMyCQZone, "MyCQZ"}, {txtMyGridText, "MyGrid"}, {txtMyNameText, "MyName"},
            {txtMySTXStringText, "MySTXString"}, {txtCounty, "County"}, {txtDXCCId, "DXCC_ID"},
            {txtID, "ID"}, {txtWPXPrefix, "WPXPrefix"}, {txtContinent, "Continent"},
            {txtSRXString, "SRXString"}, {txtSection, "Section"}}
    End Function

    ''' <summary>
    ''' The four navigation buttons move the shared BindingSource, and the grid row and the text
    ''' boxes move with it.
    ''' </summary>
    Private Sub BtnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnFirst.Click
        bindingSrc.MoveFirst()
    End Sub

    Private Sub BtnUp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUp1.Click
        bindingSrc.MovePrevious()
    End Sub

    Private Sub BtnDown1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDown1.Click
        bindingSrc.MoveNext()
    End Sub

    Private Sub BtnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnLast.Click
        bindingSrc.MoveLast()
    End Sub

    ''' <summary>
    ''' Saves the edited fields of the current record in QSOLog.
    ''' </summary>
    Private Sub btnRecordUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecordUpdate.Click
        If bindingSrc.Current Is Nothing Then Exit Sub
        ' EndEdit commits the edits from the text boxes into the current DataRowView before its
        ' values are read.
        bindingSrc.EndEdit()
        Dim Row As DataRowView = bindingSrc.Current
        Dim Columns As New List(Of String)
        If connection.State = ConnectionState.Closed Then connection.Open()
        command.Parameters.Clear()
        ' Each listed column becomes "Column = @Column". Because ID is in RecordFields, its
        ' parameter also serves the WHERE clause, holding the row's value as edited.
        For Each Column As String In RecordFields().Values
            Columns.Add(Column & " = @" & Column)
            command.Parameters.AddWithValue("@" & Column, Row(Column))
        Next
        command.CommandText = "Update QSOLog set " & String.Join(", ", Columns) & " where ID = @ID"
        command.ExecuteNonQuery()
        ' Reloads the table and keeps the saved record current.
        UpdateLogDataBiding(Row("ID"))
    End Sub

    Private Sub btnRecordDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecordDelete.Click
        If bindingSrc.Current Is Nothing Then Exit Sub
        ' vbDefaultButton2 makes No the default, so pressing Enter does not delete.
        If MsgBox("Delete the QSO with " & bindingSrc.Current("Callsign") & "?", vbYesNo + vbDefaultButton2, "Delete QSO") <> vbYes Then Exit Sub
        If connection.State = ConnectionState.Closed Then connection.Open()
        command.Parameters.Clear()
        command.CommandText = "Delete from QSOLog where ID = @ID"
        command.Parameters.AddWithValue("@ID", bindingSrc.Current("ID"))
        command.ExecuteNonQuery()
        UpdateLogDataBiding(Nothing)
    End Sub

    ''' <summary>
    ''' Drops the edits of the current record by reading it again from QSOLog.
    ''' </summary>
    Private Sub btnRecordCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecordCancel.Click
        If bindingSrc.Current Is Nothing Then Exit Sub
        ' Rereading the table drops the unsaved values held in the DataTable, and passing the ID
        ' keeps the same record shown.
        UpdateLogDataBiding(bindingSrc.Current("ID"))
    End Sub

    Private Sub mnuImportADIF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImportADIF.Click
        ' An empty name means no file was chosen. The chosen file is read whole into memory before
        ' parsing.
        Dim FileName As String = ChooseFilteredFile("ADIF Files (*.adi;*.adif)|*.adi;*.adif|All files (*.*)|*.*", "", False, Application.StartupPath, "Choose an ADIF File", True)
        If FileName = "" Then Exit Sub
        ProcessADIFString(File.ReadAllText(FileName))
    End Sub

    Private Sub mnuImportWLFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuImportWLFile.Click
        LoadCtyData()
    End Sub

    ''' <summary>
    ''' Downloads the country file from the address in the CtyFileAddress setting to wl_cty.dat in
    ''' the startup folder and loads it.
    ''' </summary>
    Private Sub mnuDownloadWLFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDownloadWLFile.Click
        Dim Address As String = GetSettings("CtyFileAddress", "https://www.country-files.com/cty/wl_cty.dat")
        Try
            Using WC As New Net.WebClient
                ' On success the file is saved in the startup folder and LoadCtyData(True) then
                ' runs. On failure the message ends the handler before that call.
                WC.DownloadFile(New Uri(Address), Application.StartupPath & "\wl_cty.dat")
            End Using
        Catch ex As Exception
            MsgBox("Download of " & Address & " failed" & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Download failed")
            DebugLog("wl_cty.dat Download Failed -->", ex.ToString)
            Exit Sub
        End Try
        LoadCtyData(True)
    End Sub

    ''' <summary>
    ''' All Qso's (Tag "0") and By Date (Tag "1"): By Date first asks for the first date and time.
    ''' </summary>
    Private Sub mnuExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExportAllQsos.Click, mnuExportQsosByDate.Click
        Dim FromTS As Date = Date.MinValue
        ' Both menu items share this handler and are told apart by Tag. For all QSOs, FromTS stays
        ' at Date.MinValue.
        If sender.Tag = "1" Then
            Using Picker As New DateTimePickerForm
                Picker.SetPositionFrom(Me)
                Picker.SetInitialTS(GMTNow().Date)
                Picker.SetLabel("Export the QSOs from this date and time (GMT) on")
                If Picker.ShowDialog() <> DialogResult.OK Then Exit Sub
                FromTS = Picker.SelectedTS()
            End Using
        End If
        Dim FileName As String = ChooseFilteredFile("ADIF Files (*.adi)|*.adi|All files (*.*)|*.*", "DigitalExpress.adi", True, Application.StartupPath, "Export to ADIF File", CheckFileOverWrite:=True)
        If FileName = "" Then Exit Sub
        ExportADIF(FileName, FromTS)
    End Sub

    ''' <summary>
    ''' Writes the QSOs logged from FromTS on to FileName as ADIF, with the tags AddADIFtoLog reads.
    ''' </summary>
    Public Sub ExportADIF(ByVal FileName As String, ByVal FromTS As Date)
        ' The PROGRAMID width of 15 is the length of "Digital Express": 7 + 1 + 7.
        Dim Log As New System.Text.StringBuilder("Digital Express ADIF export" & vbCrLf & "<PROGRAMID:15>Digital Express <EOH>" & vbCrLf)
        Dim Table As New DataTable
        If connection.State = ConnectionState.Closed Then connection.Open()
        Using adapter As New SQLiteDataAdapter("Select * from QSOLog where TS >= @TS order by TS", connection)
            ' Reads only rows whose TS is at or after uTS(FromTS), in time order.
            adapter.SelectCommand.Parameters.AddWithValue("@TS", uTS(FromTS))
            adapter.Fill(Table)
        End Using
        For Each Row As DataRow In Table.Rows
            ' LogRecord is emptied for each row and written out just before that row's <EOR>.
            LogRecord = ""
            For Each Field As String() In ADIFFields
                Dim Value As String = If(IsDBNull(Row(Field(1))), "", CStr(Row(Field(1))))
                ' Empty and NULL columns are left out, so no zero-width tags are written.
                If Value = "" Then Continue For
                ' Dates and mode go through their own helpers, and every other tag is written with
                ' its column value.
                Select Case Field(0)
                    Case "QSO_DATE", "QSO_DATE_OFF"
                        AppendDateField(Field(0), Value)
                    Case "MODE"
                        AppendModeField(Field(0), Value)
                    Case Else
                        AppendField(Field(0), Value)
                End Select
            Next
            Log.Append(LogRecord & "<EOR>" & vbCrLf)
        Next
        ' Writes the whole export in one call, replacing any existing file of that name.
        File.WriteAllText(FileName, Log.ToString())
    End Sub

    ''' <summary>
    ''' The ADIF tag of each exported QSOLog column.
    ''' </summary>
    Private Shared ReadOnly ADIFFields As String()() = {
        ({"CALL", "Callsign"}), ({"QSO_DATE", "QsoDate"}), ({"TIME_ON", "TimeOn"}), ({"QSO_DATE_OFF", "QsoDateOff"}),
        ({"TIME_OFF", "TimeOff"}), ({"FREQ", "Freq"}), ({"BAND", "Band"}), ({"MODE", "Mode"}), ({"NAME", "Name"}),
        ({"RST_SENT", "RSTSent"}), ({"RST_RCVD", "RSTRcvd"}), ({"GRIDSQUARE", "GridSquare"}), ({"CQZ", "CQZone"}),
        ({"ITUZ", "ITUZone"}), ({"STATE", "State"}), ({"IOTA", "Iota"}), ({"QTH", "QTH"}), ({"CNTY", "County"}),
        ({"CONT", "Continent"}), ({"DXCC", "DXCC_ID"}), ({"PFX", "WPXPrefix"}), ({"ARRL_SECT", "Section"}),
        ({"STX", "SentNr"}), ({"SRX", "RcvNr"}), ({"SRX_STRING", "SRXString"}), ({"NOTES", "Notes"}),
        ({"STATION_CALLSIGN", "MyCall"}), ({"MY_NAME", "MyName"}), ({"MY_GRIDSQUARE", "MyGrid"}),
        ({"MY_CQ_ZONE", "MyCQZ"}), ({"MY_ITU_ZONE", "MyITU"}), ({"MY_IOTA", "MyIota"}), ({"MY_STATE", "MyState"}),
        ({"MY_COUNTY", "MyCnty"}), ({"MY_CITY", "MyQTH"})}

    Private Sub mnuDeleteAllQsos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteAllQsos.Click
        ' Deletes every row with no condition, after a confirmation that defaults to No, and then
        ' empties the grid.
        If MsgBox("Delete all QSOs in the database?", vbYesNo + vbDefaultButton2 + vbExclamation, "Delete All QSOs") <> vbYes Then Exit Sub
        If connection.State = ConnectionState.Closed Then connection.Open()
        command.Parameters.Clear()
        command.CommandText = "Delete from QSOLog"
        command.ExecuteNonQuery()
        UpdateLogDataBiding(Nothing)
    End Sub

End Class

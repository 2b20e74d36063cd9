' Keeps the program's SQLite database behind one shared connection and one shared command, which
' InitializeDb opens and sets up and every other method here reuses. LoadCtyData rebuilds the
' DXCC, Prefixes and CtyPrefix tables from a country data file inside one transaction. It sends
' header lines to LoadCountry, '#' records to LoadCtyPrefix and other lines to LoadPrefixes, and
' carries the master prefix of the last header forward to the lines after it. FindCountry matches
' a callsign to its longest fitting prefix, reads the DXCC row and DXCC ID into the shared Country
' object and shows its description. The IsDuplicate and IsNew checks each ask QSOLog whether any
' matching row exists. Because the command is shared, each method replaces its text and parameters
' before running, so one query must finish before the next starts.
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.Runtime.InteropServices.WindowsRuntime
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Module DbModule
    ''' <summary>
    ''' The trailing semicolon is what ends the Data Source entry once this name is joined into
    ''' conString below.
    ''' </summary>
    Public dbName As String = "DigitalExpress.s3db;"
    Public dbPath As String = Application.StartupPath & "\" + dbName
    Public conString As String = "Data Source=" + dbPath + "Version=3;New=False;Compress=True;" + "PRAGMA journal_mode=WAL;"
    ''' <summary>
    ''' One connection and one command serve every method in the module. Each query overwrites
    ''' command.CommandText, so no two queries may be in progress at once.
    ''' </summary>
    Public connection As SQLiteConnection = New SQLiteConnection(conString)
    Public command As SQLiteCommand = New SQLiteCommand("", connection)
    Public bindingSrc As BindingSource
    Public dbCommand As String = ""
    ''' <summary>
    ''' Holds the result of FindCountry. Each successful lookup overwrites its fields, and a later
    ''' lookup that finds no match leaves the previous values in place.
    ''' </summary>
    Public Country As New CountryClass

    ''' <summary>
    ''' Must run before IsDuplicate or the IsNew checks, which never open the connection themselves.
    ''' LoadCtyData, LoadPrefixes, LoadCountry and FindCountry reopen the connection when it is
    ''' closed.
    ''' </summary>
    Public Sub InitializeDb()
        connection.Open()
        ' DigitalExpress.sql beside the exe holds the schema and the DXCC entity list. It creates
        ' only what is missing, so a first start makes a working database and later starts keep it.
        command.CommandText = IO.File.ReadAllText(Application.StartupPath & "\DigitalExpress.sql")
        ' The whole script text runs as one ExecuteNonQuery call, so it may hold many statements.
        ' A missing or unreadable script throws out of InitializeDb after the connection is
        ' already open.
        command.ExecuteNonQuery()
    End Sub

    Public Sub CloseDb()
        ' After this, IsDuplicate and the IsNew checks fail inside their Try blocks and answer
        ' False, while the loaders and FindCountry reopen the connection.
        connection.Close()
    End Sub

    ''' <summary>
    ''' Reloads DXCC, Prefixes and CtyPrefix from a country data file. With ForceReload the dialog
    ''' is skipped and wl_cty.dat in the startup folder is used. If that file is missing, FileOpen
    ''' throws and the load ends with a message and the tables untouched.
    ''' </summary>
    Public Sub LoadCtyData(Optional ForceReload As Boolean = False)
        Dim inpFilename As String
        Dim tmpLine, Masterprefix As String
        ' The start value is replaced by FreeFile before use. The same number serves both opens of
        ' the file and LoadCtyPrefix, which reads continuation lines through it.
        Dim fileNum As Integer = 1
        Dim tr As SQLiteTransaction = Nothing

        Masterprefix = ""
        Try

            'Ask user for input file
            fileNum = FreeFile()
            If (Not ForceReload) Then

                'Open and validate file
                inpFilename = ChooseFilteredFile("Country Files (*.dat)|*.dat|All files (*.*)|*.*",
                                            Application.StartupPath & "\wl_cty.dat", False, Application.StartupPath, "Choose a File", True, False, False)
                If Len(inpFilename) = 0 Then
                    Exit Sub
                Else
                    ' Dir returns an empty string when no file exists at that path, which is what
                    ' this test relies on.
                    If Len(Dir(inpFilename)) = 0 Then
                        MsgBox("Invalid filename: " + inpFilename, MsgBoxStyle.Critical, "File open error")
                        Exit Sub
                    End If
                End If
            Else
                inpFilename = Application.StartupPath & "\wl_cty.dat"
            End If
            'Validate file
            FileOpen(fileNum, inpFilename, OpenMode.Input, OpenAccess.Default, OpenShare.Shared)

            Dim isValid As Boolean = False
            While Not EOF(fileNum) And Not isValid
                tmpLine = LineInput(fileNum)
                tmpLine = Trim(tmpLine).ToUpperInvariant
                If Left(tmpLine, 1) = "#" Then
                    isValid = True
                End If
            End While

            ' Closing and reopening rewinds the file, so the decode loop below starts again at the
            ' first line.
            FileClose(fileNum)
            If Not isValid Then
                MsgBox("Invalid " + inpFilename + " file")
                Exit Sub

            End If

            FileOpen(fileNum, inpFilename, OpenMode.Input, OpenAccess.Default, OpenShare.Shared)

            ' The deletes and every insert below run inside tr. An exception jumps past both Commit
            ' and the completion message, and the Catch rolls tr back, so the old tables stay.
            If connection.State = ConnectionState.Closed Then connection.Open()
            tr = connection.BeginTransaction()
            'Delete pre-existing table contents
            command.CommandText = "Delete from DXCC"
            command.ExecuteNonQuery()
            command.CommandText = "Delete from Prefixes"
            command.ExecuteNonQuery()
            command.CommandText = "Delete from CtyPrefix"
            command.ExecuteNonQuery()

            'Read lines from file and decode
                While Not EOF(fileNum)
                    tmpLine = LineInput(fileNum)

                    ' Lines are upper-cased, tabs become spaces and each single quote is doubled.
                    ' The loaders splice this text straight into quoted SQL literals, so a name
                    ' such as O'X must arrive as O''X.
                    tmpLine = Trim(tmpLine).ToUpperInvariant
                    tmpLine = ReplaceAll(tmpLine, Chr(9), " ")
                    tmpLine = Replace(tmpLine, "'", "''")
                    ' LoadCtyPrefix may read further lines from fileNum until it meets ';', so
                    ' those lines are consumed there and never reach this loop. tmpLine is passed
                    ' by value, so the '#' line itself still falls through to the checks below,
                    ' where LoadPrefixes skips its leading part up to ':'.
                    If Left(tmpLine, 1) = "#" Then
                        LoadCtyPrefix(tmpLine, fileNum)
                    End If
                    If Len(tmpLine) > 0 Then
                        ' Mid with only a start position of Len returns the last character, and a
                        ' line ending in ':' is a header. Its returned master prefix, leading '*'
                        ' included, is reused for every later prefix line until the next header. A
                        ' failed header returns an empty string, so its prefix lines get an empty
                        ' master prefix.
                        If Mid(tmpLine, Len(tmpLine)) = ":" Then
                            Masterprefix = LoadCountry(tmpLine)
                        Else
                            LoadPrefixes(tmpLine, Masterprefix)
                        End If
                    End If
                End While
            tr.Commit()
            MsgBox("Reload of " + inpFilename + " complete. ")
        Catch ex As Exception
            ' tr is Nothing when the failure came before BeginTransaction, for example at
            ' FileOpen, so there is nothing to roll back.
            If tr IsNot Nothing Then tr.Rollback()
            MsgBox("Reload of " + inpFilename + " failed; the country data is unchanged." + vbNewLine + vbNewLine + ex.Message, MsgBoxStyle.Critical, "Country file")
        End Try

        ' Runs after both success and failure, and ignores a failing FileClose or ChDir. The early
        ' Exit Sub paths skip this block, but none of them leaves the file open.
        Try
            FileClose(fileNum)
            ChDir(Application.StartupPath)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes one CtyPrefix row per comma-separated entry of a '#' record, with the text before the
    ''' first ':' (minus '#' and spaces) as master prefix. Example: '#AB: CD(5)[8],EF;' gives rows
    ''' (AB, CD, 5, 8) and (AB, EF, null, null). There is no Try here, so a non-numeric zone makes
    ''' CInt throw and the caller rolls back the whole reload.
    ''' </summary>
    Private Sub LoadCtyPrefix(TextLine As String, FileNumber As Integer)
        Dim Arr(), ArrA() As String
        Dim NewPfx, TmpStr, Line2 As String
        Dim Cmd As String = ""

        Arr = Split(TextLine, ":")
        NewPfx = Arr(0)
        NewPfx = RemoveChars(NewPfx, "#")
        NewPfx = RemoveChars(NewPfx, " ")
        ' A '#' line with no ':' has no Arr(1), and the exception ends the reload.
        Line2 = Arr(1)
        ' A record may span lines, so up to 1000 more lines are appended until the text contains
        ' ';'. LineInput throws past end of file, which also ends in the caller's rollback.
        For Icnt = 1 To 1000
            If InStr(Line2, ";") > 0 Then Exit For
            TmpStr = LineInput(FileNumber)
            Line2 = Line2 + TmpStr
        Next
        ' Spaces, line breaks, tabs and ';' are stripped so that only commas separate entries.
        Line2 = RemoveChars(Line2, " ")
        Line2 = RemoveChars(Line2, Chr(13))
        Line2 = RemoveChars(Line2, Chr(10))
        Line2 = RemoveChars(Line2, Chr(9))
        Line2 = RemoveChars(Line2, ";")
        ArrA = Split(Line2, ",")
        For Cntr = 0 To UBound(ArrA)
            Cmd = "Replace into CTYPrefix (MasterPrefix, Prefix, CQZone, IARUZone) Values ('"
            Cmd = Cmd + Trim(NewPfx) + "', '"
            ' The text before '(' is the prefix, and a '[' inside it is cut off, so an entry
            ' written CD[8](5) still yields prefix CD. The number before ')' becomes CQZone.
            Arr = Split(ArrA(Cntr), "(")
            If InStr(Arr(0), "[") > 0 Then
                Arr(0) = Left(Arr(0), InStr(Arr(0), "[") - 1)
            End If
            Cmd = Cmd + Trim(Arr(0)) + "', "
            If UBound(Arr) > 0 Then
                Cmd = Cmd + CStr(CInt(Left(Arr(1), InStr(Arr(1), ")") - 1))) + ", "
            Else
                Cmd = Cmd + "null, "
            End If
            ' Splitting again on '[' finds the IARUZone wherever it sits relative to the
            ' parentheses.
            Arr = Split(ArrA(Cntr), "[")
            If UBound(Arr) > 0 Then
                Cmd = Cmd + CStr(CInt(Left(Arr(1), InStr(Arr(1), "]") - 1))) + ")"
            Else
                Cmd = Cmd + "null)"
            End If
            command.CommandText = Cmd
            command.ExecuteNonQuery()
        Next
        TextLine = ""

    End Sub


    ''' <summary>
    ''' Writes one Prefixes row per comma-separated entry of a line, all tied to CurrentPrefix. A
    ''' leading '*' on CurrentPrefix is dropped from the stored value and recorded as IsStarred 1.
    ''' </summary>
    Public Sub LoadPrefixes(TextLine As String, CurrentPrefix As String)

        Dim TmpLine As String
        Dim Cmd As String = ""
        Dim CsForPfx As String = ""
        Dim ErrString As String = ""
        Try

            If connection.State = ConnectionState.Closed Then connection.Open()
            TmpLine = TextLine
            ' For a '#' line, the text through ':' plus one more character is skipped, so '#AB:
            ' CD,EF;' leaves 'CD,EF;'.
            If Mid(TmpLine, 1, 1) = "#" Then
                TmpLine = Mid(TmpLine, (InStr(TmpLine, ":") + 2))
            End If
            If Mid(TmpLine, Len(TmpLine)) = ";" Then
                TmpLine = Mid(TmpLine, 1, (Len(TmpLine) - 1)) + ","
            End If

            ' Each pass takes the text up to the next comma. The ";" to "," swap above gives the last
            ' entry of a record its comma; an entry with none ends the line.
            Do Until Len(TmpLine) = 0
                Cmd = "Replace into Prefixes (MasterPrefix, IsStarred, IARUZone, CQZone, Prefix, IsCall) Values ("

                If Left(CurrentPrefix, 1) = "*" Then
                    Cmd = Cmd + "'" + Mid(CurrentPrefix, 2) + "', "
                    Cmd = Cmd + "1, "
                Else
                    Cmd = Cmd + "'" + CurrentPrefix + "', "
                    Cmd = Cmd + "0, "
                End If
                CsForPfx = Trim(FirstToken(TmpLine, ","))
                ' For 'CD(5)[8]', '[' is at 6 and ']' at 8, so Mid takes '8]' and Val gives
                ' IARUZone 8. The text is then cut to 'CD(5)', and the same steps give CQZone 5
                ' and leave 'CD'. The length InStr(']')-1 reaches past the digits, but Val stops
                ' at the first non-digit.
                If InStr(CsForPfx, "[") > 0 Then
                    Cmd = Cmd + CStr(Val(Mid(CsForPfx, InStr(CsForPfx, "[") + 1, InStr(CsForPfx, "]") - 1))) + ", "
                    CsForPfx = Mid(CsForPfx, 1, InStr(CsForPfx, "[") - 1)

                Else
                    Cmd = Cmd + "null, "
                End If
                If InStr(CsForPfx, "(") > 0 Then
                    Cmd = Cmd + CStr(Val(Mid(CsForPfx, InStr(CsForPfx, "(") + 1, InStr(CsForPfx, ")") - 1))) + ", "
                    CsForPfx = Mid(CsForPfx, 1, InStr(CsForPfx, "(") - 1)
                Else
                    Cmd = Cmd + "null, "
                End If
                ' When the normalized entry still holds '=', the '=' is removed from the stored
                ' prefix and IsCall is set to 1. For example, '=CD1EF' is stored as CD1EF with
                ' IsCall 1.
                CsForPfx = NormalizeCall(Trim(FirstToken(CsForPfx, ",")))
                Cmd = Cmd + "'" + Replace(CsForPfx, "=", "") + "', "
                If InStr(CsForPfx, "=") > 0 Then
                    Cmd = Cmd + "1)"
                Else
                    Cmd = Cmd + "0)"
                End If
                command.CommandText = Cmd
                command.ExecuteNonQuery()
                TmpLine = If(InStr(TmpLine, ",") > 0, Mid(TmpLine, InStr(TmpLine, ",") + 1), "")
            Loop

        Catch ex As Exception
            ' The exception is swallowed, so the rest of this line's entries are skipped while
            ' LoadCtyData's loop carries on with the next line.
            If Not Err().Number = 3022 Then
                ErrString = "Error loading prefix: " + CsForPfx + " - bypassed."
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Parses a header of ':'-separated fields in the order name, CQ zone, IARU zone, continent,
    ''' latitude, longitude, time offset and master prefix, then writes one DXCC row. The prefix is
    ''' returned with its '*' intact so LoadPrefixes can mark the following rows as starred. On any
    ''' error the result is an empty string.
    ''' </summary>
    Friend Function LoadCountry(TextLine As String) As String
        Dim WrkLine, Name, CQZone, IARUZone, Continent, Latitude, Longitude, TZ As String
        Dim CurrentPrefix As String = ""
        Dim cmd As String = ""
        Dim ErrString As String = ""

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()
            WrkLine = TextLine
            Name = Trim(FirstToken(WrkLine, ":"))
            ' Each step drops the text through the next ':', so FirstToken always sees the next
            ' field at the front.
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            CQZone = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            IARUZone = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            Continent = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            Latitude = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            Longitude = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            TZ = Trim(FirstToken(WrkLine, ":"))
            WrkLine = Mid(WrkLine, InStr(WrkLine, ":") + 1)
            CurrentPrefix = Trim(FirstToken(WrkLine, ":"))

            cmd = "Replace into DXCC (MasterPrefix, IsStarred, Name, CQZone, IARUZone, Continent, Latitude, Longitude, GMTCorrection) Values ("
            ' A leading '*' is stripped for storage and turned into IsStarred 1.
            If Mid(CurrentPrefix, 1, 1) = "*" Then
                cmd = cmd + "'" + Mid(CurrentPrefix, 2) + "', "
                cmd = cmd + "1, "
            Else
                cmd = cmd + "'" + CurrentPrefix + "', "
                cmd = cmd + "0, "
            End If
            LoadCountry = CurrentPrefix
            cmd = cmd + "'" + Name + "', "
            ' Val turns a blank or non-numeric zone into 0 rather than failing.
            cmd = cmd + CStr(Val(CQZone)) + ", "
            cmd = cmd + CStr(Val(IARUZone)) + ", "
            cmd = cmd + "'" + Continent + "', "
            cmd = cmd + uNum(Val(Latitude)) + ", "
            cmd = cmd + uNum(Val(Longitude)) + ", "
            cmd = cmd + uNum(Val(TZ)) + ")"
            command.CommandText = cmd
            command.ExecuteNonQuery()
        Catch ex As Exception
            ErrString = "Err loading country: " + CurrentPrefix + " - skipping."
            LoadCountry = ""
        End Try

    End Function

    ''' <summary>
    ''' Resolves a callsign to its country and fills Country. When nothing matches, or on any error,
    ''' it returns quietly and leaves the display as it was; an error during the DXCC read can leave
    ''' Country partly updated.
    ''' </summary>
    Public Sub FindCountry(CallSign As String)

        Dim dataReader As SQLiteDataReader = Nothing
        Dim ptr, Calllen As Integer
        Dim Callst As String
        Dim cmd As String = ""
        Dim TempStr As String = ""
        Dim TempStr2 As String = ""
        Dim ExactMatch As Boolean = False

        Try
            If connection.State = ConnectionState.Closed Then connection.Open()

            Callst = NormalizeCall(CallSign)
            ' The length test uses the raw call, not the normalized one, and a call shorter than
            ' two characters is ignored before any query runs.
            Calllen = Len(CallSign)
            If Calllen < 2 Then Exit Sub


            ' Each value of ptr rereads the whole Prefixes table, so a call of n characters costs
            ' up to n full scans. For AB1CD with rows AB and AB1, ptr 5 and 4 find nothing and ptr
            ' 3 stops on AB1.
            For ptr = Callst.Length To 1 Step -1

                ExactMatch = False
                TempStr = String.Empty
                Using dataReader
                    cmd = "Select * from Prefixes order by Prefix"
                    command.CommandText = cmd
                    dataReader = command.ExecuteReader()
                    While dataReader.Read()
                        TempStr = CStr(dataReader("Prefix"))
                        TempStr2 = CStr(dataReader("MasterPrefix"))
                        Dim cqZone As Nullable(Of Short) = Nothing
                        If Not IsDBNull(dataReader("CQZone")) Then
                            cqZone = DirectCast(dataReader("CQZone"), Short?)
                        End If
                        Dim IARUZone As Nullable(Of Short) = Nothing
                        If Not IsDBNull(dataReader("IARUZone")) Then
                            IARUZone = DirectCast(dataReader("IARUZone"), Short?)
                        End If

                        If TempStr <> "" Then
                            If Callst = TempStr Then ExactMatch = True
                            ' A row matches when its Prefix is the first ptr characters of Callst;
                            ' ptr counts down, so the longest fitting prefix wins.
                            If Left(Callst, ptr) = TempStr Then ExactMatch = True
                            If Left(Callst, ptr) = TempStr And TempStr = TempStr2 Then ExactMatch = True
                            If ExactMatch Then
                                ' Leaving the loop here keeps the matched row's MasterPrefix in
                                ' TempStr2, and the DXCC query below looks that value up.
                                dataReader = Nothing
                                command.Reset()
                                Exit While
                            End If
                        End If
                    End While
                End Using
                If ExactMatch Then Exit For
                dataReader = Nothing
                command.Reset()
            Next

            'If Not match on regular prefixes try CTY exceptions table
            If Not ExactMatch Then
                ' The same longest-prefix scan runs over CtyPrefix, but only when Prefixes had no
                ' match, so a Prefixes row wins over a CtyPrefix row for the same call.
                For ptr = Callst.Length To 1 Step -1
                    TempStr = String.Empty
                    cmd = "Select * from CtyPrefix order by prefix"
                    command.CommandText = cmd
                    dataReader = command.ExecuteReader()

                    While dataReader.Read()
                        TempStr = CStr(dataReader("Prefix"))
                        TempStr2 = CStr(dataReader("MasterPrefix"))
                        Dim cqZone As Nullable(Of Short) = Nothing
                        If Not IsDBNull(dataReader("CQZone")) Then
                            cqZone = DirectCast(dataReader("CQZone"), Short?)
                        End If
                        Dim IARUZone As Nullable(Of Short) = Nothing
                        If Not IsDBNull(dataReader("IARUZone")) Then
                            IARUZone = DirectCast(dataReader("IARUZone"), Short?)
                        End If

                        If TempStr <> "" Then
                            If Callst = TempStr Then ExactMatch = True
                            If Left(Callst, ptr) = TempStr Then ExactMatch = True
                            If Left(Callst, ptr) = TempStr And TempStr = TempStr2 Then ExactMatch = True

                            If ExactMatch Then
                                dataReader = Nothing
                                command.Reset()
                                Exit While
                            End If
                        End If
                    End While
                    dataReader = Nothing
                    command.Reset()
                    If ExactMatch Then Exit For
                Next
            End If
            If Not ExactMatch Then
                Exit Sub
            End If
            If TempStr2 = "K" Then
                If Calllen = 2 Then TempStr = "W"
            End If

            ' Parameters are cleared first because the command is shared. If several DXCC rows
            ' share the master prefix, the last one read fills Country.
            cmd = "Select * from DXCC where MasterPrefix = @MasterPrefix"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@MasterPrefix", TempStr2)

            Dim cqValue As New Nullable(Of Short)
            Dim iaruValue As New Nullable(Of Short)

            Using dataReader
                dataReader = command.ExecuteReader

                While dataReader.Read()
                    Country.CountryPrefix = CStr(dataReader("MasterPrefix"))
                    cqValue = Nothing
                    If Not (IsDBNull(dataReader("CQZone"))) Then
                        cqValue = DirectCast(dataReader("CQZone"), Short?)
                    End If
                    Country.CQZone = cqValue
                    iaruValue = Nothing
                    If Not (IsDBNull(dataReader("IARUZone"))) Then
                        iaruValue = DirectCast(dataReader("IARUZone"), Short?)
                    End If
                    Country.IARUZone = iaruValue
                    Country.Name = CStr(dataReader("Name"))
                    Country.Continent = CStr(dataReader("Continent"))
                    ' A NULL in Name, Continent or a coordinate makes the conversion throw, and
                    ' the empty Catch then ends the lookup before the display is updated.
                    Country.Latitude = CDbl(dataReader("Latitude"))
                    Country.Longitude = CDbl(dataReader("Longitude"))
                    Country.GMTCorrection = CDbl(dataReader("GMTCorrection"))
                End While

            End Using

            command.Reset()
            dataReader = Nothing

            ' The country name is matched as a substring, so several DXCCID rows may match, and
            ' the last one's DxccID is kept. With no match, DXCCID keeps its previous value.
            cmd = "Select * from DXCCID where CountryName LIKE '%' || @CountryName || '%'"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CountryName", Country.Name)
            Using dataReader
                dataReader = command.ExecuteReader

                While dataReader.Read()
                    Country.DXCCID = CInt(dataReader("DxccID"))
                    Dim cName As String = CStr(dataReader("CountryName"))

                    Dim isDeleted As Nullable(Of Short) = Nothing
                    If Not IsDBNull(dataReader("IsDeleted")) Then
                        isDeleted = DirectCast(dataReader("IsDeleted"), Short?)
                    End If

                End While

            End Using
            command.Reset()
            dataReader = Nothing
            ' The display changes only after both queries have run without error.
            Form1.rtbDxInfo.Text = Country.CountryDescription()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Looks only at the part before the first '/' and is true when that part is neither 3 nor 5
    ''' characters long. For example, 'AB1C/P' gives 4 and True, 'AB1CD' gives 5 and False, and an
    ''' empty call gives False.
    ''' </summary>
    Private Function IsUSCall(CallSign As String) As Boolean
        Dim chunks As String()

        IsUSCall = False
        If Len(CallSign) = 0 Then Exit Function
        chunks = Split(CallSign, "/")
        If Len(chunks(0)) <> 3 Then
            If Len(chunks(0)) <> 5 Then IsUSCall = True
        End If

    End Function

    ''' <summary>
    ''' DupeType chooses which columns must match alongside Callsign. The band is derived from
    ''' ActiveRadioFrequency through GetBandForFrequency, and the mode comes from ActiveMode. A
    ''' DupeType outside 0 to 4 leaves the SQL empty, and that case, no rows or any error all answer
    ''' False.
    ''' </summary>
    Public Function IsDuplicate(Callsgn As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            IsDuplicate = False
            ' Cleared before the Select so that parameters from an earlier query on the shared
            ' command never reach this one.
            command.Parameters.Clear()
            Select Case DupeType
                Case 0 'No dupe checking
                    IsDuplicate = False
                    Exit Function

                Case 1 'Dupe check for same call
                    cmd = "Select * from QSOLog where Callsign = @Callsign"
                    command.Parameters.AddWithValue("@Callsign", Callsgn)

                Case 2 'Dupe check for same call and mode
                    cmd = "Select * from QSOLog where Callsign = @Callsign And Mode = @Mode"
                    command.Parameters.AddWithValue("@Callsign", Callsgn)
                    command.Parameters.AddWithValue("@Mode", ActiveMode)

                Case 3 'dupe check for same call and band
                    cmd = "Select * from QSOLog where Callsign = @Callsign and band = @Band"
                    command.Parameters.AddWithValue("@Callsign", Callsgn)
                    command.Parameters.AddWithValue("@Band", GetBandForFrequency(ActiveRadioFrequency))

                Case 4 'Dupe check for same call, band, and mode
                    cmd = "Select * from QSOLog where Callsign = @Callsign and band = @Band And Mode = @Mode"
                    command.Parameters.AddWithValue("@Callsign", Callsgn)
                    command.Parameters.AddWithValue("@Band", GetBandForFrequency(ActiveRadioFrequency))
                    command.Parameters.AddWithValue("@Mode", ActiveMode)
            End Select

            command.CommandText = cmd
            tablerow = command.ExecuteReader()
            ' Only existence matters, so the first row read returns True without scanning further.
            While tablerow.Read()
                IsDuplicate = True
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While

            command.Reset()
            tablerow = Nothing
            IsDuplicate = False

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsDuplicate = False
        End Try

    End Function

    ''' <summary>
    ''' True only when QSOLog has no row with this CountryPrefix. Any error gives False, so a
    ''' failure never reports a new country; every IsNew check below follows the same rule.
    ''' </summary>
    Public Function IsNewCountry(MP As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where CountryPrefix = @CountryPrefix"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CountryPrefix", MP)
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewCountry = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While

            command.Reset()
            tablerow = Nothing
            IsNewCountry = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewCountry = False
        End Try
    End Function

    ''' <summary>
    ''' Same existence test as IsNewCountry, narrowed to the band that GetBandForFrequency derives
    ''' from ActiveRadioFrequency.
    ''' </summary>
    Public Function IsNewCountryBand(MP As String, BandStr As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where CountryPrefix = @CountryPrefix and band = @Band"

            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CountryPrefix", MP)
            command.Parameters.AddWithValue("@Band", GetBandForFrequency(ActiveRadioFrequency))
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewCountryBand = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewCountryBand = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewCountryBand = False
        End Try
    End Function

    ''' <summary>
    ''' Here the band is derived from Freq, and a row counts as already logged only when country,
    ''' band and modeStr all match.
    ''' </summary>
    Public Function IsNewCountryBandMode(MP As String, modeStr As String, Freq As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where CountryPrefix = @CountryPrefix and band = @Band And Mode = @Mode"

            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CountryPrefix", MP)
            command.Parameters.AddWithValue("@Band", GetBandForFrequency(Freq))
            command.Parameters.AddWithValue("@Mode", modeStr)
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewCountryBandMode = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewCountryBandMode = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewCountryBandMode = False
        End Try
    End Function

    ''' <summary>
    ''' Counts a country as logged in this mode on any band.
    ''' </summary>
    Public Function IsNewCountryMode(MP As String, modeStr As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where CountryPrefix = @CountryPrefix And Mode = @Mode"

            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@CountryPrefix", MP)
            command.Parameters.AddWithValue("@Mode", modeStr)
            tablerow = command.ExecuteReader()

            While tablerow.Read()
                IsNewCountryMode = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewCountryMode = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewCountryMode = False
        End Try
    End Function

    ''' <summary>
    ''' Ignores country: true when no QSO of any country is logged on Freq's band in modeStr.
    ''' </summary>
    Public Function IsNewBandMode(modeStr As String, Freq As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where band = @Band And Mode = @Mode"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@Band", GetBandForFrequency(Freq))
            command.Parameters.AddWithValue("@Mode", modeStr)
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewBandMode = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewBandMode = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewBandMode = False
        End Try
    End Function

    ''' <summary>
    ''' True when no QSO at all is logged on the band derived from Freq.
    ''' </summary>
    Public Function IsNewBand(Freq As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where band = @Band"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@Band", GetBandForFrequency(Freq))
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewBand = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewBand = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewBand = False
        End Try
    End Function

    ''' <summary>
    ''' True when no QSO at all is logged in modeStr, on any band.
    ''' </summary>
    Public Function IsNewMode(modeStr As String) As Boolean
        Dim tablerow As SQLiteDataReader = Nothing
        Dim cmd As String = ""

        Try
            cmd = "Select * from QSOLog where Mode = @Mode"
            command.CommandText = cmd
            command.Parameters.Clear()
            command.Parameters.AddWithValue("@Mode", modeStr)
            tablerow = command.ExecuteReader()
            While tablerow.Read()
                IsNewMode = False
                command.Reset()
                tablerow = Nothing
                Exit Function
            End While
            command.Reset()
            tablerow = Nothing
            IsNewMode = True

        Catch ex As Exception
            command.Reset()
            tablerow = Nothing
            IsNewMode = False
        End Try
    End Function

End Module

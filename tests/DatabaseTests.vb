Imports System.Data.SQLite

''' <summary>
''' Country lookup and the dupe and "new" checks, through DbModule's own routines on the database
''' beside the program.
''' </summary>
Public Class DatabaseTests
    ''' <summary>
    ''' Each entity line gives the name, two zone numbers, the continent, latitude, longitude, UTC
    ''' offset and main prefix, followed by indented prefix lines that end in ";". "=K1HI" lists a
    ''' whole call, which the lookups place in Hawaii although it starts with K. The "#KH6:" line
    ''' adds KH7K to Hawaii. The India block has no closing ";".
    ''' </summary>
    Friend Const CountryFile As String =
        "Sov Mil Order of Malta:   15:  28:  EU:   41.90:   -12.43:    -1.0:  *1A:" & vbCrLf &
        "    1A;" & vbCrLf &
        "United States:            05:  08:  NA:   37.53:    91.67:     5.0:  K:" & vbCrLf &
        "    AA,K,N,W(4)[7];" & vbCrLf &
        "Canada:                   05:  09:  NA:   44.35:    78.75:     5.0:  VE:" & vbCrLf &
        "    CF,VA,VE,VY;" & vbCrLf &
        "Hawaii:                   31:  61:  OC:   21.12:   157.48:    10.0:  KH6:" & vbCrLf &
        "    AH6,KH6,NH6,WH6," & vbCrLf &
        "    =K1HI;" & vbCrLf &
        "#KH6: KH7K(31)[61];" & vbCrLf &
        "India:                    22:  41:  AS:   22.50:   -77.58:    -5.5:  VU:" & vbCrLf &
        "    AT,VU" & vbCrLf

    ''' <summary>
    ''' Starts the program, which opens the database, and empties the log.
    ''' </summary>
    Friend Shared Sub OpenWithEmptyLog()
        ' UI.Main comes first because the connection and command are the program's shared ones. A
        ' closed connection is reopened, since closing the main window closes it.
        UI.Main()
        If connection.State = ConnectionState.Closed Then connection.Open()
        ' The shared command may still hold parameters from an earlier insert, so they are cleared
        ' before the Delete.
        command.Parameters.Clear()
        command.CommandText = "Delete from QSOLog"
        command.ExecuteNonQuery()
    End Sub

    Friend Shared Sub LoadCountryFile()
        ' Written beside the executable, where LoadCtyData reads it. Each call overwrites the file
        ' an earlier test left there.
        File.WriteAllText(Path.Combine(Application.StartupPath, "wl_cty.dat"), CountryFile)
        UI.Main()
        ' UI.Run returns the messages shown during the call, and the load must report one that
        ' contains "complete".
        Dim Said = UI.Run(Sub() LoadCtyData(True))
        Assert.Contains(Said, Function(Text) Text.Contains("complete"))
    End Sub

    ''' <summary>
    ''' Inserts through the shared command with a fresh GUID as ID, filling only five columns.
    ''' CountryPrefix defaults to K, the United States entry.
    ''' </summary>
    Friend Shared Sub Log(ByVal Callsign As String, ByVal Band As String, ByVal Mode As String, Optional ByVal CountryPrefix As String = "K")
        command.Parameters.Clear()
        command.CommandText = "Insert into QSOLog (ID, Callsign, Band, Mode, CountryPrefix) values (@ID, @Callsign, @Band, @Mode, @CountryPrefix)"
        command.Parameters.AddWithValue("@ID", Guid.NewGuid().ToString())
        command.Parameters.AddWithValue("@Callsign", Callsign)
        command.Parameters.AddWithValue("@Band", Band)
        command.Parameters.AddWithValue("@Mode", Mode)
        command.Parameters.AddWithValue("@CountryPrefix", CountryPrefix)
        command.ExecuteNonQuery()
    End Sub

    <Fact>
    Public Sub CountryFileLoadsAndCallsFindTheirCountry()
        LoadCountryFile()
        UI.Run(Sub()
                   Dim Shown As String = ""
                   ' A slash prefix decides the country (VE3/W1AW is Canada), and a whole-call
                   ' entry beats the K prefix (K1HI is Hawaii). W1AW is looked up again last to
                   ' show that the Hawaii and Malta lookups leave no trace on it.
                   For Each Lookup As String() In {({"W1AW", "K: NA/UNITED STATES, Zn 5, DXCC: 291"}),
                                                  ({"VE3/W1AW", "VE: NA/CANADA, Zn 5, DXCC: 1"}),
                                                  ({"KH6ABC", "KH6: OC/HAWAII, Zn 31, DXCC: 110"}),
                                                  ({"K1HI", "KH6: OC/HAWAII, Zn 31, DXCC: 110"}),
                                                  ({"KH7K", "KH6: OC/HAWAII, Zn 31, DXCC: 110"}),
                                                  ({"1A0KM", "1A: EU/SOV MIL ORDER OF MALTA, Zn 15, DXCC: 246"}),
                                                  ({"W1AW", "K: NA/UNITED STATES, Zn 5, DXCC: 291"})}
                       FindCountry(Lookup(0))
                       Assert.Equal(Lookup(1), DigitalExpress.My.MyProject.Forms.Form1.rtbDxInfo.Text)
                   Next
                   ' The last line lacks its ";", and the half-hour offset stays whole.
                   FindCountry("VU2ABC")
                   Assert.Equal("VU: AS/INDIA, Zn 22, DXCC: 324", DigitalExpress.My.MyProject.Forms.Form1.rtbDxInfo.Text)
                   Assert.Equal(-5.5, Country.GMTCorrection)
                   ' A call that no prefix fits leaves the last country in place.
                   FindCountry("Q9ZZZ")
                   Assert.Equal("VU", Country.CountryPrefix)
                   Assert.Equal(324, Country.DXCCID)
               End Sub)
        ' A file that fails partway says so and leaves the loaded country data as it was.
        File.WriteAllText(Path.Combine(Application.StartupPath, "wl_cty.dat"), "#KH6: KH7K(XX)[61];" & vbCrLf & CountryFile)
        Assert.Contains(UI.Run(Sub() LoadCtyData(True)), Function(Text) Text.Contains("failed"))
        UI.Run(Sub() FindCountry("W1AW"))
        Assert.Equal(291, Country.DXCCID)
    End Sub

    <Fact>
    Public Sub DupeChecksFollowDupeType()
        OpenWithEmptyLog()
        Log("W1AW", "20m", "FT8")
        ActiveRadioFrequency = "14074000"
        ActiveMode = "FT8"
        ' DupeType is a program-wide global, so it is saved and restored around the checks.
        Dim Saved = DupeType
        Try
            ' Each row is DupeType, call and expected result, against one logged QSO on 20m FT8
            ' with the radio on 14074000 in FT8. Type 0 flags nothing. Type 1 flags the logged
            ' call but not another. Types 2 to 4 flag it on the same band and mode.
            For Each Check As Object() In {({0S, "W1AW", False}), ({1S, "W1AW", True}), ({1S, "K1ABC", False}),
                                           ({2S, "W1AW", True}), ({3S, "W1AW", True}), ({4S, "W1AW", True})}
                DupeType = Check(0)
                ' Every check is asked twice: the shared command must stay usable.
                Assert.Equal(Check(2), IsDuplicate(Check(1)))
                Assert.Equal(Check(2), IsDuplicate(Check(1)))
            Next
            ' Changing only the mode clears the dupe for types 2 and 4. Changing only the band
            ' clears it for type 3, while type 1 still flags the call on another band.
            ActiveMode = "RTTY"
            DupeType = 2
            Assert.False(IsDuplicate("W1AW"))
            DupeType = 4
            Assert.False(IsDuplicate("W1AW"))
            ActiveMode = "FT8"
            ActiveRadioFrequency = "7074000"
            DupeType = 3
            Assert.False(IsDuplicate("W1AW"))
            DupeType = 1
            Assert.True(IsDuplicate("W1AW"))
        Finally
            DupeType = Saved
        End Try
    End Sub

    <Fact>
    Public Sub NewChecksTellLoggedFromUnlogged()
        OpenWithEmptyLog()
        Log("W1AW", "20M", "FT8", "K")
        ActiveRadioFrequency = "14074000"
        ' Both rounds must give the same answers, which shows each query leaves the shared command
        ' usable.
        For Each Round As Integer In {1, 2}
            Assert.False(IsNewCountry("K"))
            Assert.True(IsNewCountry("VE"))
            Assert.False(IsNewCountryBand("K", "20M"))
            Assert.True(IsNewCountryBand("VE", "20M"))
            ' Here the band is given as a frequency: 14074000 resolves to the logged 20M and
            ' 7074000 does not. IsNewCountryBand takes the band name instead.
            Assert.False(IsNewCountryBandMode("K", "FT8", "14074000"))
            Assert.True(IsNewCountryBandMode("K", "FT8", "7074000"))
            Assert.False(IsNewCountryMode("K", "FT8"))
            Assert.True(IsNewCountryMode("K", "RTTY"))
            Assert.False(IsNewBandMode("FT8", "14074000"))
            Assert.True(IsNewBandMode("RTTY", "14074000"))
            Assert.False(IsNewBand("14074000"))
            Assert.True(IsNewBand("7074000"))
            Assert.False(IsNewMode("FT8"))
            Assert.True(IsNewMode("RTTY"))
        Next
    End Sub
End Class

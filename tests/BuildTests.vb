''' <summary>
''' Checks the settings store, the UTC clock helper, zip extraction, and that each window builds
''' with its resources. Settings work runs inside UI.WithSettingsFile, and window work runs inside
''' UI.Run after UI.Main has started the program.
''' </summary>
Public Class BuildTests
    <Fact>
    Public Sub SettingsRoundTrip()
        UI.WithSettingsFile(
            Sub()
                SaveSettings("MyCall", "W1AW")
                SaveSettings("MyName", "Hiram")
                ' Saving a key a second time replaces the first value, so GetSettings returns the
                ' later one.
                SaveSettings("MyCall", "K1ABC")
                Assert.Equal("K1ABC", GetSettings("MyCall", "none"))
                Assert.Equal("Hiram", GetSettings("MyName", "none"))
                Assert.Equal("none", GetSettings("Missing", "none"))
                ' Saving an empty value makes the key read as missing, so the default comes back.
                SaveSettings("MyName", "")
                Assert.Equal("none", GetSettings("MyName", "none"))
            End Sub)
    End Sub

    <Fact>
    Public Sub GMTNowIsTheUtcClock()
        ' One second of slack absorbs clock granularity, and the upper bound is read after the
        ' call. A result in local time would fall outside the range unless the machine runs at
        ' UTC.
        Dim Before = DateTime.UtcNow.AddSeconds(-1)
        Dim Now = GMTNow()
        Assert.InRange(Now, Before, DateTime.UtcNow)
    End Sub

    <Fact>
    Public Sub ExtractZipUnpacksInsideTheBaseFolderOnly()
        ' A GUID-named folder keeps runs apart. The zip sits beside Base, not inside it, so an
        ' entry that escaped Base would land in Work, where the test looks for it.
        Dim Work = Path.Combine(Path.GetTempPath(), "de-zip-" & Guid.NewGuid().ToString())
        Dim Base = Path.Combine(Work, "OmniRig")
        Directory.CreateDirectory(Base)
        Dim ZipFile = Path.Combine(Work, "OmniRig.zip")
        Using Archive As New IO.Compression.ZipArchive(File.Create(ZipFile), IO.Compression.ZipArchiveMode.Create)
            ' The third name climbs one level out of Base, and the test expects it not to be
            ' written into Work.
            For Each Name As String In {"OmniRigSetup.exe", "Docs/readme.txt", "../outside.txt"}
                Using Writer As New StreamWriter(Archive.CreateEntry(Name).Open())
                    Writer.Write("content of " & Name)
                End Using
            Next
        End Using
        Try
            Assert.True(NoOmniRig.ExtractZip(ZipFile, Base))
            Assert.Equal("content of OmniRigSetup.exe", File.ReadAllText(Path.Combine(Base, "OmniRigSetup.exe")))
            Assert.Equal("content of Docs/readme.txt", File.ReadAllText(Path.Combine(Base, "Docs", "readme.txt")))
            Assert.False(File.Exists(Path.Combine(Work, "outside.txt")))
            ' A missing archive gives False rather than an exception.
            Assert.False(NoOmniRig.ExtractZip(Path.Combine(Work, "missing.zip"), Base))
        Finally
            Directory.Delete(Work, True)
        End Try
    End Sub

    <Fact>
    Public Sub EveryWindowOpensWithItsResources()
        UI.Main()
        UI.Run(Sub()
                   Using Window As New Setup
                       Window.Show()
                       ' Each check reads a property filled from resources, so a window whose
                       ' resources failed to load shows Nothing or empty text.
                       Assert.NotNull(Window.BtnFirst.Image)
                       Assert.NotNull(Window.Icon)
                       Assert.NotEqual("", Window.Label35.Text)
                   End Using
                   Using Window As New NoOmniRig
                       Window.Show()
                       Assert.NotEqual("", Window.Label1.Text)
                   End Using
                   Using Window As New About
                       Window.Show()
                       Assert.StartsWith("Digital Express v. ", Window.Label1.Text)
                   End Using
                   Using Window As New DateTimePickerForm
                       Window.Show()
                   End Using
               End Sub)
    End Sub
End Class

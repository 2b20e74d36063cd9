Public Class BuildTests
    <Fact>
    Public Sub SettingsRoundTrip()
        Dim Saved = iniFileName
        iniFileName = Path.Combine(Path.GetTempPath(), "de-settings-" & Guid.NewGuid().ToString() & ".ini")
        Try
            SaveSettings("MyCall", "W1AW")
            SaveSettings("MyName", "Hiram")
            SaveSettings("MyCall", "K1ABC")
            Assert.Equal("K1ABC", GetSettings("MyCall", "none"))
            Assert.Equal("Hiram", GetSettings("MyName", "none"))
            Assert.Equal("none", GetSettings("Missing", "none"))
            SaveSettings("MyName", "")
            Assert.Equal("none", GetSettings("MyName", "none"))
        Finally
            File.Delete(iniFileName)
            iniFileName = Saved
        End Try
    End Sub
End Class

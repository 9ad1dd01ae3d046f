''' <summary>
''' Checks that DataManagerSettings survives a save to a file and a load back, that loading a
''' missing file yields Nothing, and that the file-name helpers tell charger logs, second-version
''' charger logs and power-logger files apart.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub SettingsSavedToAFileLoadBack()
        ' A random name in the temp folder keeps parallel runs apart, and Finally removes the file
        ' even when an assert fails.
        Dim fn As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
        Try
            Dim saved As New DataManagerSettings
            saved.SQLDBName = "Fleet42"
            saved.SQLDBServer = "127.0.0.1,14330"
            saved.LogFilePath = "/tmp/logs"
            Assert.True(saved.SaveSettingsToFile(fn))

            Dim loaded As DataManagerSettings = DataManagerSettings.LoadSettings(fn)
            Assert.Equal("Fleet42", loaded.SQLDBName)
            Assert.Equal("127.0.0.1,14330", loaded.SQLDBServer)
            Assert.Equal("/tmp/logs", loaded.LogFilePath)
            ' FastLinkDevices is never set before saving, yet it must come back as an object
            ' rather than Nothing.
            Assert.NotNull(loaded.FastLinkDevices)
        Finally
            File.Delete(fn)
        End Try
    End Sub

    <Fact>
    Public Sub MissingSettingsFileLoadsNothing()
        Assert.Null(DataManagerSettings.LoadSettings(Path.Combine(Path.GetTempPath(), "no-such-settings.bin")))
    End Sub

    <Fact>
    Public Sub FileNameHelpersKnowEachKindOfLog()
        ' Worked example: the time "083000123" is cut to six characters, "083000", and the ID
        ' "0042" loses its leading zeros, giving _42.
        Dim name As String = New DataManagerSettings().MakeName("20261215", "083000123", "0042")
        Assert.EndsWith("20261215_083000_42.CLG", name)
        Assert.True(DataManagerSettings.IsChargerFile(name))
        ' A .CLG name counts as a charger file but not as a second-version one, while .cex counts
        ' as second-version.
        Assert.False(DataManagerSettings.IsChargerFileV2(name))
        Assert.True(DataManagerSettings.IsChargerFileV2("unit7.cex"))
        Dim flg As String = DataManagerSettings.MakeFastLinkName("BM12", New Date(2026, 12, 15, 8, 30, 0))
        Assert.True(DataManagerSettings.IsFastLinkFile(flg))
        Assert.False(DataManagerSettings.IsFastLinkFile(name))
        Assert.False(DataManagerSettings.IsChargerFile("x"))
    End Sub
End Class

''' <summary>
''' Starts the program through its splash form on an empty or prefilled settings key and checks what
''' the start reads and writes. With no stored settings, the first start writes English, LunaSilver
''' and False. Stored values are applied to the theme and the texts. A stored language without a
''' file falls back to English and is written back. A missing required file or folder in the working
''' directory stops the start with a message before any settings key exists.
''' </summary>
Public Class StartTests

    <Fact>
    Sub FirstStartWritesTheDefaultsAndTheSecondReadsThem()
        Run(Sub()
                Dim main = StartProgram()
                Assert.Equal("English", Setting("Language"))
                Assert.Equal("LunaSilver", Setting("Theme"))
                Assert.Equal("False", Setting("Updates"))
                ' The label joins the language's selection text with the first countdown name, so
                ' the Testish start shows Chosen: in its place.
                Assert.Equal("Selected: CountDown 1", main.selected.Text)
                Assert.Equal(6, main.tab.TabPages.Count)
            End Sub)
    End Sub

    <Fact>
    Sub AFilledStoreIsReadAndItsThemeAndLanguageApplied()
        Run(Sub()
                Dim main = StartProgram()
                Assert.Equal("Testish", Global.SyreTix.publicvars.varlang)
                Assert.Equal("VistaBlack", main.QGlobalColorSchemeManager1.Global.CurrentTheme)
                Assert.Equal("On duty", main.ckenabled1.Text)
                Assert.Equal("Chosen: CountDown 1", main.selected.Text)
                Assert.Equal("True", Setting("Updates"))
            End Sub, {"Language", "Testish", "Theme", "VistaBlack", "Updates", "True"})
    End Sub

    <Fact>
    Sub AStoredLanguageWithoutItsFileFallsBackToEnglish()
        Run(Sub()
                Dim main = StartProgram()
                Assert.Equal("English", Global.SyreTix.publicvars.varlang)
                Assert.Equal("English", Setting("Language"))
                Assert.Equal("Enabled", main.ckenabled1.Text)
            End Sub, {"Language", "Klingon", "Theme", "LunaBlue", "Updates", "False"})
    End Sub

    <Theory>
    <InlineData("AxInterop.WMPLib.dll", "'AxInterop.WMPLib.dll' is missing!")>
    <InlineData("Languages", "The 'Languages' directory is missing!")>
    <InlineData("Languages/English.lngx", "'English.lngx' is missing!")>
    Sub AMissingFileStopsTheStart(missing As String, message As String)
        ' Each case copies the required files into a fresh folder under Store and then removes
        ' one, so the shared program folder stays complete for the other tests.
        Dim folder = IO.Path.Combine(Store, "program-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Languages"))
        For Each file In {"Qios.DevSuite.Components.dll", "Interop.IWshRuntimeLibrary.dll", "AxInterop.WMPLib.dll", "Interop.WMPLib.dll", "Languages/English.lngx"}
            IO.File.Copy(IO.Path.Combine(Application.StartupPath, file), IO.Path.Combine(folder, file))
        Next
        ' Languages is a folder and the other two are files, so the kind of path decides which
        ' delete runs.
        If IO.Directory.Exists(IO.Path.Combine(folder, missing)) Then IO.Directory.Delete(IO.Path.Combine(folder, missing), True) Else IO.File.Delete(IO.Path.Combine(folder, missing))
        Run(Sub()
                Environment.CurrentDirectory = folder
                Forms.splash.Show()
                Assert.True(WaitFor(Function() Open(Of Global.SyreTix.splash)() Is Nothing))
                ' A condition that never holds just pumps messages for one second, which gives
                ' main time to appear if the start went on anyway.
                WaitFor(Function() False, 1)
                Assert.Null(Open(Of Global.SyreTix.main)())
                Assert.Contains(Messages, Function(m) m.Contains(message))
                ' Reset deletes this key before every test, so its absence shows the start stopped
                ' before writing any setting.
                Assert.Null(Registry.CurrentUser.OpenSubKey("SOFTWARE\ZENNELIX Alarm after CountDown"))
            End Sub)
    End Sub

End Class

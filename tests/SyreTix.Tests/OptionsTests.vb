''' <summary>
''' Works the options dialog through its default instance in Forms or from the ribbon caption, and
''' reads back the registry values with Setting. Preview applies a theme to main at once, and Cancel
''' restores the stored theme. OK writes the theme, the update check and the language. A changed
''' language instead asks for a restart and closes main. The start-with-Windows box creates or
''' deletes a shortcut in the user's Startup folder.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' The path the start-with-Windows option writes to. The test expects the file's text to equal
    ''' the executable path.
    ''' </summary>
    Private Shared ReadOnly Shortcut As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "\ZENNELIX Alarm after CountDown.lnk"

    <Fact>
    Sub PreviewShowsAThemeAndCancelPutsTheOldOneBack()
        Run(Sub()
                Dim main = StartProgram()
                Dim before = main.BackColor
                Choose(main.QRibbonCaption1.Items, "Options")
                Dim options = Open(Of Global.SyreTix.frmopz)()
                Assert.Equal("Vista Black", options.cbotheme.Text)
                ' The combo shows spaced names, while the scheme manager and the registry use them
                ' without spaces, so Luna Olive becomes LunaOlive.
                options.cbotheme.Text = "Luna Olive"
                options.btnpreviewtheme.PerformClick()
                Assert.Equal("LunaOlive", main.QGlobalColorSchemeManager1.Global.CurrentTheme)
                Assert.NotEqual(before, main.BackColor)
                options.btncanc.PerformClick()
                Assert.Equal("VistaBlack", main.QGlobalColorSchemeManager1.Global.CurrentTheme)
                Assert.Equal(before, main.BackColor)
                Assert.Equal("VistaBlack", Setting("Theme"))
            End Sub, {"Language", "English", "Theme", "VistaBlack", "Updates", "False"})
    End Sub

    ''' <summary>
    ''' Names do not always map by dropping spaces: Basic is stored as HighContrast and Basic 2 as
    ''' Default. Showing the dialog again turns each stored value back into its displayed name.
    ''' </summary>
    <Theory>
    <InlineData("Basic", "HighContrast")>
    <InlineData("Basic 2", "Default")>
    <InlineData("Luna Blue", "LunaBlue")>
    Sub OKSavesTheThemeAndTheUpdateSetting(name As String, theme As String)
        Run(Sub()
                Dim main = StartProgram()
                Forms.frmopz.Show()
                Forms.frmopz.cbotheme.Text = name
                Forms.frmopz.ckupdate.Checked = True
                Forms.frmopz.btnok.PerformClick()
                Assert.Equal(theme, Setting("Theme"))
                Assert.Equal("True", Setting("Updates"))
                Assert.Equal("English", Setting("Language"))
                Assert.Equal(theme, main.QGlobalColorSchemeManager1.Global.CurrentTheme)
                ' With the language unchanged, OK shows no message and main stays visible, unlike
                ' a language change.
                Assert.Empty(Messages)
                Assert.True(main.Visible)
                Forms.frmopz.Show()
                Assert.Equal(name, Forms.frmopz.cbotheme.Text)
                Assert.True(Forms.frmopz.ckupdate.Checked)
            End Sub)
    End Sub

    <Fact>
    Sub AnotherLanguageIsSavedAndAsksForARestart()
        Run(Sub()
                Dim main = StartProgram()
                Forms.frmopz.Show()
                Assert.Equal("English", Forms.frmopz.cbolang.Text)
                Assert.Contains("Testish", Forms.frmopz.cbolang.Items)
                Assert.Contains("English", Forms.frmopz.cbolang.Items)
                Forms.frmopz.cbolang.Text = "Testish"
                Forms.frmopz.btnok.PerformClick()
                Assert.Equal("Testish", Setting("Language"))
                ' A new language is saved, and then a restart message is shown and main is
                ' disposed instead of staying open.
                Assert.Contains("Restart ZENNELIX Alarm after CountDown", Messages)
                Assert.True(main.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub StartWithWindowsWritesAndRemovesTheShortcut()
        Run(Sub()
                StartProgram()
                Forms.frmopz.Show()
                Assert.False(Forms.frmopz.ckstartwin.Checked)
                Forms.frmopz.ckstartwin.Checked = True
                Forms.frmopz.btnok.PerformClick()
                Assert.True(IO.File.Exists(Shortcut))
                Assert.Equal(Application.ExecutablePath, IO.File.ReadAllText(Shortcut))
                ' The shortcut belongs in the Startup folder only, never beside the executable.
                Assert.False(IO.File.Exists(Application.StartupPath & "\ZENNELIX Alarm after CountDown.lnk"))
                Forms.frmopz.Show()
                Assert.True(Forms.frmopz.ckstartwin.Checked)
                Forms.frmopz.ckstartwin.Checked = False
                Forms.frmopz.btnok.PerformClick()
                Assert.False(IO.File.Exists(Shortcut))
            End Sub)
    End Sub

End Class

''' <summary>
''' Drives the update and about dialogs of a program started with StartProgram, opening them from
''' the ribbon caption or the tray menu inside Run. The update check reaches the network only
''' through Net.WebRequest.DefaultWebProxy. WithSite points that proxy at a local process that
''' serves the given version text. A proxy on a port with nothing listening makes the check fail
''' instead. Dialogs are found with Open, which returns only visible forms, so a closed dialog reads
''' as Nothing.
''' </summary>
Public Class DialogTests

    <Theory>
    <InlineData("9.9.9.9", True)>
    <InlineData("1.0.0.0", False)>
    <InlineData("soon", False)>
    Sub UpdatesShowsTheServedVersion(served As String, newer As Boolean)
        WithSite(served, Sub() Run(Sub()
                    Dim main = StartProgram()
                    Choose(main.QRibbonCaption1.Items, "Updates")
                    Dim updates = Open(Of Global.SyreTix.frmupdate)()
                    Assert.Equal("Current version: 1.0.0.0", updates.lblcurvers.Text)
                    Assert.Equal("Latest version: " & served, updates.lbllatest.Text)
                    Assert.Equal(newer, updates.btnupdate.Enabled)
                    ' When a newer version is served, the current version is red and the latest
                    ' green; otherwise they are green and blue.
                    Assert.Equal(If(newer, Color.Red, Color.Green), updates.lblcurvers.ForeColor)
                    Assert.Equal(If(newer, Color.Green, Color.Blue), updates.lbllatest.ForeColor)
                End Sub))
    End Sub

    <Fact>
    Sub UpdatesShowsAnErrorWhenTheSiteCannotBeReached()
        ' FreePort stops its listener before returning, so requests through this proxy fail and
        ' the dialog shows Error in red.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", FreePort())
        Run(Sub()
                Dim main = StartProgram()
                main.traymnuupdates.PerformClick()
                Dim updates = Open(Of Global.SyreTix.frmupdate)()
                Assert.Equal("Latest version: Error", updates.lbllatest.Text)
                Assert.Equal(Color.Red, updates.lbllatest.ForeColor)
                Assert.False(updates.btnupdate.Enabled)
            End Sub)
    End Sub

    <Theory>
    <InlineData("9.9.9.9", True)>
    <InlineData("1.0.0.0", False)>
    <InlineData("1.0.0.0" & vbLf, False)>
    Sub TheStartUpCheckAsksOnlyForANewerVersion(served As String, asks As Boolean)
        ' Answer No dismisses the prompt without downloading, and the stored Updates value True
        ' turns the start-up check on. The trailing line feed in the third case must not make an
        ' equal version count as newer.
        WithSite(served, Sub() Run(Sub()
                    Answer = DialogResult.No
                    StartProgram()
                    Assert.Equal(asks, Messages.Contains("A new version is available. Do you want to download it now?"))
                End Sub, {"Language", "English", "Theme", "LunaSilver", "Updates", "True"}))
    End Sub

    <Fact>
    Sub AboutShowsTheAssemblyAndTheLanguageInfo()
        Run(Sub()
                Dim main = StartProgram()
                main.traymnuinfo.PerformClick()
                Dim about = Open(Of Global.SyreTix.frmabt)()
                Assert.Equal("ZENNELIX Alarm after CountDown", about.lblname.Text)
                Assert.Equal("v. 1.0.0.0", about.lblvers.Text)
                Assert.Equal("Copyright © 2011 Fabrikam Labs", about.lblcopy.Text)
                ' QButton1 opens a message box whose text AnswerDialogs records. The OK button
                ' then closes the dialog, so Open finds no visible one.
                about.QButton1.PerformClick()
                Assert.Contains(Messages, Function(m) m.StartsWith("Language English for ZENNELIX Alarm after CountDown"))
                about.okbutton.PerformClick()
                Assert.Null(Open(Of Global.SyreTix.frmabt)())
            End Sub)
    End Sub

End Class

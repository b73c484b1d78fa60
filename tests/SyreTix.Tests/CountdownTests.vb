''' <summary>
''' Tests that drive the program's countdowns as a user would, through the main form's checkboxes,
''' time boxes, mode boxes and the Start and Stop items on the ribbon caption. They check the
''' timers, clock text, progress bar, player state and status bar. Each test builds its form with
''' StartProgram inside Run, and most arm countdown 1 through Arm. Arm picks the sound through the
''' open dialog's FileName before pressing the sound button, and chooses Start only once the form
''' has enabled it. Start and Stop act on the countdown whose tab is selected.
''' </summary>
Public Class CountdownTests

    ''' <summary>Sets countdown 1 as a user does: Enabled, a time, a mode, a sound; then Start.</summary>
    Private Shared Sub Arm(main As Global.SyreTix.main, seconds As String, mode As String, Optional loops As String = "")
        main.ckenabled1.Checked = True
        main.s1.Text = seconds
        main.cboloop1.Text = mode
        ' Clearing the loop count keeps an earlier Arm's count from carrying over into a mode that
        ' takes none.
        main.txtloop1.Text = loops
        ' The file name is set on the dialog before the sound button is pressed, because that
        ' button takes its sound from the dialog.
        main.opensound.FileName = IO.Path.Combine(Store, "alarm.wav")
        main.btnsound1.PerformClick()
        ' Start is chosen only after the form enables its button; the assert fails the test if
        ' that never happens.
        Assert.True(WaitFor(Function() main.btnstart.Enabled))
        Choose(main.QRibbonCaption1.Items, "Start Selected CountDown")
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("en-US")>
    Sub ACountdownCountsDownPlaysOnceAndResets(culture As String)
        Run(Sub()
                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(culture)
                Dim main = StartProgram()
                ' With two seconds the clock must pass 00:00:01 before the alarm, which lets the
                ' test see a mid-run tick.
                Arm(main, "02", "NONE")
                Assert.True(main.t1.Enabled)
                ' The hour box is locked while the countdown runs and unlocked again once it ends.
                Assert.False(main.h1.Enabled)
                Assert.True(WaitFor(Function() main.clock1.Text = "00:00:01"), main.clock1.Text)
                Assert.True(main.pb1.Value > main.pb1.Minimum)
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                ' In NONE mode one alarm ends the run: the timer stops, the clock and bar go back
                ' to zero, and the time boxes unlock.
                Assert.False(main.t1.Enabled)
                Assert.Equal("00:00:00", main.clock1.Text)
                Assert.Equal(0, main.pb1.Value)
                Assert.True(main.h1.Enabled)
                ' The loop count box stays disabled because NONE takes no count.
                Assert.False(main.txtloop1.Enabled)
                ' A busy moment over the end second delays the ticks past it; the alarm still plays.
                Arm(main, "01", "NONE")
                Thread.Sleep(2500)
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                Assert.True(WaitFor(Function() Not main.t1.Enabled))
            End Sub)
    End Sub

    <Fact>
    Sub LoopStartsAgainAfterEachAlarm()
        Run(Sub()
                Dim main = StartProgram()
                Arm(main, "01", "Loop")
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                ' In Loop mode each restart raises the bar's Maximum, so a growing Maximum counts
                ' the restarts; two more are awaited after the first alarm.
                Dim firstEnd = main.pb1.Maximum
                Assert.True(main.t1.Enabled)
                Assert.True(WaitFor(Function() main.pb1.Maximum > firstEnd))
                ' The timer must still be running after the second restart, since Loop has no end.
                Assert.True(WaitFor(Function() main.pb1.Maximum > firstEnd + 1, 4))
                Assert.True(main.t1.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub NumberedLoopsPlayTheGivenNumberOfTimesThenReset()
        Run(Sub()
                Dim main = StartProgram()
                ' With a count of 2, the countdown must run two rounds and then stop, clear its
                ' clock and unlock the count box.
                Arm(main, "01", "N° Loops", "2")
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                Assert.True(main.t1.Enabled)
                Assert.True(WaitFor(Function() Not main.t1.Enabled, 4))
                Assert.Equal("00:00:00", main.clock1.Text)
                Assert.True(main.txtloop1.Enabled)
                ' Stopped after one alarm and started again, it plays the given number again.
                Arm(main, "01", "N° Loops", "2")
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                ' Stop is chosen after the first alarm of a two-loop run, so the next Arm must
                ' start a fresh count of two rather than the one that was left.
                Choose(main.QRibbonCaption1.Items, "Stop Selected CountDown")
                Arm(main, "01", "N° Loops", "2")
                Dim firstEnd = main.pb1.Maximum
                ' A raised Maximum with the timer still on shows that a second round began after
                ' the new start.
                Assert.True(WaitFor(Function() main.pb1.Maximum > firstEnd))
                Assert.True(main.t1.Enabled)
                Assert.True(WaitFor(Function() Not main.t1.Enabled, 4))
                ' An empty count plays once.
                Arm(main, "01", "N° Loops", "")
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                Assert.True(WaitFor(Function() Not main.t1.Enabled))
            End Sub)
    End Sub

    <Fact>
    Sub StartIsRefusedWithoutATimeOrASound()
        Run(Sub()
                Dim main = StartProgram()
                ' Zero seconds with empty hour and minute boxes must be refused with the ltime
                ' message.
                Arm(main, "00", "NONE")
                Assert.Contains(Global.SyreTix.publicvars.ltime, Messages)
                ' An empty box counts as 0: the minute alone starts it.
                main.s1.Text = ""
                main.m1.Text = "01"
                Choose(main.QRibbonCaption1.Items, "Start Selected CountDown")
                Assert.True(main.t1.Enabled)
                Assert.True(WaitFor(Function() main.btnstop.Enabled))
                Choose(main.QRibbonCaption1.Items, "Stop Selected CountDown")
                main.s1.Text = "05"
                ' An empty dialog file name means countdown 2 gets no sound, so Start on its tab
                ' must be refused with the lselectsound message.
                main.opensound.FileName = ""
                ' The tab is switched first because Start acts on the selected tab's countdown.
                main.tab.SelectedTab = main.tab2
                main.ckenabled2.Checked = True
                main.s2.Text = "05"
                Assert.True(WaitFor(Function() main.btnstart.Enabled))
                Choose(main.QRibbonCaption1.Items, "Start Selected CountDown")
                Assert.Contains(Global.SyreTix.publicvars.lselectsound, Messages)
                ' Neither countdown may be running after the refusal, and countdown 2's hour box
                ' stays editable.
                Assert.False(main.t1.Enabled Or main.t2.Enabled)
                Assert.True(main.h2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub StopResetsTheSelectedCountdown()
        Run(Sub()
                Dim main = StartProgram()
                ' Thirty seconds keeps the countdown running while Stop is chosen.
                Arm(main, "30", "NONE")
                Assert.True(WaitFor(Function() main.btnstop.Enabled))
                Choose(main.QRibbonCaption1.Items, "Stop Selected CountDown")
                Assert.False(main.t1.Enabled)
                Assert.Equal("00:00:00", main.clock1.Text)
                ' Stop puts the bar's Maximum back to 100 and unlocks the hour, second and sound
                ' controls.
                Assert.Equal(100, main.pb1.Maximum)
                Assert.True(main.h1.Enabled And main.s1.Enabled And main.btnsound1.Enabled)
                Assert.True(WaitFor(Function() main.action.Text = "Action: Stopped"))
            End Sub)
    End Sub

    <Fact>
    Sub UntickingEnabledStopsThePlayerAndLocksTheControls()
        Run(Sub()
                Dim main = StartProgram()
                Arm(main, "01", "Loop")
                ' The player is loaded with the exact path that was picked through the dialog.
                Assert.Equal(IO.Path.Combine(Store, "alarm.wav"), main.mp1.URL)
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsPlaying))
                ' Unticking Enabled during Loop playback must stop the player, stop the timer, and
                ' disable every control of that countdown, including the player's own controls.
                main.ckenabled1.Checked = False
                Assert.True(WaitFor(Function() main.mp1.playState = WMPPlayState.wmppsStopped))
                Assert.True(WaitFor(Function() Not main.h1.Enabled))
                Assert.False(main.t1.Enabled Or main.btnsound1.Enabled Or main.btnstart.Enabled Or main.btnstop.Enabled Or main.mp1.Ctlenabled)
                Assert.Equal("Status: Disabled", main.status.Text)
            End Sub)
    End Sub

    <Fact>
    Sub TheTimerKeepsTheTimeInRangeAndTheStatusBarOnTheSelectedTab()
        Run(Sub()
                Dim main = StartProgram()
                main.tab.SelectedTab = main.tab3
                Assert.Equal("Selected: CountDown 3", main.selected.Text)
                main.ckenabled3.Checked = True
                ' Out-of-range values are typed in; Timer1 must bring them down to 24 hours, 59
                ' minutes and 59 seconds.
                main.h3.Text = "30"
                main.m3.Text = "75"
                main.s3.Text = "99"
                Assert.True(WaitFor(Function() main.h3.Text = "24" And main.m3.Text = "59" And main.s3.Text = "59"))
                Assert.Equal("Status: Enabled", main.status.Text)
                Assert.Equal("Action: Stopped", main.action.Text)
                ' Over an up/down box the timer pauses; leaving it for another control resumes it.
                Cursor.Position = main.s3.PointToScreen(New Point(5, 5))
                Assert.True(WaitFor(Function() Not main.Timer1.Enabled))
                Cursor.Position = main.clock3.PointToScreen(New Point(5, 5))
                Assert.True(WaitFor(Function() main.Timer1.Enabled))
                ' Moving the cursor to the screen corner keeps it off the form's up/down boxes, so
                ' Timer1 is not paused for the rest of the test.
                Cursor.Position = Point.Empty
                main.tab.SelectedTab = main.tab4
                Assert.Equal("Selected: CountDown 4", main.selected.Text)
                ' Countdown 4 was never enabled, so the status shown for its tab must read
                ' Disabled.
                Assert.True(WaitFor(Function() main.status.Text = "Status: Disabled"))
            End Sub)
    End Sub

End Class

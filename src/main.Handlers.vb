' Runs up to six separate countdown alarms, one per tab, on a ribbon form. listcontrols gathers
' each tab's controls into lists indexed 0 to 5. tab_ActivePageChanged sets tabsel to the tab on
' show, and the start and stop buttons and the sound picker act on that index. Timer1 stamps
' current with the clock time and refreshes the selected tab's controls. Timers t1 to t6 pass
' their index to timecount, which compares current with the end time in cd, plays the sound and
' then restarts or resets by the loop mode. A close by the user only hides the form to the tray;
' the exit items set ext so that it really closes.
Imports System.ComponentModel
Imports Qios.DevSuite.Components

Partial Public Class main
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    ''' <summary>
    ''' Adds the controls in the order 1 to 6, so list index 0 is tab1 and index 5 is tab6, matching
    ''' tabsel. main_Load calls this last, and every handler that indexes these lists depends on it
    ''' having run.
    ''' </summary>
    Sub listcontrols()
        'List all controls in one unique list
        ckenabled.Add(ckenabled1)
        ckenabled.Add(ckenabled2)
        ckenabled.Add(ckenabled3)
        ckenabled.Add(ckenabled4)
        ckenabled.Add(ckenabled5)
        ckenabled.Add(ckenabled6)
        h.Add(h1)
        h.Add(h2)
        h.Add(h3)
        h.Add(h4)
        h.Add(h5)
        h.Add(h6)
        m.Add(m1)
        m.Add(m2)
        m.Add(m3)
        m.Add(m4)
        m.Add(m5)
        m.Add(m6)
        s.Add(s1)
        s.Add(s2)
        s.Add(s3)
        s.Add(s4)
        s.Add(s5)
        s.Add(s6)
        cboloop.Add(cboloop1)
        cboloop.Add(cboloop2)
        cboloop.Add(cboloop3)
        cboloop.Add(cboloop4)
        cboloop.Add(cboloop5)
        cboloop.Add(cboloop6)
        txtloop.Add(txtloop1)
        txtloop.Add(txtloop2)
        txtloop.Add(txtloop3)
        txtloop.Add(txtloop4)
        txtloop.Add(txtloop5)
        txtloop.Add(txtloop6)
        btnsound.Add(btnsound1)
        btnsound.Add(btnsound2)
        btnsound.Add(btnsound3)
        btnsound.Add(btnsound4)
        btnsound.Add(btnsound5)
        btnsound.Add(btnsound6)
        clock.Add(clock1)
        clock.Add(clock2)
        clock.Add(clock3)
        clock.Add(clock4)
        clock.Add(clock5)
        clock.Add(clock6)
        pb.Add(pb1)
        pb.Add(pb2)
        pb.Add(pb3)
        pb.Add(pb4)
        pb.Add(pb5)
        pb.Add(pb6)
        t.Add(t1)
        t.Add(t2)
        t.Add(t3)
        t.Add(t4)
        t.Add(t5)
        t.Add(t6)
        mp.Add(mp1)
        mp.Add(mp2)
        mp.Add(mp3)
        mp.Add(mp4)
        mp.Add(mp5)
        mp.Add(mp6)
    End Sub

    Private Sub main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ext is set only by the exit menu items. Every other close by the user hides the window to
        ' the tray instead; a close by the system, such as a shutdown, goes ahead.
        If ext = True Or e.CloseReason <> CloseReason.UserClosing Then 'Exit from menu
            ' Lets a failure closing one of the other forms skip to the next Close rather than end
            ' the handler.
            On Error Resume Next
            frmabt.Close()
            frmopz.Close()
            frmupdate.Close()
            splash.Close()
        Else 'Go to system tray
            ' Cancelling the close keeps the form, and with it the countdown timers t1 to t6,
            ' alive while the window is hidden.
            e.Cancel = True
            Me.Visible = False
            QRibbonApplicationButton1.Visible = False
            Me.trayicon.BalloonTipIcon = ToolTipIcon.Info
            Me.trayicon.BalloonTipTitle = "ZENNELIX Alarm after CountDown"
            Me.trayicon.BalloonTipText = lballontip
            ' The balloon shows for 3000 milliseconds.
            Me.trayicon.ShowBalloonTip(3000)
        End If
    End Sub

    Private Sub main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the text assignments below, which read the l-prefixed variables.
        readlng(varlang)
        ' No countdown is running at start-up; Timer1_Tick reads these flags to choose between its
        ' started and stopped layouts.
        For index = 0 To 5
            started(index) = False
        Next

        'Set main texts
        ckenabled1.Text = lenabled
        ckenabled2.Text = lenabled
        ckenabled3.Text = lenabled
        ckenabled4.Text = lenabled
        ckenabled5.Text = lenabled
        ckenabled6.Text = lenabled

        btnsound1.Text = lbtnsound
        btnsound2.Text = lbtnsound
        btnsound3.Text = lbtnsound
        btnsound4.Text = lbtnsound
        btnsound5.Text = lbtnsound
        btnsound6.Text = lbtnsound

        ' Matches the first tab, since tabsel has not been set by a page change yet.
        selected.Text = lselected + " CountDown 1"
        mnuexit.Title = lmnuexit
        btnstart.ToolTipText = lbtnstart
        btnstop.ToolTipText = lbtnstop
        btnopz.Title = lbtnopz
        btnupdates.Title = lbtnupdates
        btnhelp.Title = lbtnhelp
        btninfo.Title = lbtninfo

        traymnuexit.Text = lmnuexit
        traymnuinfo.Text = lbtninfo
        traymnuupdates.Text = lbtnupdates

        ' Comes after the texts are set; the lists just refer to the same controls by index.
        listcontrols()

    End Sub

    Private Sub btnopz_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnopz.ItemActivating
        frmopz.Show()
    End Sub

    Private Sub btninfo_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btninfo.ItemActivating
        frmabt.Show()
    End Sub

    ''' <summary>
    ''' A page whose name is not tab1 to tab6 leaves tabsel unchanged, but that tab's sound is still
    ''' reloaded below.
    ''' </summary>
    Private Sub tab_ActivePageChanged(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QTabPageChangeEventArgs) Handles tab.ActivePageChanged
        'Sets the main vars according to the selected CountDown.
        If tab.ActiveTabPage.Name = "tab1" Then
            tabsel = 0
            selected.Text = lselected + " CountDown 1"
        ElseIf tab.ActiveTabPage.Name = "tab2" Then
            tabsel = 1
            selected.Text = lselected + " CountDown 2"
        ElseIf tab.ActiveTabPage.Name = "tab3" Then
            tabsel = 2
            selected.Text = lselected + " CountDown 3"
        ElseIf tab.ActiveTabPage.Name = "tab4" Then
            tabsel = 3
            selected.Text = lselected + " CountDown 4"
        ElseIf tab.ActiveTabPage.Name = "tab5" Then
            tabsel = 4
            selected.Text = lselected + " CountDown 5"
        ElseIf tab.ActiveTabPage.Name = "tab6" Then
            tabsel = 5
            selected.Text = lselected + " CountDown 6"
        End If
        If Not soundurl(tabsel) = "" Then
            ' Calling stop right after assigning URL keeps the newly loaded file from playing when
            ' the user only switches tabs.
            mp(tabsel).URL = soundurl(tabsel)
            mp(tabsel).Ctlcontrols.stop()
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' current is the clock time shared with btnstart and timecount. It only advances here, so
        ' while Timer1 is off, countdowns compare against the last stamped time.
        current = Now
        ' Errors from comparing non-numeric box text with numbers below are skipped, so one bad
        ' value does not end the tick.
        On Error Resume Next
        ' Only the tab on show is refreshed. Other tabs keep whatever enabled state they last had.
        If ckenabled(tabsel).Checked Then 'if the selected countdown is enabled

            mp(tabsel).Ctlenabled = True
            If started(tabsel) Then 'if its started
                btnstart.Enabled = False
                btnstop.Enabled = True
                action.Text = laction + " " + lstarted
            Else
                action.Text = laction + " " + lstopped 'if stopped
                status.Text = lstatus + " " + lenabled
                'up da up down
                h(tabsel).Enabled = True
                m(tabsel).Enabled = True
                s(tabsel).Enabled = True
                cboloop(tabsel).Enabled = True
                btnsound(tabsel).Enabled = True
                clock(tabsel).Enabled = True
                pb(tabsel).Enabled = True
                ' txtloop is enabled here only in the loop-count mode. In other modes it keeps its
                ' current state.
                If cboloop(tabsel).Text = "N° Loops" Then 'up da loops
                    txtloop(tabsel).Enabled = True
                End If
                btnstart.Enabled = True
                btnstop.Enabled = False
            End If
            ' The Text is compared and set as a number, clamping hours to 0–24 and minutes and
            ' seconds to 0–59. For example, 75 typed in minutes becomes 59 on the next tick.
            If h(tabsel).Text > 24 Then
                h(tabsel).Text = 24
            ElseIf h(tabsel).Text < 0 Then
                h(tabsel).Text = 0
            End If
            If m(tabsel).Text > 59 Then
                m(tabsel).Text = 59
            ElseIf m(tabsel).Text < 0 Then
                m(tabsel).Text = 0
            End If
            If s(tabsel).Text > 59 Then
                s(tabsel).Text = 59
            ElseIf s(tabsel).Text < 0 Then
                s(tabsel).Text = 0
            End If
        Else
            ' Turning a countdown off silences its sound, stops its timer and marks it as not
            ' started.
            t(tabsel).Enabled = False
            mp(tabsel).Ctlcontrols.stop()
            mp(tabsel).Ctlenabled = False
            status.Text = lstatus + " " + ldisabled
            'Down da down
            h(tabsel).Enabled = False
            m(tabsel).Enabled = False
            s(tabsel).Enabled = False
            cboloop(tabsel).Enabled = False
            btnsound(tabsel).Enabled = False
            clock(tabsel).Enabled = False
            pb(tabsel).Enabled = False
            txtloop(tabsel).Enabled = False
            ' Neither button can act on an unchecked countdown until the box is checked again and
            ' a tick enables them.
            btnstart.Enabled = False
            btnstop.Enabled = False
            started(tabsel) = False
        End If
    End Sub

    Private Sub btnupdates_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnupdates.ItemActivating
        frmupdate.Show()
    End Sub

    Private Sub btnstart_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnstart.ItemActivating
        ' At least one of hours, minutes or seconds must be non-zero (Val reads an empty box as 0),
        ' and a sound must be chosen, before the countdown starts.
        If Val(s(tabsel).Text) = 0 And Val(m(tabsel).Text) = 0 And Val(h(tabsel).Text) = 0 Then
            MsgBox(ltime, MsgBoxStyle.Exclamation) 'make sure that at least one number is setted
        ElseIf soundurl(tabsel) = "" Then
            MsgBox(lselectsound, MsgBoxStyle.Exclamation) 'make sure that the tab has a sound selected
        Else
            started(tabsel) = True
            nloop(tabsel) = 0
            ' The end time is built from current, the last time stamped by Timer1, not from Now.
            ' For example, 0 h 1 m 30 s added to 14:05:30 gives 14:07:00.
            cd(tabsel) = current.AddSeconds(Val(s(tabsel).Text)).AddMinutes(Val(m(tabsel).Text)).AddHours(Val(h(tabsel).Text)) 'set the CountDown value
            ' The bar range is in seconds from the start of the day, for example 14:05:30 gives
            ' 50730. A countdown of 1 minute 30 seconds gives Minimum 50730 and Maximum 50820.
            pb(tabsel).Minimum = current.TimeOfDay.TotalSeconds 'set progressbar minimum
            pb(tabsel).Maximum = pb(tabsel).Minimum + (cd(tabsel) - current).TotalSeconds 'set progressbar maximum
            ' From here the tab's own timer drives timecount. The next Timer1 tick sees started
            ' and swaps the start and stop buttons.
            t(tabsel).Enabled = True
            'Down da down
            h(tabsel).Enabled = False
            m(tabsel).Enabled = False
            s(tabsel).Enabled = False
            cboloop(tabsel).Enabled = False
            txtloop(tabsel).Enabled = False
            btnsound(tabsel).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only the selected tab is reset. btnstart is re-enabled by the next Timer1 tick, once it sees
    ''' started as False.
    ''' </summary>
    Private Sub btnstop_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnstop.ItemActivating
        'Set everythig to the default values
        started(tabsel) = False
        t(tabsel).Enabled = False
        ' Putting the bar back to 0–100 with Value 0 leaves it empty and ready for the next start.
        pb(tabsel).Minimum = 0
        pb(tabsel).Maximum = 100
        pb(tabsel).Value = 0
        clock(tabsel).Text = "00:00:00"
        h(tabsel).Enabled = True
        m(tabsel).Enabled = True
        s(tabsel).Enabled = True
        cboloop(tabsel).Enabled = True
        If cboloop(tabsel).Text = "N° Loops" Then
            txtloop(tabsel).Enabled = True
        End If
        btnsound(tabsel).Enabled = True
    End Sub

    ''' <summary>
    ''' While Timer1 is off, the selected tab's buttons, limits and current time are not refreshed.
    ''' </summary>
    Private Sub updown_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles s1.MouseMove, s2.MouseMove, s3.MouseMove, s4.MouseMove, s5.MouseMove, s6.MouseMove, m1.MouseMove, m2.MouseMove, m3.MouseMove, m4.MouseMove, m5.MouseMove, m6.MouseMove, h1.MouseMove, h2.MouseMove, h3.MouseMove, h4.MouseMove, h5.MouseMove, h6.MouseMove
        'Stop the timer to not continue running up/down up/down up/down ;-D
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Moving the pointer back over the tabs, or off an up/down box, resumes Timer1.
    ''' </summary>
    Private Sub tab_MouseMove(sender As Object, e As System.EventArgs) Handles tab.MouseMove, tab1.MouseMove, tab2.MouseMove, tab3.MouseMove, tab4.MouseMove, tab5.MouseMove, tab6.MouseMove, s1.MouseLeave, s2.MouseLeave, s3.MouseLeave, s4.MouseLeave, s5.MouseLeave, s6.MouseLeave, m1.MouseLeave, m2.MouseLeave, m3.MouseLeave, m4.MouseLeave, m5.MouseLeave, m6.MouseLeave, h1.MouseLeave, h2.MouseLeave, h3.MouseLeave, h4.MouseLeave, h5.MouseLeave, h6.MouseLeave
        'Re-start the timer
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' One handler serves all six sound buttons and stores the file under tabsel, not by which
    ''' button was clicked.
    ''' </summary>
    Private Sub btnsound1_Click(sender As System.Object, e As System.EventArgs) Handles btnsound1.Click, btnsound2.Click, btnsound3.Click, btnsound4.Click, btnsound5.Click, btnsound6.Click
        'Set a sound for a tab
        On Error Resume Next
        With opensound
            ' The dialog opens in the Sounds folder next to the program, and the filter limits the
            ' choice to wav, mp3, wma and ogg.
            .InitialDirectory = System.Windows.Forms.Application.StartupPath & "\Sounds"
            .Title = lopensoundtitle
            .Filter = lopensoundfilter + " (*.wav;*.mp3;*.wma;*.ogg)|*.wav;*.mp3;*.wma;*.ogg"
            ' After Cancel the tab keeps its sound; with none chosen yet, btnstart refuses to start.
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            ' soundurl is what btnstart checks and what tab_ActivePageChanged reloads.
            soundurl(tabsel) = .FileName
            mp(tabsel).URL = soundurl(tabsel)
            mp(tabsel).Ctlcontrols.stop()
        End With
    End Sub

    ''' <summary>
    ''' t1 to t6 each pass their tab's 0-based index, so t1 drives index 0.
    ''' </summary>
    Private Sub t1_Tick(sender As System.Object, e As System.EventArgs) Handles t1.Tick
        timecount(0)
    End Sub

    ''' <summary>
    ''' The loop mode is read from the cboloop text. "Loop" restarts the same duration every time,
    ''' "N° Loops" restarts until nloop reaches the txtloop count, and any other text fires once.
    ''' </summary>
    Private Sub timecount(ByVal index As Integer)
        ' The alarm branch runs on the first tick at or after the end time. Every other tick just
        ' refreshes the bar and the clock.
        If current >= cd(index) Then
            ' nloop counts the alarms fired since btnstart set it to 0.
            nloop(index) += 1 'Count the loops for down type loops
            mp(index).Ctlcontrols.play()
            If cboloop(index).Text = "Loop" Then
                started(index) = True
                ' The next round is timed from the alarm tick using the box values, which are
                ' converted from Text directly, and the bar is rebuilt the same way as in
                ' btnstart.
                cd(index) = current.AddSeconds(s(index).Text).AddMinutes(m(index).Text).AddHours(h(index).Text)
                pb(index).Minimum = current.TimeOfDay.TotalSeconds
                pb(index).Maximum = pb(index).Minimum + (cd(index) - current).TotalSeconds
                t(index).Enabled = True
            ElseIf cboloop(index).Text = "N° Loops" Then
                ' Val reads an empty or non-numeric txtloop as 0, so the alarm then plays once.
                If nloop(index) >= Val(txtloop(index).Text) Then
                    'All loops done! Reset...
                    nloop(index) = 0
                    ' The sound started above is not stopped in this reset, so it keeps playing
                    ' while the controls return to their idle state.
                    started(index) = False
                    t(index).Enabled = False
                    pb(index).Minimum = 0
                    pb(index).Maximum = 100
                    pb(index).Value = 0
                    clock(index).Text = "00:00:00"
                    h(index).Enabled = True
                    m(index).Enabled = True
                    s(index).Enabled = True
                    cboloop(index).Enabled = True
                    If cboloop(index).Text = "N° Loops" Then
                        txtloop(index).Enabled = True
                    Else
                        txtloop(index).Enabled = False
                    End If
                    btnsound(index).Enabled = True
                Else
                    started(index) = True
                    cd(index) = current.AddSeconds(s(index).Text).AddMinutes(m(index).Text).AddHours(h(index).Text)
                    pb(index).Minimum = current.TimeOfDay.TotalSeconds
                    pb(index).Maximum = pb(index).Minimum + (cd(index) - current).TotalSeconds
                    t(index).Enabled = True
                End If
            Else
                ' This branch fires once and resets the same way as the loop-count branch does
                ' when it finishes.
                nloop(index) = 0
                started(index) = False
                t(index).Enabled = False
                pb(index).Minimum = 0
                pb(index).Maximum = 100
                pb(index).Value = 0
                clock(index).Text = "00:00:00"
                h(index).Enabled = True
                m(index).Enabled = True
                s(index).Enabled = True
                cboloop(index).Enabled = True
                If cboloop(index).Text = "N° Loops" Then
                    txtloop(index).Enabled = True
                Else
                    txtloop(index).Enabled = False
                End If
                btnsound(index).Enabled = True
            End If
        Else
            ' Value is Maximum less the whole seconds left, so the bar fills as the clock nears the
            ' end time.
            pb(index).Value = pb(index).Maximum - Int((cd(index) - current).TotalSeconds)
            ' The remaining time is the end time minus the current time. For example, 14:07:00
            ' minus 14:05:30 shows 00:01:30.
            clock(index).Text = (cd(index) - current).ToString("hh\:mm\:ss")
        End If
    End Sub

    Private Sub t2_Tick(sender As System.Object, e As System.EventArgs) Handles t2.Tick
        timecount(1)
    End Sub

    Private Sub t3_Tick(sender As System.Object, e As System.EventArgs) Handles t3.Tick
        timecount(2)
    End Sub

    Private Sub t4_Tick(sender As System.Object, e As System.EventArgs) Handles t4.Tick
        timecount(3)
    End Sub

    Private Sub t5_Tick(sender As System.Object, e As System.EventArgs) Handles t5.Tick
        timecount(4)
    End Sub

    Private Sub t6_Tick(sender As System.Object, e As System.EventArgs) Handles t6.Tick
        timecount(5)
    End Sub

    Private Sub mnuexit_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles mnuexit.ItemActivating
        ' Setting ext before Close makes main_FormClosing take its exit branch instead of hiding
        ' to the tray.
        ext = True
        Me.Close()
    End Sub

    Private Sub trayicon_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles trayicon.MouseDoubleClick
        ' Restores the window and the ribbon application button that main_FormClosing hid.
        Me.Visible = True
        QRibbonApplicationButton1.Visible = True
    End Sub

    Private Sub traymnuexit_Click(sender As System.Object, e As System.EventArgs) Handles traymnuexit.Click
        ' Does the same as mnuexit, so the tray menu can quit while the window is hidden.
        ext = True
        Me.Close()
    End Sub

    Private Sub traymnuinfo_Click(sender As System.Object, e As System.EventArgs) Handles traymnuinfo.Click
        frmabt.Show()
    End Sub

    ''' <summary>
    ''' Does the same as a double-click on the tray icon.
    ''' </summary>
    Private Sub traymnumain_Click(sender As System.Object, e As System.EventArgs) Handles traymnumain.Click
        Me.Visible = True
        QRibbonApplicationButton1.Visible = True
    End Sub

    Private Sub btnhelp_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnhelp.ItemActivating
        'open help on web
        Try
            ' The address is started through the shell, which opens it with the default handler.
            ' If no handler can start it, a Win32Exception is raised and caught below.
            Dim psi As New ProcessStartInfo("http://alarmhelp.example/forum.php")
            psi.WindowStyle = ProcessWindowStyle.Normal
            Diagnostics.Process.Start(psi)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open Online Help.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnhelp2_ItemActivating(ByVal sender As Object, ByVal e As Qios.DevSuite.Components.QCompositeCancelEventArgs) Handles btnhelp2.ItemActivating
        'open help file
        Try
            ' Opens the local help page in the Help folder under the program's folder, using its
            ' associated program.
            Dim psi As New ProcessStartInfo(System.Windows.Forms.Application.StartupPath & "\Help\index.html")
            psi.WindowStyle = ProcessWindowStyle.Normal
            Diagnostics.Process.Start(psi)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open Help." & vbNewLine & "Make sure Adobe Reader or similar are installed" & vbNewLine & "If not, go to: http://get.adobe.com/reader", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub traymnuupdates_Click(sender As Object, e As System.EventArgs) Handles traymnuupdates.Click
        ' Shows the same form as btnupdates, so updates can be reached from the tray too.
        frmupdate.Show()
    End Sub
End Class

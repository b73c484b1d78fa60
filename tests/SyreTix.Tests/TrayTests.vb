''' <summary>
''' Checks that closing main only hides it to the tray. The tray menu's first item or a double click
''' on the icon shows it again. Exit, from either the tray menu or the ribbon, closes every form and
''' disposes the tray icon.
''' </summary>
Public Class TrayTests

    <Fact>
    Sub ClosingHidesToTheTrayAndBothWaysBringItBack()
        Run(Sub()
                Dim main = StartProgram()
                main.Close()
                Assert.False(main.Visible)
                Assert.False(main.QRibbonApplicationButton1.Visible)
                Assert.Equal(Global.SyreTix.publicvars.lballontip, main.trayicon.BalloonTipText)
                main.traymnu.Items(0).PerformClick()
                Assert.True(main.Visible And main.QRibbonApplicationButton1.Visible)
                Choose(main.QRibbonCaption1.Items, "X")
                Assert.False(main.Visible)
                ' Calls the icon's non-public OnMouseDoubleClick through reflection, so the
                ' double-click handler runs as it would for a real click.
                main.trayicon.GetType().GetMethod("OnMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                    Invoke(main.trayicon, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
                Assert.True(main.Visible And main.QRibbonApplicationButton1.Visible)
            End Sub)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Sub ExitClosesTheProgram(fromTray As Boolean)
        Run(Sub()
                Dim main = StartProgram()
                ' The about dialog is opened first, so the exit must close it along with main.
                Choose(main.QRibbonCaption1.Items, "Informations")
                Assert.NotNull(Open(Of Global.SyreTix.frmabt)())
                Dim released = False
                AddHandler main.trayicon.Disposed, Sub() released = True
                If fromTray Then main.traymnuexit.PerformClick() Else Choose(main.QRibbonCaption1.Items, "Exit")
                Assert.True(WaitFor(Function() Application.OpenForms.Count = 0))
                Assert.True(main.IsDisposed And released)
            End Sub)
    End Sub

End Class

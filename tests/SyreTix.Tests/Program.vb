''' <summary>
''' Runs the program's forms for the tests on one thread with a message loop, as the program
''' does: its default form instances belong to the thread that first uses them. The settings
''' store is in the home folder that tests/run gives the test run, and every modal dialog is
''' answered and recorded.
''' </summary>
Module Program
    Public ReadOnly Store As String = IO.Path.Combine(IO.Path.GetTempPath(), "syretix-tests-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Public ReadOnly Property Forms As Global.SyreTix.My.MyProject.MyForms
        Get
            Return Global.SyreTix.My.MyProject.Forms
        End Get
    End Property

    Private Function StartUiThread() As Thread
        IO.File.WriteAllText(IO.Path.Combine(Application.StartupPath, "Languages", "Testish.lngx"),
            "<Language><Info><Lang>Testish</Lang></Info><Main><Enabled>On duty</Enabled><Selected>Chosen:</Selected></Main></Language>")
        ' The sound that the countdown tests choose: empty, so the player plays it until stopped.
        IO.Directory.CreateDirectory(Store)
        IO.File.WriteAllText(IO.Path.Combine(Store, "alarm.wav"), "")
        Dim t As New Thread(AddressOf Pump)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Private Sub Pump()
        Cursor.Position = Point.Empty
        Dim dialogs As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
        AddHandler dialogs.Tick, AddressOf AnswerDialogs
        For Each action As Action In work.GetConsumingEnumerable()
            action()
        Next
    End Sub

    ''' <summary>Closes each modal dialog with Answer, keeping its message (or title).</summary>
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                ' A file dialog gives OK only through its own Open button.
                If Answer = DialogResult.OK AndAlso f.GetType().DeclaringType Is GetType(CommonDialog) Then f.AcceptButton.PerformClick() Else f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Runs a test on the UI thread, from a closed program and the given settings.</summary>
    Sub Run(test As Action, Optional settings As String() = Nothing)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Reset(settings)
                             test()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             CloseAll()
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The test did not end.")
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Starts over, every form closed by the test before, with the settings given as name, value pairs.</summary>
    Private Sub Reset(settings As String())
        Global.SyreTix.publicvars.ext = False
        Global.SyreTix.publicvars.spl = False
        Messages.Clear()
        Answer = DialogResult.OK
        Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Environment.CurrentDirectory = Application.StartupPath
        Registry.CurrentUser.CreateSubKey("SOFTWARE").DeleteSubKeyTree("ZENNELIX Alarm after CountDown", False)
        If settings IsNot Nothing Then
            Dim key = Registry.CurrentUser.CreateSubKey("SOFTWARE\ZENNELIX Alarm after CountDown\Settings")
            For i = 0 To settings.Length - 1 Step 2
                key.SetValue(settings(i), settings(i + 1))
            Next
        End If
    End Sub

    Private Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Forms.main = Nothing : Forms.splash = Nothing : Forms.frmopz = Nothing : Forms.frmabt = Nothing : Forms.frmupdate = Nothing
    End Sub

    ''' <summary>Pumps the message loop until the condition holds; False after the time.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 10) As Boolean
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > until Then Return False
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>The open form of that type, if any, without making a default instance.</summary>
    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Starts the program as it starts itself: splash through its steps to main shown.</summary>
    Function StartProgram() As Global.SyreTix.main
        Forms.splash.Show()
        Assert.True(WaitFor(Function() Open(Of Global.SyreTix.main)() IsNot Nothing AndAlso Open(Of Global.SyreTix.splash)() Is Nothing), "main was not shown")
        Return Forms.main
    End Function

    ''' <summary>Chooses the caption item with that title or tooltip, as a click does.</summary>
    Sub Choose(items As ToolStripItemCollection, title As String)
        Dim item = FindItem(items, title)
        Assert.NotNull(item)
        item.PerformClick()
    End Sub

    Private Function FindItem(items As ToolStripItemCollection, title As String) As ToolStripItem
        For Each item As ToolStripItem In items
            If item.Text = title OrElse item.ToolTipText = title Then Return item
            Dim menu = TryCast(item, ToolStripDropDownItem)
            Dim found = If(menu Is Nothing, Nothing, FindItem(menu.DropDownItems, title))
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Runs a test against the update-site stand-in serving that version, as the proxy.</summary>
    Sub WithSite(version As String, test As Action)
        Dim port = FreePort()
        Dim site = Process.Start(New ProcessStartInfo("mono", "UpdateSite.exe " & port & " """ & version & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = Application.StartupPath})
        Try
            site.StandardOutput.ReadLine()
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
            test()
        Finally
            site.Kill()
        End Try
    End Sub

    Function FreePort() As Integer
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
    End Function

    Function Setting(name As String) As Object
        Return Registry.CurrentUser.OpenSubKey("SOFTWARE\ZENNELIX Alarm after CountDown\Settings").GetValue(name)
    End Function
End Module

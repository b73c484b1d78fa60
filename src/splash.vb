''' <summary>
''' Runs the startup sequence one step per Timer1 tick, using nstep as the step cursor. Steps 0–5
''' check that the required DLLs, the Languages directory and the English language file exist; a
''' missing item shows a fatal message and closes the form. Steps 6–11 open, or create and then
''' retry, the chain of registry keys and its default values. Step 12 copies the settings into
''' publicvars and applies the theme, 13 loads the language, and 14 may check for a newer version.
''' Step 15 closes the keys and shows main.
''' </summary>
Public Class splash

    ''' <summary>
    ''' Each tick also writes this value into pb.Value, so the progress bar's Maximum must be at
    ''' least 15, or setting Value throws.
    ''' </summary>
    Private nstep As Integer
    ''' <summary>
    ''' Key(0) is SOFTWARE, Key(1) is the application key under it and Key(2) is Settings. All three
    ''' stay open across ticks until step 15 closes them.
    ''' </summary>
    Private Key(2) As Microsoft.Win32.RegistryKey
    ''' <summary>
    ''' Scratch slots for emptiness checks only; slot 1 is reused for both Theme and Updates.
    ''' </summary>
    Private keyvalue(2) As String
    Private fileexist As Boolean
    Private file As String

    ''' <summary>
    ''' A missing path makes GetAttr raise an error. On Error Resume Next then leaves the default
    ''' False. Relative names resolve against the current directory, made explicit so that Mono
    ''' maps the backslashes of a name such as Languages\English.lngx.
    ''' </summary>
    Public Function file_exist(ByVal filename As String) As Boolean
        On Error Resume Next
        file_exist = (GetAttr(CurDir() & "\" & filename) And FileAttribute.Directory) = 0
    End Function

    ''' <summary>
    ''' Unlike file_exist, the name is passed as given, so a relative name resolves against the
    ''' current directory. An error leaves the default False.
    ''' </summary>
    Public Function Dir_exist(ByVal dirname As String) As Boolean
        On Error Resume Next
        Dir_exist = (GetAttr(dirname) And FileAttribute.Directory) <> 0
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("http://timer-app.example") With {.WindowStyle = ProcessWindowStyle.Normal})
        Catch ex As System.ComponentModel.Win32Exception
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The bar shows the step about to run, so it trails the completed work by one.
        pb.Value = nstep
        If nstep = 0 Then
            file = "Qios.DevSuite.Components.dll"
            lblloading.Text = "Loading File: " & file
            fileexist = file_exist(file)
            If fileexist = True Then
                nstep += 1
            Else
                ' Stopping the timer before the modal box keeps ticks from firing while the box is
                ' open and repeating the failed check.
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "'" & file & "' is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If
        ElseIf nstep = 1 Then
            file = "Interop.IWshRuntimeLibrary.dll"
            lblloading.Text = "Loading File: " & file
            fileexist = file_exist(file)
            If fileexist = True Then
                nstep += 1
            Else
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "'" & file & "' is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If
        ElseIf nstep = 2 Then
            file = "AxInterop.WMPLib.dll"
            lblloading.Text = "Loading File: " & file
            fileexist = file_exist(file)
            If fileexist = True Then
                nstep += 1
            Else
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "'" & file & "' is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If
        ElseIf nstep = 3 Then
            file = "Interop.WMPLib.dll"
            lblloading.Text = "Loading File: " & file
            fileexist = file_exist(file)
            If fileexist = True Then
                nstep += 1
            Else
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "'" & file & "' is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If
        ElseIf nstep = 4 Then
            file = "Languages"
            lblloading.Text = "Loading File: " & file
            fileexist = Dir_exist(file)
            If fileexist = True Then
                nstep += 1
            Else
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "The '" & file & "' directory is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If
        ElseIf nstep = 5 Then
            file = "English.lngx"
            lblloading.Text = "Loading File: " & file
            ' file_exist prepends the current directory, so this checks
            ' CurDir\Languages\English.lngx.
            fileexist = file_exist("Languages\" & file)
            If fileexist = True Then
                nstep += 1
            Else
                Timer1.Enabled = False
                MsgBox("FATAL ERROR!!!" & vbCrLf & "'" & file & "' is missing!" & vbCrLf & "Reinstall the application to make it work", MsgBoxStyle.Critical, "FATAL ERROR")
                Me.Close()
            End If

        ElseIf nstep = 6 Then
            lblloading.Text = "Loading Registry Key: HKey_CURRENT_USER\SOFTWARE"
            ' Opened writable because later steps create subkeys and set values through this
            ' handle.
            Key(0) = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
            ' The step stays at 6 after the key is created and closed. The next tick reopens it and
            ' only then moves on.
            If Key(0) Is Nothing Then
                lblloading.Text = "Creating Registry Key: HKey_CURRENT_USER\SOFTWARE"
                Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree).Close()
            Else : nstep += 1
            End If

        ElseIf nstep = 7 Then
            lblloading.Text = "Loading Registry Key: ...\SOFTWARE\ZENNELIX Alarm after CountDown"
            ' Depends on Key(0) still being open from step 6.
            Key(1) = Key(0).OpenSubKey("ZENNELIX Alarm after CountDown", True)
            If Key(1) Is Nothing Then
                lblloading.Text = "Creating Registry Key: ...\SOFTWARE\ZENNELIX Alarm after CountDown"
                Key(0).CreateSubKey("ZENNELIX Alarm after CountDown").Close()
            Else : nstep += 1
            End If
        ElseIf nstep = 8 Then
            lblloading.Text = "Loading Registry Key: ...\...\Settings"
            Key(2) = Key(1).OpenSubKey("Settings", True)
            If Key(2) Is Nothing Then
                lblloading.Text = "Creating Registry Key: ...\...\Settings"
                Key(1).CreateSubKey("Settings").Close()
            Else : nstep += 1
            End If

        ElseIf nstep = 9 Then
            lblloading.Text = "Loading Registry Key: HKey_CURRENT_USER\...\Language"
            ' GetValue returns Nothing for an absent value, and Nothing = "" is True in VB. A
            ' missing value is therefore written, then read again on the next tick before the step
            ' advances.
            keyvalue(0) = Key(2).GetValue("Language")
            If keyvalue(0) = "" Then
                lblloading.Text = "Creating Registry Key: HKey_CURRENT_USER\...\Language"
                Key(2).SetValue("Language", "English")
            Else : nstep += 1
            End If

        ElseIf nstep = 10 Then
            lblloading.Text = "Loading Registry Key: HKey_CURRENT_USER\...\Theme"
            keyvalue(1) = Key(2).GetValue("Theme")
            If keyvalue(1) = "" Then
                lblloading.Text = "Creating Registry Key: HKey_CURRENT_USER\...\Theme"
                Key(2).SetValue("Theme", "LunaSilver")
            Else : nstep += 1
            End If

        ElseIf nstep = 11 Then
            lblloading.Text = "Loading Registry Key: HKey_CURRENT_USER\...\Updates"
            keyvalue(1) = Key(2).GetValue("Updates")
            If keyvalue(1) = "" Then
                lblloading.Text = "Creating Registry Key: HKey_CURRENT_USER\...\Updates"
                ' SetValue stores a Boolean as its text, so the next read returns "False". That
                ' value is non-empty, so the step advances; step 12 converts the text back to
                ' Boolean.
                Key(2).SetValue("Updates", False)
            Else : nstep += 1
            End If

        ElseIf nstep = 12 Then
            ' Registry objects are converted implicitly to String and Boolean; any change to the
            ' stored types must keep these conversions valid.
            varlang = Key(2).GetValue("Language")
            vartheme = Key(2).GetValue("Theme")
            varupdates = Key(2).GetValue("Updates")
            lblloading.Text = "Loading Complete"
            nstep += 1
            ' Uses the default instance of main, so the theme is applied before step 15 shows that
            ' form.
            main.QGlobalColorSchemeManager1.Global.CurrentTheme = vartheme
        ElseIf nstep = 13 Then
            ' English skips the existence check because step 5 already verified its file.
            If varlang = "English" Then
                readlng(varlang)
                nstep += 1
            Else
                file = "Languages\" & varlang & ".lngx"
                lblloading.Text = "Verifing File: " & file
                fileexist = file_exist(file)
                If fileexist = True Then
                    readlng(varlang)
                    nstep += 1
                Else
                    ' nstep stays at 13, so the next tick takes the English branch. For example, a
                    ' stored "German" with no Languages\German.lngx falls back to English and
                    ' overwrites the registry value.
                    varlang = "English"
                    Key(2).SetValue("Language", "English")
                End If
            End If
        ElseIf nstep = 14 Then
            If varupdates = True Then
                ' Stopping the timer prevents re-entry into step 14 during the blocking download
                ' and prompts. Every path except the successful close turns it back on.
                Timer1.Enabled = False
                Dim client As New System.Net.WebClient
                Dim data As String
                lblloading.Text = "Checking for Updates"
                Try
                    data = client.DownloadString("http://timer-app.example/version.txt")
                    If New Version(data.Trim) > My.Application.Info.Version Then
                        If MsgBox(lupdateavailable, MsgBoxStyle.YesNo + MsgBoxStyle.Information, lupdtext) = MsgBoxResult.Yes Then
                            ' Set before the close so that spl records that splash ended without
                            ' showing main.
                            spl = True
                            Try
                                System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("http://timer-app.example/downloads.php") With {.WindowStyle = ProcessWindowStyle.Normal})
                                Me.Close()
                            Catch ex As System.ComponentModel.Win32Exception
                                MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                ' Startup goes on to main, as after No.
                                spl = False
                                Timer1.Enabled = True
                                nstep += 1
                            End Try
                        Else
                            Timer1.Enabled = True
                            nstep += 1
                        End If
                    Else
                        Timer1.Enabled = True
                        nstep += 1
                    End If
                Catch ex As Exception
                    ' Any download failure, or text that is not a version, just continues startup
                    ' without an update.
                    Timer1.Enabled = True
                    nstep += 1
                End Try
            Else
                Timer1.Enabled = True
                nstep += 1
            End If
        ElseIf nstep = 15 Then
            lblloading.Text = "Starting Program"
            ' Closed child first, in reverse order of opening.
            Key(2).Close() : Key(1).Close() : Key(0).Close()
            main.Show()
            Me.Close()

        End If

    End Sub

    Private Sub splash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement is skipped, and the rest of the handler still runs.
        On Error Resume Next
        Dim streditusername As String
        Dim name_p As Integer
        streditusername = My.User.Name
        name_p = streditusername.LastIndexOf("\")

        ' Appends to the text already set on the label, so the label's initial text serves as the
        ' prefix.
        version.Text = version.Text & My.Application.Info.Version.ToString
        lbllic.Text = lbllic.Text & streditusername.Substring(name_p + 1)
    End Sub
End Class

' Options dialog for choosing a color theme, an interface language, an update flag and whether the
' program starts with Windows. On load it fills its controls from publicvars and remembers the
' current theme in oldtheme. Picking a theme only sets the theme field, and the preview button
' applies it live. OK saves changes to the registry and publicvars and adds or removes a
' Startup-folder shortcut. Closing then keeps either the chosen theme or oldtheme.
Imports IWshRuntimeLibrary
Imports Microsoft.Win32
Imports System.IO

Public Class frmopz

    Dim theme As String
    Dim Key(2) As RegistryKey
    ''' <summary>
    ''' Set True only at the end of the OK handler; FormClosing reads it to decide whether a
    ''' previewed theme stays.
    ''' </summary>
    Dim okclick As Boolean
    Dim oldtheme As String

    Dim objShell As New WshShell()
    Dim objShortcut As WshShortcut
    Dim exepath As String = Application.StartupPath
    Dim exename As String = Application.ExecutablePath
    Dim startup As Boolean
    ''' <summary>
    ''' A shortcut in the current user's Startup folder makes Windows launch the program at logon.
    ''' </summary>
    Dim startpath As String = Environment.GetFolderPath(Environment.SpecialFolder.Startup)

    ''' <summary>
    ''' The shortcut is built and saved next to the executable, copied into the Startup folder, then
    ''' deleted locally; File.Copy does not overwrite, so the OK handler calls this only when
    ''' startup_exist found no shortcut.
    ''' </summary>
    Sub setstartup()
        objShortcut = objShell.CreateShortcut(exepath & "\" & "ZENNELIX Alarm after CountDown.lnk")
        objShortcut.TargetPath = exename
        objShortcut.Save()
        System.IO.File.Copy(exepath & "\" & "ZENNELIX Alarm after CountDown.lnk", startpath & "\" & "ZENNELIX Alarm after CountDown.lnk")
        Kill(exepath & "\" & "ZENNELIX Alarm after CountDown.lnk")
    End Sub

    ''' <summary>
    ''' On Error Resume Next keeps removal quiet if the shortcut is already gone.
    ''' </summary>
    Sub delstartup()
        On Error Resume Next
        Kill(startpath & "\ZENNELIX Alarm after CountDown.lnk")
    End Sub

    ''' <summary>
    ''' Load and OK both call this before reading the startup field.
    ''' </summary>
    Sub startup_exist()
        If System.IO.File.Exists(startpath & "\" & "ZENNELIX Alarm after CountDown.lnk") Then
            startup = True
        Else
            startup = False
        End If
    End Sub

    Private Sub btnpreviewtheme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpreviewtheme.Click
        main.QGlobalColorSchemeManager1.Global.CurrentTheme = theme
    End Sub

    Private Sub cbotheme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbotheme.TextChanged
        themesel()
    End Sub

    ''' <summary>
    ''' Runs for OK, Cancel and the close box alike, so Cancel or closing the window undoes any
    ''' preview.
    ''' </summary>
    Private Sub frmopz_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If okclick = True Then
            main.QGlobalColorSchemeManager1.Global.CurrentTheme = theme
        Else
            main.QGlobalColorSchemeManager1.Global.CurrentTheme = oldtheme
        End If
    End Sub

    Private Sub frmopz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = publicvars.lopztext
        box1.Text = publicvars.lopzbox1text
        box3.Text = publicvars.lopzbox3text
        btnpreviewtheme.Text = publicvars.lopzprew
        ckstartwin.Text = publicvars.lopzstartwin
        ckupdate.Text = publicvars.lopzupdates
        btnok.Text = publicvars.lok
        btncanc.Text = publicvars.lcancel
        okclick = False
        ' Stored internal name to display name, e.g. "LunaBlue" shows as "Luna Blue"; an unknown
        ' name leaves the combo text as it was.
        theme = publicvars.vartheme
        With cbotheme
            If theme = "HighContrast" Then .Text = "Basic"
            If theme = "Default" Then .Text = "Basic 2"
            If theme = "LunaBlue" Then .Text = "Luna Blue"
            If theme = "LunaOlive" Then .Text = "Luna Olive"
            If theme = "LunaSilver" Then .Text = "Luna Silver"
            If theme = "VistaBlack" Then .Text = "Vista Black"
        End With
        oldtheme = publicvars.vartheme

        startup_exist()
        If startup = False Then
            ckstartwin.Checked = False
        Else
            ckstartwin.Checked = True
        End If

        cbolang.Text = publicvars.varlang

        ckupdate.Checked = publicvars.varupdates

        ' Each *.lngx file in the Languages folder becomes a language entry named without its
        ' extension.
        For Each file As String In Directory.GetFiles(exepath & "\Languages\", "*.lngx")
            cbolang.Items.Add(Path.GetFileNameWithoutExtension(file))
        Next
    End Sub

    ''' <summary>
    ''' Reverse of the load mapping; text matching none of the six names leaves theme unchanged.
    ''' </summary>
    Sub themesel()
        With cbotheme
            If .Text = "Basic" Then theme = "HighContrast"
            If .Text = "Basic 2" Then theme = "Default"
            If .Text = "Luna Blue" Then theme = "LunaBlue"
            If .Text = "Luna Olive" Then theme = "LunaOlive"
            If .Text = "Luna Silver" Then theme = "LunaSilver"
            If .Text = "Vista Black" Then theme = "VistaBlack"
        End With
    End Sub

    Private Sub btncanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncanc.Click
        okclick = False
        Me.Close()
    End Sub

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click

        ' The Settings key under CurrentUser must already exist.
        Key(0) = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)
        Key(1) = Key(0).OpenSubKey("ZENNELIX Alarm after CountDown", True)
        Key(2) = Key(1).OpenSubKey("Settings", True)

        ' Theme is applied and saved only when changed, while the update flag is written every
        ' time.
        If theme <> publicvars.vartheme Then
            main.QGlobalColorSchemeManager1.Global.CurrentTheme = theme
            publicvars.vartheme = theme
            Key(2).SetValue("Theme", theme)
        End If

        If ckupdate.Checked = True Then
            publicvars.varupdates = True
            Key(2).SetValue("Updates", True)
        Else
            publicvars.varupdates = False
            Key(2).SetValue("Updates", False)
        End If

        ' A language change is saved, ext is set and the main form is closed, yet the keys are
        ' still closed and the shortcut still handled afterwards.
        If publicvars.varlang <> cbolang.Text Then
            publicvars.varlang = cbolang.Text
            Key(2).SetValue("Language", publicvars.varlang)

            MsgBox("Restart ZENNELIX Alarm after CountDown")
            publicvars.ext = True
            main.Close()
        End If
        Key(2).Close() : Key(1).Close() : Key(0).Close()

        ' Rechecking means the shortcut is only created when absent and only deleted when present.
        startup_exist()
        If ckstartwin.Checked = True Then
            If startup = False Then setstartup()
        Else
            If startup = True Then delstartup()
        End If

        okclick = True
        Me.Close()
    End Sub

End Class

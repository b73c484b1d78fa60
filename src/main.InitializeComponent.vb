Imports system
Imports System.IO
Imports Qios.DevSuite.Components.Ribbon
Imports Qios.DevSuite.Components
Imports System.Windows.Forms
Imports System.Diagnostics
Imports System.Media
Imports System.Runtime.InteropServices
Partial Public Class main
    Inherits QRibbonForm
#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.QRibbonApplicationButton1 = New Qios.DevSuite.Components.Ribbon.QRibbonApplicationButton()
        Me.QCompositeMenuItem3 = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.mnuexit = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.QRibbonLaunchBar1 = New Qios.DevSuite.Components.Ribbon.QRibbonLaunchBar()
        Me.btnopz = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.btnupdates = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.btnhelp2 = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.btnhelp = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.btninfo = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.btnstart = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.btnstop = New Qios.DevSuite.Components.Ribbon.QRibbonItem()
        Me.QCompositeMenuItem1 = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.QCompositeMenuItem2 = New Qios.DevSuite.Components.QCompositeMenuItem()
        Me.QGlobalColorSchemeManager1 = New Qios.DevSuite.Components.QGlobalColorSchemeManager(Me.components)
        Me.tab = New Qios.DevSuite.Components.QTabControl()
        Me.tab1 = New Qios.DevSuite.Components.QTabPage()
        Me.pb1 = New System.Windows.Forms.ProgressBar()
        Me.clock1 = New System.Windows.Forms.Label()
        Me.btnsound1 = New Qios.DevSuite.Components.QButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtloop1 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop1 = New Qios.DevSuite.Components.QComboBox()
        Me.s1 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m1 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.h1 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.mp1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.ckenabled1 = New System.Windows.Forms.CheckBox()
        Me.tab2 = New Qios.DevSuite.Components.QTabPage()
        Me.pb2 = New System.Windows.Forms.ProgressBar()
        Me.mp2 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.clock2 = New System.Windows.Forms.Label()
        Me.btnsound2 = New Qios.DevSuite.Components.QButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtloop2 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop2 = New Qios.DevSuite.Components.QComboBox()
        Me.s2 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m2 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.h2 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.ckenabled2 = New System.Windows.Forms.CheckBox()
        Me.tab3 = New Qios.DevSuite.Components.QTabPage()
        Me.pb3 = New System.Windows.Forms.ProgressBar()
        Me.mp3 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.clock3 = New System.Windows.Forms.Label()
        Me.btnsound3 = New Qios.DevSuite.Components.QButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtloop3 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop3 = New Qios.DevSuite.Components.QComboBox()
        Me.s3 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m3 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.h3 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.ckenabled3 = New System.Windows.Forms.CheckBox()
        Me.tab4 = New Qios.DevSuite.Components.QTabPage()
        Me.pb4 = New System.Windows.Forms.ProgressBar()
        Me.mp4 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.clock4 = New System.Windows.Forms.Label()
        Me.btnsound4 = New Qios.DevSuite.Components.QButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtloop4 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop4 = New Qios.DevSuite.Components.QComboBox()
        Me.s4 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m4 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.h4 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.ckenabled4 = New System.Windows.Forms.CheckBox()
        Me.tab5 = New Qios.DevSuite.Components.QTabPage()
        Me.pb5 = New System.Windows.Forms.ProgressBar()
        Me.mp5 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.clock5 = New System.Windows.Forms.Label()
        Me.btnsound5 = New Qios.DevSuite.Components.QButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtloop5 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop5 = New Qios.DevSuite.Components.QComboBox()
        Me.s5 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m5 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.h5 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.ckenabled5 = New System.Windows.Forms.CheckBox()
        Me.tab6 = New Qios.DevSuite.Components.QTabPage()
        Me.pb6 = New System.Windows.Forms.ProgressBar()
        Me.mp6 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.clock6 = New System.Windows.Forms.Label()
        Me.btnsound6 = New Qios.DevSuite.Components.QButton()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtloop6 = New Qios.DevSuite.Components.QTextBox()
        Me.cboloop6 = New Qios.DevSuite.Components.QComboBox()
        Me.s6 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.m6 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.h6 = New Qios.DevSuite.Components.QNumericUpDown()
        Me.ckenabled6 = New System.Windows.Forms.CheckBox()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.QStatusBar1 = New Qios.DevSuite.Components.QStatusBar()
        Me.selected = New Qios.DevSuite.Components.QStatusBarPanel()
        Me.status = New Qios.DevSuite.Components.QStatusBarPanel()
        Me.action = New Qios.DevSuite.Components.QStatusBarPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.trayicon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.traymnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.traymnumain = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.traymnuupdates = New System.Windows.Forms.ToolStripMenuItem()
        Me.traymnuinfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.traymnuexit = New System.Windows.Forms.ToolStripMenuItem()
        Me.t1 = New System.Windows.Forms.Timer(Me.components)
        Me.t2 = New System.Windows.Forms.Timer(Me.components)
        Me.t3 = New System.Windows.Forms.Timer(Me.components)
        Me.t4 = New System.Windows.Forms.Timer(Me.components)
        Me.t5 = New System.Windows.Forms.Timer(Me.components)
        Me.t6 = New System.Windows.Forms.Timer(Me.components)
        Me.opensound = New System.Windows.Forms.OpenFileDialog()
        CType(Me.tab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab.SuspendLayout()
        Me.tab1.SuspendLayout()
        CType(Me.mp1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab2.SuspendLayout()
        CType(Me.mp2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab3.SuspendLayout()
        CType(Me.mp3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab4.SuspendLayout()
        CType(Me.mp4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab5.SuspendLayout()
        CType(Me.mp5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab6.SuspendLayout()
        CType(Me.mp6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.traymnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'QRibbonApplicationButton1
        '
        Me.QRibbonApplicationButton1.ChildItems.Add(Me.QCompositeMenuItem3)
        Me.QRibbonApplicationButton1.ChildItems.Add(Me.mnuexit)
        Me.QRibbonApplicationButton1.ForegroundImage = CType(resources.GetObject("QRibbonApplicationButton1.ForegroundImage"), System.Drawing.Image)
        '
        'QCompositeMenuItem3
        '
        Me.QCompositeMenuItem3.Enabled = False
        Me.QCompositeMenuItem3.Title = "  "
        '
        'mnuexit
        '
        Me.mnuexit.Icon = CType(resources.GetObject("mnuexit.Icon"), System.Drawing.Icon)
        Me.mnuexit.Title = "Exit"
        '
        'QRibbonLaunchBar1
        '
        Me.QRibbonLaunchBar1.CustomizeItems.Add(Me.btnopz)
        Me.QRibbonLaunchBar1.CustomizeItems.Add(Me.btnupdates)
        Me.QRibbonLaunchBar1.CustomizeItems.Add(Me.btnhelp2)
        Me.QRibbonLaunchBar1.CustomizeItems.Add(Me.btnhelp)
        Me.QRibbonLaunchBar1.CustomizeItems.Add(Me.btninfo)
        Me.QRibbonLaunchBar1.Items.Add(Me.btnstart)
        Me.QRibbonLaunchBar1.Items.Add(Me.btnstop)
        '
        'btnopz
        '
        Me.btnopz.Icon = CType(resources.GetObject("btnopz.Icon"), System.Drawing.Icon)
        Me.btnopz.Title = "Options"
        '
        'btnupdates
        '
        Me.btnupdates.Icon = CType(resources.GetObject("btnupdates.Icon"), System.Drawing.Icon)
        Me.btnupdates.Title = "Updates"
        '
        'btnhelp2
        '
        Me.btnhelp2.Icon = CType(resources.GetObject("btnhelp2.Icon"), System.Drawing.Icon)
        Me.btnhelp2.Title = "Help (English)"
        '
        'btnhelp
        '
        Me.btnhelp.Icon = CType(resources.GetObject("btnhelp.Icon"), System.Drawing.Icon)
        Me.btnhelp.Title = "Online Help"
        '
        'btninfo
        '
        Me.btninfo.Icon = CType(resources.GetObject("btninfo.Icon"), System.Drawing.Icon)
        Me.btninfo.Title = "Informations"
        '
        'btnstart
        '
        Me.btnstart.Enabled = False
        CType(Me.btnstart, Qios.DevSuite.Components.QCompositeMenuItem).Icon = CType(resources.GetObject("btnstart.Icon"), System.Drawing.Icon)
        CType(Me.btnstart, Qios.DevSuite.Components.QCompositeMenuItem).Title = "Start Selected CountDown"
        CType(Me.btnstart, Qios.DevSuite.Components.QCompositeItem).ToolTipText = "Start Selected CountDown"
        '
        'btnstop
        '
        Me.btnstop.Enabled = False
        CType(Me.btnstop, Qios.DevSuite.Components.QCompositeMenuItem).Icon = CType(resources.GetObject("btnstop.Icon"), System.Drawing.Icon)
        CType(Me.btnstop, Qios.DevSuite.Components.QCompositeMenuItem).Title = "Stop Selected CountDown"
        CType(Me.btnstop, Qios.DevSuite.Components.QCompositeItem).ToolTipText = "Stop Selected CountDown"
        '
        'QCompositeMenuItem1
        '
        Me.QCompositeMenuItem1.Title = "iohui"
        '
        'QCompositeMenuItem2
        '
        Me.QCompositeMenuItem2.Title = "guoig"
        '
        'QGlobalColorSchemeManager1
        '
        Me.QGlobalColorSchemeManager1.Global.CurrentTheme = "LunaSilver"
        Me.QGlobalColorSchemeManager1.Global.InheritCurrentThemeFromWindows = False
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("Default", System.Drawing.Color.Gray, False)
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("LunaBlue", System.Drawing.Color.Gray, False)
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("LunaOlive", System.Drawing.Color.Gray, False)
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("LunaSilver", System.Drawing.Color.Gray, False)
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("HighContrast", System.Drawing.Color.Gray, False)
        Me.QGlobalColorSchemeManager1.Global.ProgressBarBorder.SetColor("VistaBlack", System.Drawing.Color.Gray, False)
        '
        'tab
        '
        Me.tab.ActiveTabPage = Me.tab1
        Me.tab.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.ColorScheme.TabControlBackground1.SetColor("VistaBlack", System.Drawing.Color.DimGray, False)
        Me.tab.Configuration.ContentAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.Controls.Add(Me.tab1)
        Me.tab.Controls.Add(Me.tab2)
        Me.tab.Controls.Add(Me.tab3)
        Me.tab.Controls.Add(Me.tab4)
        Me.tab.Controls.Add(Me.tab5)
        Me.tab.Controls.Add(Me.tab6)
        Me.tab.Cursor = System.Windows.Forms.Cursors.Default
        Me.tab.Location = New System.Drawing.Point(0, 23)
        Me.tab.Name = "tab"
        Me.tab.PersistGuid = New System.Guid("71dcd997-c5e0-4c60-8559-9fa4886864c0")
        Me.tab.Size = New System.Drawing.Size(630, 115)
        Me.tab.TabIndex = 3
        Me.tab.TabStripBottomConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripBottomConfiguration.ButtonConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripBottomConfiguration.NavigationAreaAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripBottomConfiguration.NavigationButtonHotAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripTopConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripTopConfiguration.ButtonAreaMargin = New Qios.DevSuite.Components.QMargin(41, 5, 0, 0)
        Me.tab.TabStripTopConfiguration.ButtonConfiguration.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripTopConfiguration.NavigationAreaAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab.TabStripTopConfiguration.NavigationButtonHotAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        '
        'tab1
        '
        Me.tab1.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab1.ButtonOrder = 0
        Me.tab1.Controls.Add(Me.pb1)
        Me.tab1.Controls.Add(Me.clock1)
        Me.tab1.Controls.Add(Me.btnsound1)
        Me.tab1.Controls.Add(Me.Label2)
        Me.tab1.Controls.Add(Me.Label3)
        Me.tab1.Controls.Add(Me.txtloop1)
        Me.tab1.Controls.Add(Me.cboloop1)
        Me.tab1.Controls.Add(Me.s1)
        Me.tab1.Controls.Add(Me.m1)
        Me.tab1.Controls.Add(Me.Label11)
        Me.tab1.Controls.Add(Me.h1)
        Me.tab1.Controls.Add(Me.mp1)
        Me.tab1.Controls.Add(Me.ckenabled1)
        Me.tab1.Location = New System.Drawing.Point(0, 30)
        Me.tab1.Name = "tab1"
        Me.tab1.PersistGuid = New System.Guid("3ed5d14b-27e2-4226-8bbe-f65802a75b7b")
        Me.tab1.Size = New System.Drawing.Size(628, 83)
        Me.tab1.Text = "CountDown 1"
        '
        'pb1
        '
        Me.pb1.Location = New System.Drawing.Point(442, 56)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(175, 15)
        Me.pb1.TabIndex = 35
        '
        'clock1
        '
        Me.clock1.BackColor = System.Drawing.Color.Transparent
        Me.clock1.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock1.Location = New System.Drawing.Point(443, 7)
        Me.clock1.Name = "clock1"
        Me.clock1.Size = New System.Drawing.Size(174, 46)
        Me.clock1.TabIndex = 33
        Me.clock1.Text = "00:00:00"
        Me.clock1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound1
        '
        Me.btnsound1.[Image] = Nothing
        Me.btnsound1.Location = New System.Drawing.Point(287, 56)
        Me.btnsound1.Name = "btnsound1"
        Me.btnsound1.Size = New System.Drawing.Size(61, 21)
        Me.btnsound1.TabIndex = 32
        Me.btnsound1.Text = "Sound"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(225, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "N° Loops"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(167, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 15)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Loop"
        '
        'txtloop1
        '
        Me.txtloop1.Enabled = False
        Me.txtloop1.Location = New System.Drawing.Point(228, 56)
        Me.txtloop1.Name = "txtloop1"
        Me.txtloop1.Size = New System.Drawing.Size(53, 21)
        Me.txtloop1.TabIndex = 29
        '
        'cboloop1
        '
        CType(Me.cboloop1, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop1.Location = New System.Drawing.Point(145, 56)
        Me.cboloop1.Name = "cboloop1"
        CType(Me.cboloop1, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop1, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop1.Size = New System.Drawing.Size(77, 21)
        Me.cboloop1.TabIndex = 28
        CType(Me.cboloop1, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's1
        '
        CType(Me.s1, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s1.Location = New System.Drawing.Point(93, 56)
        CType(Me.s1, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s1.Name = "s1"
        Me.s1.Size = New System.Drawing.Size(35, 21)
        Me.s1.TabIndex = 27
        CType(Me.s1, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm1
        '
        CType(Me.m1, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m1.Location = New System.Drawing.Point(52, 56)
        CType(Me.m1, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(35, 21)
        Me.m1.TabIndex = 26
        CType(Me.m1, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(15, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 15)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "HH   :   MM   :   SS"
        '
        'h1
        '
        CType(Me.h1, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h1.Location = New System.Drawing.Point(11, 56)
        CType(Me.h1, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h1.Name = "h1"
        Me.h1.Size = New System.Drawing.Size(35, 21)
        Me.h1.TabIndex = 24
        CType(Me.h1, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'mp1
        '
        Me.mp1.Enabled = True
        Me.mp1.Location = New System.Drawing.Point(354, 44)
        Me.mp1.Name = "mp1"
        Me.mp1.OcxState = CType(resources.GetObject("mp1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp1.Size = New System.Drawing.Size(56, 33)
        Me.mp1.TabIndex = 12
        '
        'ckenabled1
        '
        Me.ckenabled1.AutoSize = True
        Me.ckenabled1.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled1.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled1.Name = "ckenabled1"
        Me.ckenabled1.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled1.TabIndex = 0
        Me.ckenabled1.Text = "Enabled"
        Me.ckenabled1.UseVisualStyleBackColor = False
        '
        'tab2
        '
        Me.tab2.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab2.ButtonOrder = 1
        Me.tab2.Controls.Add(Me.pb2)
        Me.tab2.Controls.Add(Me.mp2)
        Me.tab2.Controls.Add(Me.clock2)
        Me.tab2.Controls.Add(Me.btnsound2)
        Me.tab2.Controls.Add(Me.Label5)
        Me.tab2.Controls.Add(Me.Label6)
        Me.tab2.Controls.Add(Me.txtloop2)
        Me.tab2.Controls.Add(Me.cboloop2)
        Me.tab2.Controls.Add(Me.s2)
        Me.tab2.Controls.Add(Me.m2)
        Me.tab2.Controls.Add(Me.Label7)
        Me.tab2.Controls.Add(Me.h2)
        Me.tab2.Controls.Add(Me.ckenabled2)
        Me.tab2.Location = New System.Drawing.Point(0, 30)
        Me.tab2.Name = "tab2"
        Me.tab2.PersistGuid = New System.Guid("cc3b22d1-5217-4055-a108-33c2aed3af5b")
        Me.tab2.Size = New System.Drawing.Size(628, 83)
        Me.tab2.Text = "CountDown 2"
        '
        'pb2
        '
        Me.pb2.Location = New System.Drawing.Point(442, 56)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(175, 15)
        Me.pb2.TabIndex = 36
        '
        'mp2
        '
        Me.mp2.Enabled = True
        Me.mp2.Location = New System.Drawing.Point(354, 44)
        Me.mp2.Name = "mp2"
        Me.mp2.OcxState = CType(resources.GetObject("mp2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp2.Size = New System.Drawing.Size(56, 33)
        Me.mp2.TabIndex = 35
        '
        'clock2
        '
        Me.clock2.BackColor = System.Drawing.Color.Transparent
        Me.clock2.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock2.Location = New System.Drawing.Point(443, 7)
        Me.clock2.Name = "clock2"
        Me.clock2.Size = New System.Drawing.Size(174, 46)
        Me.clock2.TabIndex = 33
        Me.clock2.Text = "00:00:00"
        Me.clock2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound2
        '
        Me.btnsound2.[Image] = Nothing
        Me.btnsound2.Location = New System.Drawing.Point(287, 56)
        Me.btnsound2.Name = "btnsound2"
        Me.btnsound2.Size = New System.Drawing.Size(61, 21)
        Me.btnsound2.TabIndex = 32
        Me.btnsound2.Text = "Sound"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(225, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "N° Loops"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(167, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Loop"
        '
        'txtloop2
        '
        Me.txtloop2.Enabled = False
        Me.txtloop2.Location = New System.Drawing.Point(228, 56)
        Me.txtloop2.Name = "txtloop2"
        Me.txtloop2.Size = New System.Drawing.Size(53, 21)
        Me.txtloop2.TabIndex = 29
        '
        'cboloop2
        '
        CType(Me.cboloop2, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop2.Location = New System.Drawing.Point(145, 56)
        Me.cboloop2.Name = "cboloop2"
        CType(Me.cboloop2, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop2, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop2.Size = New System.Drawing.Size(77, 21)
        Me.cboloop2.TabIndex = 28
        CType(Me.cboloop2, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's2
        '
        CType(Me.s2, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s2.Location = New System.Drawing.Point(93, 56)
        CType(Me.s2, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(35, 21)
        Me.s2.TabIndex = 27
        CType(Me.s2, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm2
        '
        CType(Me.m2, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m2.Location = New System.Drawing.Point(52, 56)
        CType(Me.m2, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(35, 21)
        Me.m2.TabIndex = 26
        CType(Me.m2, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(15, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 15)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "HH   :   MM   :   SS"
        '
        'h2
        '
        CType(Me.h2, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h2.Location = New System.Drawing.Point(11, 56)
        CType(Me.h2, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h2.Name = "h2"
        Me.h2.Size = New System.Drawing.Size(35, 21)
        Me.h2.TabIndex = 24
        CType(Me.h2, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'ckenabled2
        '
        Me.ckenabled2.AutoSize = True
        Me.ckenabled2.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled2.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled2.Name = "ckenabled2"
        Me.ckenabled2.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled2.TabIndex = 0
        Me.ckenabled2.Text = "Enabled"
        Me.ckenabled2.UseVisualStyleBackColor = False
        '
        'tab3
        '
        Me.tab3.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab3.ButtonOrder = 1
        Me.tab3.Controls.Add(Me.pb3)
        Me.tab3.Controls.Add(Me.mp3)
        Me.tab3.Controls.Add(Me.clock3)
        Me.tab3.Controls.Add(Me.btnsound3)
        Me.tab3.Controls.Add(Me.Label8)
        Me.tab3.Controls.Add(Me.Label9)
        Me.tab3.Controls.Add(Me.txtloop3)
        Me.tab3.Controls.Add(Me.cboloop3)
        Me.tab3.Controls.Add(Me.s3)
        Me.tab3.Controls.Add(Me.m3)
        Me.tab3.Controls.Add(Me.Label10)
        Me.tab3.Controls.Add(Me.h3)
        Me.tab3.Controls.Add(Me.ckenabled3)
        Me.tab3.Location = New System.Drawing.Point(0, 30)
        Me.tab3.Name = "tab3"
        Me.tab3.PersistGuid = New System.Guid("9bd1fd84-57a3-4090-81f0-04c811037cca")
        Me.tab3.Size = New System.Drawing.Size(628, 83)
        Me.tab3.Text = "CountDown 3"
        '
        'pb3
        '
        Me.pb3.Location = New System.Drawing.Point(442, 56)
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(175, 15)
        Me.pb3.TabIndex = 36
        '
        'mp3
        '
        Me.mp3.Enabled = True
        Me.mp3.Location = New System.Drawing.Point(354, 44)
        Me.mp3.Name = "mp3"
        Me.mp3.OcxState = CType(resources.GetObject("mp3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp3.Size = New System.Drawing.Size(56, 33)
        Me.mp3.TabIndex = 24
        '
        'clock3
        '
        Me.clock3.BackColor = System.Drawing.Color.Transparent
        Me.clock3.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock3.Location = New System.Drawing.Point(443, 7)
        Me.clock3.Name = "clock3"
        Me.clock3.Size = New System.Drawing.Size(174, 46)
        Me.clock3.TabIndex = 22
        Me.clock3.Text = "00:00:00"
        Me.clock3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound3
        '
        Me.btnsound3.[Image] = Nothing
        Me.btnsound3.Location = New System.Drawing.Point(287, 56)
        Me.btnsound3.Name = "btnsound3"
        Me.btnsound3.Size = New System.Drawing.Size(61, 21)
        Me.btnsound3.TabIndex = 21
        Me.btnsound3.Text = "Sound"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(225, 38)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "N° Loops"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(167, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 15)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Loop"
        '
        'txtloop3
        '
        Me.txtloop3.Enabled = False
        Me.txtloop3.Location = New System.Drawing.Point(228, 56)
        Me.txtloop3.Name = "txtloop3"
        Me.txtloop3.Size = New System.Drawing.Size(53, 21)
        Me.txtloop3.TabIndex = 18
        '
        'cboloop3
        '
        CType(Me.cboloop3, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop3.Location = New System.Drawing.Point(145, 56)
        Me.cboloop3.Name = "cboloop3"
        CType(Me.cboloop3, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop3, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop3.Size = New System.Drawing.Size(77, 21)
        Me.cboloop3.TabIndex = 17
        CType(Me.cboloop3, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's3
        '
        CType(Me.s3, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s3.Location = New System.Drawing.Point(93, 56)
        CType(Me.s3, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s3.Name = "s3"
        Me.s3.Size = New System.Drawing.Size(35, 21)
        Me.s3.TabIndex = 16
        CType(Me.s3, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm3
        '
        CType(Me.m3, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m3.Location = New System.Drawing.Point(52, 56)
        CType(Me.m3, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m3.Name = "m3"
        Me.m3.Size = New System.Drawing.Size(35, 21)
        Me.m3.TabIndex = 15
        CType(Me.m3, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(15, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 15)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "HH   :   MM   :   SS"
        '
        'h3
        '
        CType(Me.h3, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h3.Location = New System.Drawing.Point(11, 56)
        CType(Me.h3, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h3.Name = "h3"
        Me.h3.Size = New System.Drawing.Size(35, 21)
        Me.h3.TabIndex = 13
        CType(Me.h3, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'ckenabled3
        '
        Me.ckenabled3.AutoSize = True
        Me.ckenabled3.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled3.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled3.Name = "ckenabled3"
        Me.ckenabled3.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled3.TabIndex = 0
        Me.ckenabled3.Text = "Enabled"
        Me.ckenabled3.UseVisualStyleBackColor = False
        '
        'tab4
        '
        Me.tab4.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab4.ButtonOrder = 1
        Me.tab4.Controls.Add(Me.pb4)
        Me.tab4.Controls.Add(Me.mp4)
        Me.tab4.Controls.Add(Me.clock4)
        Me.tab4.Controls.Add(Me.btnsound4)
        Me.tab4.Controls.Add(Me.Label12)
        Me.tab4.Controls.Add(Me.Label13)
        Me.tab4.Controls.Add(Me.txtloop4)
        Me.tab4.Controls.Add(Me.cboloop4)
        Me.tab4.Controls.Add(Me.s4)
        Me.tab4.Controls.Add(Me.m4)
        Me.tab4.Controls.Add(Me.Label14)
        Me.tab4.Controls.Add(Me.h4)
        Me.tab4.Controls.Add(Me.ckenabled4)
        Me.tab4.Location = New System.Drawing.Point(0, 30)
        Me.tab4.Name = "tab4"
        Me.tab4.PersistGuid = New System.Guid("2d11832e-2cf9-4aee-bac5-e9a0ce1139ab")
        Me.tab4.Size = New System.Drawing.Size(628, 83)
        Me.tab4.Text = "CountDown 4"
        '
        'pb4
        '
        Me.pb4.Location = New System.Drawing.Point(442, 56)
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(175, 15)
        Me.pb4.TabIndex = 36
        '
        'mp4
        '
        Me.mp4.Enabled = True
        Me.mp4.Location = New System.Drawing.Point(354, 44)
        Me.mp4.Name = "mp4"
        Me.mp4.OcxState = CType(resources.GetObject("mp4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp4.Size = New System.Drawing.Size(56, 33)
        Me.mp4.TabIndex = 24
        '
        'clock4
        '
        Me.clock4.BackColor = System.Drawing.Color.Transparent
        Me.clock4.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock4.Location = New System.Drawing.Point(443, 7)
        Me.clock4.Name = "clock4"
        Me.clock4.Size = New System.Drawing.Size(174, 46)
        Me.clock4.TabIndex = 22
        Me.clock4.Text = "00:00:00"
        Me.clock4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound4
        '
        Me.btnsound4.[Image] = Nothing
        Me.btnsound4.Location = New System.Drawing.Point(287, 56)
        Me.btnsound4.Name = "btnsound4"
        Me.btnsound4.Size = New System.Drawing.Size(61, 21)
        Me.btnsound4.TabIndex = 21
        Me.btnsound4.Text = "Sound"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(225, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 15)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "N° Loops"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(167, 38)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 15)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Loop"
        '
        'txtloop4
        '
        Me.txtloop4.Enabled = False
        Me.txtloop4.Location = New System.Drawing.Point(228, 56)
        Me.txtloop4.Name = "txtloop4"
        Me.txtloop4.Size = New System.Drawing.Size(53, 21)
        Me.txtloop4.TabIndex = 18
        '
        'cboloop4
        '
        CType(Me.cboloop4, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop4.Location = New System.Drawing.Point(145, 56)
        Me.cboloop4.Name = "cboloop4"
        CType(Me.cboloop4, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop4, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop4.Size = New System.Drawing.Size(77, 21)
        Me.cboloop4.TabIndex = 17
        CType(Me.cboloop4, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's4
        '
        CType(Me.s4, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s4.Location = New System.Drawing.Point(93, 56)
        CType(Me.s4, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s4.Name = "s4"
        Me.s4.Size = New System.Drawing.Size(35, 21)
        Me.s4.TabIndex = 16
        CType(Me.s4, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm4
        '
        CType(Me.m4, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m4.Location = New System.Drawing.Point(52, 56)
        CType(Me.m4, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m4.Name = "m4"
        Me.m4.Size = New System.Drawing.Size(35, 21)
        Me.m4.TabIndex = 15
        CType(Me.m4, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(15, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 15)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "HH   :   MM   :   SS"
        '
        'h4
        '
        CType(Me.h4, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h4.Location = New System.Drawing.Point(11, 56)
        CType(Me.h4, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h4.Name = "h4"
        Me.h4.Size = New System.Drawing.Size(35, 21)
        Me.h4.TabIndex = 13
        CType(Me.h4, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'ckenabled4
        '
        Me.ckenabled4.AutoSize = True
        Me.ckenabled4.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled4.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled4.Name = "ckenabled4"
        Me.ckenabled4.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled4.TabIndex = 1
        Me.ckenabled4.Text = "Enabled"
        Me.ckenabled4.UseVisualStyleBackColor = False
        '
        'tab5
        '
        Me.tab5.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab5.ButtonOrder = 2
        Me.tab5.Controls.Add(Me.pb5)
        Me.tab5.Controls.Add(Me.mp5)
        Me.tab5.Controls.Add(Me.clock5)
        Me.tab5.Controls.Add(Me.btnsound5)
        Me.tab5.Controls.Add(Me.Label16)
        Me.tab5.Controls.Add(Me.Label17)
        Me.tab5.Controls.Add(Me.txtloop5)
        Me.tab5.Controls.Add(Me.cboloop5)
        Me.tab5.Controls.Add(Me.s5)
        Me.tab5.Controls.Add(Me.m5)
        Me.tab5.Controls.Add(Me.Label18)
        Me.tab5.Controls.Add(Me.h5)
        Me.tab5.Controls.Add(Me.ckenabled5)
        Me.tab5.Location = New System.Drawing.Point(0, 30)
        Me.tab5.Name = "tab5"
        Me.tab5.PersistGuid = New System.Guid("d4168f14-61a9-426a-91a9-6a8d3241012a")
        Me.tab5.Size = New System.Drawing.Size(628, 83)
        Me.tab5.Text = "CountDown 5"
        '
        'pb5
        '
        Me.pb5.Location = New System.Drawing.Point(442, 56)
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(175, 15)
        Me.pb5.TabIndex = 36
        '
        'mp5
        '
        Me.mp5.Enabled = True
        Me.mp5.Location = New System.Drawing.Point(354, 44)
        Me.mp5.Name = "mp5"
        Me.mp5.OcxState = CType(resources.GetObject("mp5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp5.Size = New System.Drawing.Size(56, 33)
        Me.mp5.TabIndex = 24
        '
        'clock5
        '
        Me.clock5.BackColor = System.Drawing.Color.Transparent
        Me.clock5.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock5.Location = New System.Drawing.Point(443, 7)
        Me.clock5.Name = "clock5"
        Me.clock5.Size = New System.Drawing.Size(174, 46)
        Me.clock5.TabIndex = 22
        Me.clock5.Text = "00:00:00"
        Me.clock5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound5
        '
        Me.btnsound5.[Image] = Nothing
        Me.btnsound5.Location = New System.Drawing.Point(287, 56)
        Me.btnsound5.Name = "btnsound5"
        Me.btnsound5.Size = New System.Drawing.Size(61, 21)
        Me.btnsound5.TabIndex = 21
        Me.btnsound5.Text = "Sound"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(225, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 15)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "N° Loops"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(167, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 15)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Loop"
        '
        'txtloop5
        '
        Me.txtloop5.Enabled = False
        Me.txtloop5.Location = New System.Drawing.Point(228, 56)
        Me.txtloop5.Name = "txtloop5"
        Me.txtloop5.Size = New System.Drawing.Size(53, 21)
        Me.txtloop5.TabIndex = 18
        '
        'cboloop5
        '
        CType(Me.cboloop5, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop5.Location = New System.Drawing.Point(145, 56)
        Me.cboloop5.Name = "cboloop5"
        CType(Me.cboloop5, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop5, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop5.Size = New System.Drawing.Size(77, 21)
        Me.cboloop5.TabIndex = 17
        CType(Me.cboloop5, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's5
        '
        CType(Me.s5, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s5.Location = New System.Drawing.Point(93, 56)
        CType(Me.s5, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s5.Name = "s5"
        Me.s5.Size = New System.Drawing.Size(35, 21)
        Me.s5.TabIndex = 16
        CType(Me.s5, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm5
        '
        CType(Me.m5, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m5.Location = New System.Drawing.Point(52, 56)
        CType(Me.m5, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m5.Name = "m5"
        Me.m5.Size = New System.Drawing.Size(35, 21)
        Me.m5.TabIndex = 15
        CType(Me.m5, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(15, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 15)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "HH   :   MM   :   SS"
        '
        'h5
        '
        CType(Me.h5, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h5.Location = New System.Drawing.Point(11, 56)
        CType(Me.h5, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h5.Name = "h5"
        Me.h5.Size = New System.Drawing.Size(35, 21)
        Me.h5.TabIndex = 13
        CType(Me.h5, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'ckenabled5
        '
        Me.ckenabled5.AutoSize = True
        Me.ckenabled5.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled5.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled5.Name = "ckenabled5"
        Me.ckenabled5.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled5.TabIndex = 1
        Me.ckenabled5.Text = "Enabled"
        Me.ckenabled5.UseVisualStyleBackColor = False
        '
        'tab6
        '
        Me.tab6.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.tab6.ButtonOrder = 3
        Me.tab6.Controls.Add(Me.pb6)
        Me.tab6.Controls.Add(Me.mp6)
        Me.tab6.Controls.Add(Me.clock6)
        Me.tab6.Controls.Add(Me.btnsound6)
        Me.tab6.Controls.Add(Me.Label20)
        Me.tab6.Controls.Add(Me.Label21)
        Me.tab6.Controls.Add(Me.txtloop6)
        Me.tab6.Controls.Add(Me.cboloop6)
        Me.tab6.Controls.Add(Me.s6)
        Me.tab6.Controls.Add(Me.m6)
        Me.tab6.Controls.Add(Me.Label22)
        Me.tab6.Controls.Add(Me.h6)
        Me.tab6.Controls.Add(Me.ckenabled6)
        Me.tab6.Location = New System.Drawing.Point(0, 30)
        Me.tab6.Name = "tab6"
        Me.tab6.PersistGuid = New System.Guid("17263d3e-213f-4485-ae43-35ca0378aed3")
        Me.tab6.Size = New System.Drawing.Size(628, 83)
        Me.tab6.Text = "CountDown 6"
        '
        'pb6
        '
        Me.pb6.Location = New System.Drawing.Point(442, 56)
        Me.pb6.Name = "pb6"
        Me.pb6.Size = New System.Drawing.Size(175, 15)
        Me.pb6.TabIndex = 36
        '
        'mp6
        '
        Me.mp6.Enabled = True
        Me.mp6.Location = New System.Drawing.Point(354, 44)
        Me.mp6.Name = "mp6"
        Me.mp6.OcxState = CType(resources.GetObject("mp6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.mp6.Size = New System.Drawing.Size(56, 33)
        Me.mp6.TabIndex = 24
        '
        'clock6
        '
        Me.clock6.BackColor = System.Drawing.Color.Transparent
        Me.clock6.Font = New System.Drawing.Font("Arial Black", 24.0!, System.Drawing.FontStyle.Bold)
        Me.clock6.Location = New System.Drawing.Point(443, 7)
        Me.clock6.Name = "clock6"
        Me.clock6.Size = New System.Drawing.Size(174, 46)
        Me.clock6.TabIndex = 22
        Me.clock6.Text = "00:00:00"
        Me.clock6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnsound6
        '
        Me.btnsound6.[Image] = Nothing
        Me.btnsound6.Location = New System.Drawing.Point(287, 56)
        Me.btnsound6.Name = "btnsound6"
        Me.btnsound6.Size = New System.Drawing.Size(61, 21)
        Me.btnsound6.TabIndex = 21
        Me.btnsound6.Text = "Sound"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(225, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 15)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "N° Loops"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(167, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(34, 15)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Loop"
        '
        'txtloop6
        '
        Me.txtloop6.Enabled = False
        Me.txtloop6.Location = New System.Drawing.Point(228, 56)
        Me.txtloop6.Name = "txtloop6"
        Me.txtloop6.Size = New System.Drawing.Size(53, 21)
        Me.txtloop6.TabIndex = 18
        '
        'cboloop6
        '
        CType(Me.cboloop6, Qios.DevSuite.Components.QInputBox).Items.AddRange(New Object() {"NONE", "Loop", "N° Loops"})
        Me.cboloop6.Location = New System.Drawing.Point(145, 56)
        Me.cboloop6.Name = "cboloop6"
        CType(Me.cboloop6, Qios.DevSuite.Components.QInputBox).SelectedIndex = 0
        CType(Me.cboloop6, Qios.DevSuite.Components.QInputBox).SelectedItem = "NONE"
        Me.cboloop6.Size = New System.Drawing.Size(77, 21)
        Me.cboloop6.TabIndex = 17
        CType(Me.cboloop6, Qios.DevSuite.Components.QInputBox).Text = "NONE"
        '
        's6
        '
        CType(Me.s6, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.s6.Location = New System.Drawing.Point(93, 56)
        CType(Me.s6, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.s6.Name = "s6"
        Me.s6.Size = New System.Drawing.Size(35, 21)
        Me.s6.TabIndex = 16
        CType(Me.s6, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'm6
        '
        CType(Me.m6, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.m6.Location = New System.Drawing.Point(52, 56)
        CType(Me.m6, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {59, 0, 0, 0})
        Me.m6.Name = "m6"
        Me.m6.Size = New System.Drawing.Size(35, 21)
        Me.m6.TabIndex = 15
        CType(Me.m6, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(15, 38)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 15)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "HH   :   MM   :   SS"
        '
        'h6
        '
        CType(Me.h6, Qios.DevSuite.Components.QInputBox).FormatString = "00"
        Me.h6.Location = New System.Drawing.Point(11, 56)
        CType(Me.h6, Qios.DevSuite.Components.QInputBox).MaximumValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.h6.Name = "h6"
        Me.h6.Size = New System.Drawing.Size(35, 21)
        Me.h6.TabIndex = 13
        CType(Me.h6, Qios.DevSuite.Components.QInputBox).Text = "00"
        '
        'ckenabled6
        '
        Me.ckenabled6.AutoSize = True
        Me.ckenabled6.BackColor = System.Drawing.Color.Transparent
        Me.ckenabled6.Location = New System.Drawing.Point(11, 13)
        Me.ckenabled6.Name = "ckenabled6"
        Me.ckenabled6.Size = New System.Drawing.Size(68, 19)
        Me.ckenabled6.TabIndex = 1
        Me.ckenabled6.Text = "Enabled"
        Me.ckenabled6.UseVisualStyleBackColor = False
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.ApplicationButton = Me.QRibbonApplicationButton1
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveApplicationText.SetColor("Default", System.Drawing.SystemColors.HighlightText, False)
        Me.QRibbonCaption1.Configuration.IconConfiguration.AlignmentHorizontal = Qios.DevSuite.Components.QPartAlignment.Near
        Me.QRibbonCaption1.LaunchBar = Me.QRibbonLaunchBar1
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(628, 28)
        Me.QRibbonCaption1.TabIndex = 0
        Me.QRibbonCaption1.Text = "ZENNELIX Alarm after CountDown"
        '
        'QStatusBar1
        '
        Me.QStatusBar1.Appearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.QStatusBar1.ColorScheme.TextColor.SetColor("VistaBlack", System.Drawing.Color.WhiteSmoke, False)
        Me.QStatusBar1.Location = New System.Drawing.Point(0, 141)
        Me.QStatusBar1.Name = "QStatusBar1"
        Me.QStatusBar1.Panels.AddRange(New Qios.DevSuite.Components.QStatusBarPanel() {Me.selected, Me.status, Me.action})
        Me.QStatusBar1.Size = New System.Drawing.Size(628, 23)
        Me.QStatusBar1.SizingGrip = False
        Me.QStatusBar1.SizingGripStyle = Qios.DevSuite.Components.QSizingGripStyle.Hide
        Me.QStatusBar1.TabIndex = 4
        Me.QStatusBar1.Text = "QStatusBar1"
        Me.QStatusBar1.TextVerticalMargin = 0
        '
        'selected
        '
        Me.selected.CustomAppearance.BackgroundStyle = Qios.DevSuite.Components.QColorStyle.Custom1
        Me.selected.RequestedWidth = 200
        Me.selected.Text = "Selected: CountDown 1"
        '
        'status
        '
        Me.status.RequestedWidth = 150
        Me.status.Text = "Status: Disabled"
        '
        'action
        '
        Me.action.RequestedWidth = 150
        Me.action.Text = "Action: Stopped"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'trayicon
        '
        Me.trayicon.ContextMenuStrip = Me.traymnu
        Me.trayicon.Icon = CType(resources.GetObject("trayicon.Icon"), System.Drawing.Icon)
        Me.trayicon.Text = "ZENNELIX Alarm after CountDown"
        Me.trayicon.Visible = True
        '
        'traymnu
        '
        Me.traymnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.traymnumain, Me.ToolStripMenuItem2, Me.traymnuupdates, Me.traymnuinfo, Me.ToolStripMenuItem1, Me.traymnuexit})
        Me.traymnu.Name = "traymnu"
        Me.traymnu.Size = New System.Drawing.Size(234, 126)
        '
        'traymnumain
        '
        Me.traymnumain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.traymnumain.Name = "traymnumain"
        Me.traymnumain.Size = New System.Drawing.Size(233, 22)
        Me.traymnumain.Text = "ZENNELIX Alarm after CountDown"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(230, 6)
        '
        'traymnuupdates
        '
        Me.traymnuupdates.Name = "traymnuupdates"
        Me.traymnuupdates.Size = New System.Drawing.Size(233, 22)
        Me.traymnuupdates.Text = "Updates"
        '
        'traymnuinfo
        '
        Me.traymnuinfo.Name = "traymnuinfo"
        Me.traymnuinfo.Size = New System.Drawing.Size(233, 22)
        Me.traymnuinfo.Text = "Informations"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(230, 6)
        '
        'traymnuexit
        '
        Me.traymnuexit.Name = "traymnuexit"
        Me.traymnuexit.Size = New System.Drawing.Size(233, 22)
        Me.traymnuexit.Text = "Exit"
        '
        'opensound
        '
        Me.opensound.Filter = "Sounds (*.wav;*.mp3;*.wma;*.ogg)|*.wav;*.mp3;*.wma;*.ogg"
        Me.opensound.InitialDirectory = "Sounds"
        Me.opensound.Title = "Select Sound File..."
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 164)
        Me.Controls.Add(Me.QStatusBar1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.tab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZENNELIX Alarm after CountDown"
        CType(Me.tab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        Me.tab1.PerformLayout()
        CType(Me.mp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab2.ResumeLayout(False)
        Me.tab2.PerformLayout()
        CType(Me.mp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab3.ResumeLayout(False)
        Me.tab3.PerformLayout()
        CType(Me.mp3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab4.ResumeLayout(False)
        Me.tab4.PerformLayout()
        CType(Me.mp4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab5.ResumeLayout(False)
        Me.tab5.PerformLayout()
        CType(Me.mp5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab6.ResumeLayout(False)
        Me.tab6.PerformLayout()
        CType(Me.mp6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.traymnu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


#End Region

End Class

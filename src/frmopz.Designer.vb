Imports Qios.DevSuite.Components

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmopz
    Inherits Qios.DevSuite.Components.Ribbon.QRibbonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmopz))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnok = New Qios.DevSuite.Components.QButton()
        Me.btncanc = New Qios.DevSuite.Components.QButton()
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption()
        Me.cbotheme = New Qios.DevSuite.Components.QComboBox()
        Me.btnpreviewtheme = New Qios.DevSuite.Components.QButton()
        Me.box1 = New System.Windows.Forms.GroupBox()
        Me.box2 = New System.Windows.Forms.GroupBox()
        Me.cbolang = New Qios.DevSuite.Components.QComboBox()
        Me.box3 = New System.Windows.Forms.GroupBox()
        Me.ckupdate = New System.Windows.Forms.CheckBox()
        Me.ckstartwin = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.box1.SuspendLayout()
        Me.box2.SuspendLayout()
        Me.box3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnok, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btncanc, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(280, 144)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'btnok
        '
        Me.btnok.Image = Nothing
        Me.btnok.Location = New System.Drawing.Point(3, 3)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(67, 23)
        Me.btnok.TabIndex = 0
        Me.btnok.Text = "OK"
        '
        'btncanc
        '
        Me.btncanc.Image = Nothing
        Me.btncanc.Location = New System.Drawing.Point(76, 3)
        Me.btncanc.Name = "btncanc"
        Me.btncanc.Size = New System.Drawing.Size(67, 23)
        Me.btncanc.TabIndex = 1
        Me.btncanc.Text = "Cancel"
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionDocumentText.SetColor("Default", System.Drawing.SystemColors.ControlLight, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveApplicationText.SetColor("Default", System.Drawing.SystemColors.InactiveBorder, False)
        Me.QRibbonCaption1.ColorScheme.RibbonCaptionInactiveDocumentText.SetColor("Default", System.Drawing.SystemColors.InactiveBorder, False)
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(438, 28)
        Me.QRibbonCaption1.TabIndex = 1
        Me.QRibbonCaption1.Text = "Options"
        '
        'cbotheme
        '
        Me.cbotheme.Configuration.DropDownStyle = Qios.DevSuite.Components.QComboBoxStyle.DropDownList
        Me.cbotheme.Items.AddRange(New Object() {"Basic", "Basic 2", "Luna Blue", "Luna Olive", "Luna Silver", "Vista Black"})
        Me.cbotheme.Location = New System.Drawing.Point(6, 19)
        Me.cbotheme.Name = "cbotheme"
        Me.cbotheme.SelectedIndex = 4
        Me.cbotheme.SelectedItem = "Luna Silver"
        Me.cbotheme.Size = New System.Drawing.Size(97, 19)
        Me.cbotheme.TabIndex = 10
        Me.cbotheme.Text = "Luna Silver"
        '
        'btnpreviewtheme
        '
        Me.btnpreviewtheme.Image = Nothing
        Me.btnpreviewtheme.Location = New System.Drawing.Point(109, 19)
        Me.btnpreviewtheme.Name = "btnpreviewtheme"
        Me.btnpreviewtheme.Size = New System.Drawing.Size(75, 19)
        Me.btnpreviewtheme.TabIndex = 11
        Me.btnpreviewtheme.Text = "Preview"
        '
        'box1
        '
        Me.box1.BackColor = System.Drawing.Color.Transparent
        Me.box1.Controls.Add(Me.cbotheme)
        Me.box1.Controls.Add(Me.btnpreviewtheme)
        Me.box1.Location = New System.Drawing.Point(12, 34)
        Me.box1.Name = "box1"
        Me.box1.Size = New System.Drawing.Size(190, 48)
        Me.box1.TabIndex = 12
        Me.box1.TabStop = False
        Me.box1.Text = "Theme Selection"
        '
        'box2
        '
        Me.box2.BackColor = System.Drawing.Color.Transparent
        Me.box2.Controls.Add(Me.cbolang)
        Me.box2.Location = New System.Drawing.Point(12, 88)
        Me.box2.Name = "box2"
        Me.box2.Size = New System.Drawing.Size(190, 48)
        Me.box2.TabIndex = 13
        Me.box2.TabStop = False
        Me.box2.Text = "Language"
        '
        'cbolang
        '
        Me.cbolang.Configuration.DropDownStyle = Qios.DevSuite.Components.QComboBoxStyle.DropDownList
        Me.cbolang.Location = New System.Drawing.Point(6, 17)
        Me.cbolang.Name = "cbolang"
        Me.cbolang.Size = New System.Drawing.Size(178, 19)
        Me.cbolang.TabIndex = 0
        '
        'box3
        '
        Me.box3.BackColor = System.Drawing.Color.Transparent
        Me.box3.Controls.Add(Me.ckupdate)
        Me.box3.Controls.Add(Me.ckstartwin)
        Me.box3.Location = New System.Drawing.Point(208, 34)
        Me.box3.Name = "box3"
        Me.box3.Size = New System.Drawing.Size(218, 102)
        Me.box3.TabIndex = 14
        Me.box3.TabStop = False
        Me.box3.Text = "General"
        '
        'ckupdate
        '
        Me.ckupdate.AutoSize = True
        Me.ckupdate.Location = New System.Drawing.Point(6, 71)
        Me.ckupdate.Name = "ckupdate"
        Me.ckupdate.Size = New System.Drawing.Size(165, 17)
        Me.ckupdate.TabIndex = 1
        Me.ckupdate.Text = "Search updates automatically"
        Me.ckupdate.UseVisualStyleBackColor = True
        '
        'ckstartwin
        '
        Me.ckstartwin.AutoSize = True
        Me.ckstartwin.Location = New System.Drawing.Point(6, 21)
        Me.ckstartwin.Name = "ckstartwin"
        Me.ckstartwin.Size = New System.Drawing.Size(117, 17)
        Me.ckstartwin.TabIndex = 0
        Me.ckstartwin.Text = "Start with Windows"
        Me.ckstartwin.UseVisualStyleBackColor = True
        '
        'frmopz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 175)
        Me.Controls.Add(Me.box3)
        Me.Controls.Add(Me.box2)
        Me.Controls.Add(Me.box1)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmopz"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.box1.ResumeLayout(False)
        Me.box2.ResumeLayout(False)
        Me.box3.ResumeLayout(False)
        Me.box3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents btnok As Qios.DevSuite.Components.QButton
    Friend WithEvents btncanc As Qios.DevSuite.Components.QButton
    Friend WithEvents cbotheme As Qios.DevSuite.Components.QComboBox
    Friend WithEvents btnpreviewtheme As Qios.DevSuite.Components.QButton
    Friend WithEvents box1 As System.Windows.Forms.GroupBox
    Friend WithEvents box2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbolang As Qios.DevSuite.Components.QComboBox
    Friend WithEvents box3 As System.Windows.Forms.GroupBox
    Friend WithEvents ckstartwin As System.Windows.Forms.CheckBox
    Friend WithEvents ckupdate As System.Windows.Forms.CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmupdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmupdate))
        Me.QRibbonCaption1 = New Qios.DevSuite.Components.Ribbon.QRibbonCaption
        Me.lblcurvers = New System.Windows.Forms.Label
        Me.lbllatest = New System.Windows.Forms.Label
        Me.btnupdate = New Qios.DevSuite.Components.QButton
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QRibbonCaption1
        '
        Me.QRibbonCaption1.Location = New System.Drawing.Point(0, 0)
        Me.QRibbonCaption1.Name = "QRibbonCaption1"
        Me.QRibbonCaption1.Size = New System.Drawing.Size(273, 28)
        Me.QRibbonCaption1.TabIndex = 1
        Me.QRibbonCaption1.Text = "Updates"
        '
        'lblcurvers
        '
        Me.lblcurvers.AutoSize = True
        Me.lblcurvers.ForeColor = System.Drawing.Color.Green
        Me.lblcurvers.Location = New System.Drawing.Point(9, 43)
        Me.lblcurvers.Name = "lblcurvers"
        Me.lblcurvers.Size = New System.Drawing.Size(77, 13)
        Me.lblcurvers.TabIndex = 2
        Me.lblcurvers.Text = "current version"
        '
        'lbllatest
        '
        Me.lbllatest.AutoSize = True
        Me.lbllatest.ForeColor = System.Drawing.Color.Blue
        Me.lbllatest.Location = New System.Drawing.Point(9, 67)
        Me.lbllatest.Name = "lbllatest"
        Me.lbllatest.Size = New System.Drawing.Size(73, 13)
        Me.lbllatest.TabIndex = 3
        Me.lbllatest.Text = "Latest version"
        '
        'btnupdate
        '
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("Default", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("LunaBlue", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("LunaOlive", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("LunaSilver", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("HighContrast", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonHotText.SetColor("VistaBlack", System.Drawing.Color.Lime, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("Default", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("LunaBlue", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("LunaOlive", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("LunaSilver", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("HighContrast", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonPressedText.SetColor("VistaBlack", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("Default", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("LunaBlue", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("LunaOlive", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("LunaSilver", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("HighContrast", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.ColorScheme.ButtonText.SetColor("VistaBlack", System.Drawing.Color.DarkGreen, False)
        Me.btnupdate.Configuration.FontDefinition = New Qios.DevSuite.Components.QFontDefinition(Nothing, True, False, False, False, -1.0!)
        Me.btnupdate.Enabled = False
        Me.btnupdate.FontScope = Qios.DevSuite.Components.QFontScope.Button
        Me.btnupdate.Image = Nothing
        Me.btnupdate.LocalFont = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnupdate.Location = New System.Drawing.Point(12, 95)
        Me.btnupdate.Name = "btnupdate"
        Me.btnupdate.Size = New System.Drawing.Size(249, 26)
        Me.btnupdate.TabIndex = 4
        Me.btnupdate.Text = "UPDATE!!!"
        '
        'frmupdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 128)
        Me.Controls.Add(Me.btnupdate)
        Me.Controls.Add(Me.lbllatest)
        Me.Controls.Add(Me.lblcurvers)
        Me.Controls.Add(Me.QRibbonCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmupdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Updates"
        CType(Me.QRibbonCaption1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents QRibbonCaption1 As Qios.DevSuite.Components.Ribbon.QRibbonCaption
    Friend WithEvents lblcurvers As System.Windows.Forms.Label
    Friend WithEvents lbllatest As System.Windows.Forms.Label
    Friend WithEvents btnupdate As Qios.DevSuite.Components.QButton
End Class

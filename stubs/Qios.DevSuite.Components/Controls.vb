' Stand-in for the Qios DevSuite library: tab control, input boxes, button, text box and status
' bar, built on the Windows Forms controls. Only what the program uses; see README.md.
Namespace Qios.DevSuite.Components

    Public Class QTabPageChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class QTabPage
        Inherits TabPage

        Public Property ButtonOrder As Integer
        Public Property PersistGuid As Guid
        Public ReadOnly Property Appearance As New QAppearance
    End Class

    ''' <summary>Pages are added with Controls.Add; their tabs stand in ButtonOrder.</summary>
    Public Class QTabControl
        Inherits TabControl
        Implements ISupportInitialize, IQThemed

        Public Event ActivePageChanged(sender As Object, e As QTabPageChangeEventArgs)
        Private initializing As Boolean
        Private pending As QTabPage

        Public Property PersistGuid As Guid
        Public Shadows ReadOnly Property Appearance As New QAppearance
        Public ReadOnly Property ColorScheme As New QColorScheme
        Public ReadOnly Property Configuration As New QConfiguration
        Public ReadOnly Property TabStripTopConfiguration As New QConfiguration
        Public ReadOnly Property TabStripBottomConfiguration As New QConfiguration

        Public Property ActiveTabPage As QTabPage
            Get
                Return TryCast(SelectedTab, QTabPage)
            End Get
            Set(value As QTabPage)
                pending = value
                If TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim pages As TabPage() = TabPages.Cast(Of QTabPage).OrderBy(Function(p) p.ButtonOrder).ToArray()
            TabPages.Clear()
            TabPages.AddRange(pages)
            If pending IsNot Nothing Then SelectedTab = pending
            initializing = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not initializing Then RaiseEvent ActivePageChanged(Me, New QTabPageChangeEventArgs)
        End Sub

        Friend Sub ApplyTheme() Implements IQThemed.ApplyTheme
            Dim back As Color = ColorScheme.TabControlBackground1.Pick(QColorScheme.Palette(0))
            For Each page As TabPage In TabPages
                page.BackColor = back
            Next
        End Sub
    End Class

    ''' <summary>
    ''' A text box with buttons beside it. SelectedIndex and SelectedItem follow the text, so a
    ''' text set before its item is added selects that item once it is there.
    ''' </summary>
    Public Class QInputBox
        Inherits UserControl

        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Items As New List(Of Object)
        Public Property FormatString As String
        Public Property MaximumValue As Decimal = 100

        Public Sub New()
            Controls.Add(Box)
            AddHandler Box.TextChanged, Sub() OnTextChanged(EventArgs.Empty)
            AddHandler Box.MouseMove, Sub(sender, e) OnMouseMove(e)
            AddHandler Box.MouseLeave, AddressOf PartMouseLeave
        End Sub

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Items.IndexOf(Text)
            End Get
            Set(value As Integer)
                Text = If(value < 0, "", Items(value).ToString())
            End Set
        End Property

        Public Property SelectedItem As Object
            Get
                Dim index As Integer = SelectedIndex
                Return If(index < 0, Nothing, Items(index))
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        ''' <summary>Adds a button at the right edge whose pointer moves count as the box's own.</summary>
        Protected Function AddButton(text As String, dock As DockStyle, parent As Control) As Button
            Dim b As New Button With {.Text = text, .Dock = dock, .Width = 16, .FlatStyle = FlatStyle.Flat, .Font = New Font(Font.FontFamily, 5), .TabStop = False}
            AddHandler b.MouseMove, Sub(sender, e) OnMouseMove(e)
            AddHandler b.MouseLeave, AddressOf PartMouseLeave
            parent.Controls.Add(b)
            Return b
        End Function

        ''' <summary>The pointer leaves the box when it leaves one of its parts for outside the box.</summary>
        Private Sub PartMouseLeave(sender As Object, e As EventArgs)
            If Not ClientRectangle.Contains(PointToClient(Cursor.Position)) Then OnMouseLeave(e)
        End Sub
    End Class

    ''' <summary>Picks one of Items from a drop-down; DropDownList keeps the text to the items.</summary>
    Public Class QComboBox
        Inherits QInputBox

        Public ReadOnly Property Configuration As New QConfiguration
        Private ReadOnly list As New ContextMenuStrip

        Public Sub New()
            AddHandler AddButton("▼", DockStyle.Right, Me).Click, AddressOf ShowList
            AddHandler Box.Click, Sub() If Box.ReadOnly Then ShowList()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Box.ReadOnly = Configuration.DropDownStyle = QComboBoxStyle.DropDownList
            Box.BackColor = SystemColors.Window
        End Sub

        Private Sub ShowList()
            list.Items.Clear()
            For Each item As Object In Items
                Dim choice As String = item.ToString()
                list.Items.Add(choice, Nothing, Sub() Text = choice)
            Next
            list.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A whole number from 0 to MaximumValue, stepped or typed, shown with FormatString.</summary>
    Public Class QNumericUpDown
        Inherits QInputBox

        Public Sub New()
            Dim arrows As New Panel With {.Dock = DockStyle.Right, .Width = 16}
            Controls.Add(arrows)
            AddHandler AddButton("▼", DockStyle.Fill, arrows).Click, Sub() StepBy(-1)
            Dim up As Button = AddButton("▲", DockStyle.Top, arrows)
            AddHandler up.Click, Sub() StepBy(1)
            AddHandler arrows.Resize, Sub() up.Height = arrows.Height \ 2
            AddHandler Box.KeyPress, Sub(sender, e) e.Handled = Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar)
            AddHandler Box.KeyDown, AddressOf ArrowKeys
            AddHandler Box.Leave, Sub() StepBy(0)
        End Sub

        Private Sub ArrowKeys(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then StepBy(1)
            If e.KeyCode = Keys.Down Then StepBy(-1)
        End Sub

        Private Sub StepBy(delta As Integer)
            Dim value As Decimal
            Decimal.TryParse(Text, value)
            Text = Math.Max(0, Math.Min(MaximumValue, value + delta)).ToString(FormatString)
        End Sub
    End Class

    Public Class QTextBox
        Inherits TextBox
    End Class

    ''' <summary>A button whose text takes the scheme's colours, hot under the pointer and pressed.</summary>
    Public Class QButton
        Inherits Button
        Implements IQThemed

        Private hot, pressed As Boolean
        Public ReadOnly Property ColorScheme As New QColorScheme
        Public ReadOnly Property Configuration As New QConfiguration
        Public Property FontScope As QFontScope

        Public Property LocalFont As Font
            Get
                Return Font
            End Get
            Set(value As Font)
                Font = value
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If Configuration.FontDefinition IsNot Nothing Then Font = Configuration.FontDefinition.Apply(Font)
        End Sub

        Friend Sub ApplyTheme() Implements IQThemed.ApplyTheme
            Dim text As Color = ColorScheme.ButtonText.Pick(QColorScheme.Palette(2))
            If hot Then text = ColorScheme.ButtonHotText.Pick(text)
            If pressed Then text = ColorScheme.ButtonPressedText.Pick(text)
            ForeColor = text
        End Sub

        ''' <summary>Mono leaves out a text taller than the button less its borders; it is drawn here.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Font.Height > ClientSize.Height - 8 Then TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            hot = True : ApplyTheme()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            hot = False : ApplyTheme()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            pressed = True : ApplyTheme()
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            pressed = False : ApplyTheme()
            MyBase.OnMouseUp(e)
        End Sub
    End Class

    Public Class QStatusBarPanel
        Inherits ToolStripStatusLabel

        Public ReadOnly Property CustomAppearance As New QAppearance

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property RequestedWidth As Integer
            Get
                Return Width
            End Get
            Set(value As Integer)
                AutoSize = False
                Width = value
            End Set
        End Property
    End Class

    ''' <summary>Panels side by side, each as wide as it asks.</summary>
    Public Class QStatusBar
        Inherits StatusStrip
        Implements IQThemed

        Public ReadOnly Property Appearance As New QAppearance
        Public ReadOnly Property ColorScheme As New QColorScheme
        Public Property TextVerticalMargin As Integer

        Public Sub New()
            RenderMode = ToolStripRenderMode.System
        End Sub

        Public ReadOnly Property Panels As ToolStripItemCollection
            Get
                Return Items
            End Get
        End Property

        Public Property SizingGripStyle As QSizingGripStyle
            Get
                Return If(SizingGrip, QSizingGripStyle.Show, QSizingGripStyle.Hide)
            End Get
            Set(value As QSizingGripStyle)
                SizingGrip = value <> QSizingGripStyle.Hide
            End Set
        End Property

        Friend Sub ApplyTheme() Implements IQThemed.ApplyTheme
            BackColor = QColorScheme.Palette(0)
            ForeColor = ColorScheme.TextColor.Pick(QColorScheme.Palette(2))
        End Sub
    End Class

End Namespace

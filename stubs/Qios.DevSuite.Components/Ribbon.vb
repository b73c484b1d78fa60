' Stand-in for the Qios DevSuite library: the borderless ribbon form, its caption (application
' button and menu, launch bar, title and close button) and the items shown on it, built on a
' Windows Forms ToolStrip. Only what the program uses; see README.md.
Namespace Qios.DevSuite.Components

    Public Class QCompositeCancelEventArgs
        Inherits CancelEventArgs
    End Class

    ''' <summary>
    ''' An item of the caption. Its title, icon, tooltip, enabled and visible states show on the
    ''' ToolStrip item that the caption makes for it, and choosing that raises ItemActivating.
    ''' </summary>
    Public Class QCompositeItem
        Public Event ItemActivating(sender As Object, e As QCompositeCancelEventArgs)
        Public ReadOnly Property ChildItems As New List(Of QCompositeItem)
        Friend View As ToolStripItem
        Protected Image As Image
        Private _title, _tip As String
        Private _icon As Icon
        Private _enabled As Boolean = True, _visible As Boolean = True

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
                If View IsNot Nothing Then View.Text = value
            End Set
        End Property

        Public Property ToolTipText As String
            Get
                Return _tip
            End Get
            Set(value As String)
                _tip = value
                If View IsNot Nothing Then View.ToolTipText = value
            End Set
        End Property

        Public Property Icon As Icon
            Get
                Return _icon
            End Get
            Set(value As Icon)
                _icon = value
                Image = If(value Is Nothing, Nothing, value.ToBitmap())
                If View IsNot Nothing Then View.Image = Image
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                If View IsNot Nothing Then View.Enabled = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If View IsNot Nothing Then View.Visible = value
            End Set
        End Property

        ''' <summary>Makes the item's button (on the caption) or menu entry (in a drop-down).</summary>
        Friend Overridable Function CreateView(asButton As Boolean) As ToolStripItem
            Return Show(If(asButton, CType(New ToolStripButton With {.DisplayStyle = ToolStripItemDisplayStyle.Image}, ToolStripItem), New ToolStripMenuItem))
        End Function

        Protected Function Show(item As ToolStripItem) As ToolStripItem
            View = item
            item.Text = _title : item.ToolTipText = _tip : item.Image = Image
            item.Enabled = _enabled : item.Visible = _visible
            AddHandler item.Click, Sub() RaiseEvent ItemActivating(Me, New QCompositeCancelEventArgs)
            Return item
        End Function
    End Class

    Public Class QCompositeMenuItem
        Inherits QCompositeItem
    End Class

End Namespace

Namespace Qios.DevSuite.Components.Ribbon

    Public Class QRibbonItem
        Inherits QCompositeMenuItem
    End Class

    ''' <summary>The round button at the caption's left: its image opens the ChildItems as a menu.</summary>
    Public Class QRibbonApplicationButton
        Inherits QCompositeItem

        Public Property ForegroundImage As Image
            Get
                Return Image
            End Get
            Set(value As Image)
                Image = value
                If View IsNot Nothing Then View.Image = value
            End Set
        End Property

        Friend Overrides Function CreateView(asButton As Boolean) As ToolStripItem
            Dim button As New ToolStripDropDownButton
            For Each child As QCompositeItem In ChildItems
                button.DropDownItems.Add(child.CreateView(False))
            Next
            Return Show(button)
        End Function
    End Class

    ''' <summary>Items shown as buttons on the caption; CustomizeItems in its drop-down.</summary>
    Public Class QRibbonLaunchBar
        Public ReadOnly Property Items As New List(Of QCompositeItem)
        Public ReadOnly Property CustomizeItems As New List(Of QCompositeItem)
    End Class

    Public Class QRibbonCaption
        Inherits ToolStrip
        Implements ISupportInitialize, IQThemed

        Private ReadOnly title As New ToolStripLabel
        Private ReadOnly closeButton As New ToolStripButton("X") With {.Alignment = ToolStripItemAlignment.Right, .Overflow = ToolStripItemOverflow.Never}
        Private _applicationButton As QRibbonApplicationButton
        Private _launchBar As QRibbonLaunchBar
        Private owner As Form

        Public ReadOnly Property ColorScheme As New QColorScheme
        Public ReadOnly Property Configuration As New QConfiguration

        Public Sub New()
            MyBase.New()
            Dock = DockStyle.None
            AutoSize = False
            GripStyle = ToolStripGripStyle.Hidden
            RenderMode = ToolStripRenderMode.System
            AddHandler closeButton.Click, Sub() FindForm().Close()
            Build()
        End Sub

        Public Property ApplicationButton As QRibbonApplicationButton
            Get
                Return _applicationButton
            End Get
            Set(value As QRibbonApplicationButton)
                _applicationButton = value
                Build()
            End Set
        End Property

        Public Property LaunchBar As QRibbonLaunchBar
            Get
                Return _launchBar
            End Get
            Set(value As QRibbonLaunchBar)
                _launchBar = value
                Build()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub

        Private Sub Build()
            Items.Clear()
            If _applicationButton IsNot Nothing Then Items.Add(_applicationButton.CreateView(True))
            If _launchBar IsNot Nothing Then
                For Each item As QCompositeItem In _launchBar.Items
                    Items.Add(item.CreateView(True))
                Next
                If _launchBar.CustomizeItems.Count > 0 Then
                    Dim more As New ToolStripDropDownButton
                    For Each item As QCompositeItem In _launchBar.CustomizeItems
                        more.DropDownItems.Add(item.CreateView(False))
                    Next
                    Items.Add(more)
                End If
            End If
            Items.Add(title)
            Items.Add(closeButton)
        End Sub

        ''' <summary>The caption shows the text of the form it is on, dimmed while that form is inactive.</summary>
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If owner IsNot Nothing Then
                RemoveHandler owner.TextChanged, AddressOf ShowFormText
                RemoveHandler owner.Activated, AddressOf ShowActivation
                RemoveHandler owner.Deactivate, AddressOf ShowActivation
            End If
            owner = FindForm()
            If owner IsNot Nothing Then
                AddHandler owner.TextChanged, AddressOf ShowFormText
                AddHandler owner.Activated, AddressOf ShowActivation
                AddHandler owner.Deactivate, AddressOf ShowActivation
                ShowFormText(owner, e)
            End If
        End Sub

        Private Sub ShowActivation(sender As Object, e As EventArgs)
            ApplyTheme()
        End Sub

        Private Sub ShowFormText(sender As Object, e As EventArgs)
            title.Text = owner.Text
        End Sub

        Friend Sub ApplyTheme() Implements IQThemed.ApplyTheme
            Dim palette As Color() = QColorScheme.Palette
            BackColor = palette(1)
            ForeColor = palette(3)
            If owner IsNot Nothing AndAlso Form.ActiveForm Is owner Then
                title.ForeColor = ColorScheme.RibbonCaptionDocumentText.Pick(palette(3))
            Else
                title.ForeColor = ColorScheme.RibbonCaptionInactiveDocumentText.Pick(ColorScheme.RibbonCaptionInactiveApplicationText.Pick(Color.Silver))
            End If
        End Sub
    End Class

    ''' <summary>A borderless form whose colours follow the current theme.</summary>
    Public Class QRibbonForm
        Inherits Form

        Friend Shared ReadOnly OpenForms As New List(Of QRibbonForm)

        Public Sub New()
            OpenForms.Add(Me)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            OpenForms.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            ApplyTheme()
            MyBase.OnLoad(e)
        End Sub

        Friend Sub ApplyTheme()
            BackColor = QColorScheme.Palette(0)
            ForeColor = QColorScheme.Palette(2)
            ApplyTheme(Controls)
        End Sub

        Private Shared Sub ApplyTheme(controls As Control.ControlCollection)
            For Each c As Control In controls
                Dim themed As IQThemed = TryCast(c, IQThemed)
                If themed IsNot Nothing Then themed.ApplyTheme()
                ApplyTheme(c.Controls)
            Next
        End Sub
    End Class

End Namespace

' Stand-in for the Qios DevSuite library: themes, colour schemes and the small setting types
' that the program's designers set. Only what the program uses; see README.md.
Namespace Qios.DevSuite.Components

    Public Enum QColorStyle
        [Default]
        Custom1
    End Enum

    Public Enum QPartAlignment
        Near
        Centered
        Far
    End Enum

    Public Enum QSizingGripStyle
        Auto
        Show
        Hide
    End Enum

    Public Enum QComboBoxStyle
        DropDown
        DropDownList
    End Enum

    Public Enum QFontScope
        Button
    End Enum

    Public Class QMargin
        Public Sub New(left As Integer, top As Integer, right As Integer, bottom As Integer)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Right As Integer
        Public Property Bottom As Integer
    End Class

    Public Class QFontDefinition
        Public Sub New(family As String, bold As Boolean, italic As Boolean, underline As Boolean, strikeout As Boolean, size As Single)
            Me.Family = family : Me.Bold = bold : Me.Italic = italic : Me.Underline = underline : Me.Strikeout = strikeout : Me.Size = size
        End Sub
        Public Property Family As String
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Underline As Boolean
        Public Property Strikeout As Boolean
        Public Property Size As Single

        ''' <summary>The font with this definition's family, size (above 0) and styles laid over it.</summary>
        Friend Function Apply(font As Font) As Font
            Dim style As FontStyle = font.Style
            If Bold Then style = style Or FontStyle.Bold
            If Italic Then style = style Or FontStyle.Italic
            If Underline Then style = style Or FontStyle.Underline
            If Strikeout Then style = style Or FontStyle.Strikeout
            Return New Font(If(Family, font.FontFamily.Name), If(Size > 0, Size, font.Size), style)
        End Function
    End Class

    Public Class QAppearance
        Public Property BackgroundStyle As QColorStyle
    End Class

    ''' <summary>
    ''' The settings objects that the designers set: one class serves the configurations of the
    ''' tab control, its tab strips and buttons, the caption's icon, combo boxes and buttons.
    ''' </summary>
    Public Class QConfiguration
        Public ReadOnly Property Appearance As New QAppearance
        Public ReadOnly Property ContentAppearance As New QAppearance
        Public ReadOnly Property NavigationAreaAppearance As New QAppearance
        Public ReadOnly Property NavigationButtonHotAppearance As New QAppearance
        Public Property ButtonAreaMargin As QMargin
        Public Property AlignmentHorizontal As QPartAlignment
        Public Property FontDefinition As QFontDefinition
        Public Property DropDownStyle As QComboBoxStyle
        Private _button, _icon As QConfiguration

        Public ReadOnly Property ButtonConfiguration As QConfiguration
            Get
                If _button Is Nothing Then _button = New QConfiguration
                Return _button
            End Get
        End Property

        Public ReadOnly Property IconConfiguration As QConfiguration
            Get
                If _icon Is Nothing Then _icon = New QConfiguration
                Return _icon
            End Get
        End Property
    End Class

    ''' <summary>One colour of a scheme, with its own value under each theme that was given one.</summary>
    Public Class QColorSchemeColor
        Private ReadOnly colors As New Dictionary(Of String, Color)(StringComparer.OrdinalIgnoreCase)

        Public Sub SetColor(theme As String, color As Color, resetOthers As Boolean)
            If resetOthers Then colors.Clear()
            colors(theme) = color
        End Sub

        ''' <summary>The colour set for the current theme, or fallback where none was set.</summary>
        Friend Function Pick(fallback As Color) As Color
            Dim c As Color
            If colors.TryGetValue(QColorScheme.Theme, c) Then Return c
            Return fallback
        End Function
    End Class

    ''' <summary>
    ''' A control's colour scheme. The global one (QGlobalColorSchemeManager.Global) also holds
    ''' the current theme: setting CurrentTheme recolours every Qios form at once.
    ''' </summary>
    Public Class QColorScheme
        Public ReadOnly Property ProgressBarBorder As New QColorSchemeColor
        Public ReadOnly Property TabControlBackground1 As New QColorSchemeColor
        Public ReadOnly Property TextColor As New QColorSchemeColor
        Public ReadOnly Property RibbonCaptionDocumentText As New QColorSchemeColor
        Public ReadOnly Property RibbonCaptionInactiveDocumentText As New QColorSchemeColor
        Public ReadOnly Property RibbonCaptionInactiveApplicationText As New QColorSchemeColor
        Public ReadOnly Property ButtonText As New QColorSchemeColor
        Public ReadOnly Property ButtonHotText As New QColorSchemeColor
        Public ReadOnly Property ButtonPressedText As New QColorSchemeColor
        Public Property InheritCurrentThemeFromWindows As Boolean

        Friend Shared Theme As String = "Default"

        ''' <summary>Back, caption, text and caption text colours of each theme.</summary>
        Private Shared ReadOnly palettes As New Dictionary(Of String, Color())(StringComparer.OrdinalIgnoreCase) From {
            {"Default", {SystemColors.Control, Color.SteelBlue, SystemColors.ControlText, Color.White}},
            {"HighContrast", {Color.White, Color.Black, Color.Black, Color.White}},
            {"LunaBlue", {Color.FromArgb(191, 219, 255), Color.FromArgb(21, 66, 139), Color.Black, Color.White}},
            {"LunaOlive", {Color.FromArgb(226, 231, 191), Color.FromArgb(85, 107, 47), Color.Black, Color.White}},
            {"LunaSilver", {Color.FromArgb(208, 212, 221), Color.FromArgb(101, 109, 127), Color.Black, Color.White}},
            {"VistaBlack", {Color.FromArgb(83, 83, 83), Color.Black, Color.WhiteSmoke, Color.White}}}

        Friend Shared ReadOnly Property Palette As Color()
            Get
                Return palettes(Theme)
            End Get
        End Property

        Public Property CurrentTheme As String
            Get
                Return Theme
            End Get
            Set(value As String)
                If Not palettes.ContainsKey(value) Then Throw New ArgumentException("Unknown theme: " & value)
                Theme = value
                For Each f As Ribbon.QRibbonForm In Ribbon.QRibbonForm.OpenForms.ToArray()
                    f.ApplyTheme()
                Next
            End Set
        End Property
    End Class

    Public Class QGlobalColorSchemeManager
        Inherits Component

        Private Shared ReadOnly scheme As New QColorScheme

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property [Global] As QColorScheme
            Get
                Return scheme
            End Get
        End Property
    End Class

    ''' <summary>A Qios control that takes its colours from the current theme.</summary>
    Friend Interface IQThemed
        Sub ApplyTheme()
    End Interface

End Namespace

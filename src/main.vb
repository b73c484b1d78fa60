' Declares the designer-generated part of a ribbon form that keeps per-slot state in six-element
' arrays and control lists, and releases its components container and tray icon on dispose.
Imports Qios.DevSuite.Components
Imports Qios.DevSuite.Components.Ribbon
Imports WMPLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main
    Inherits QRibbonForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents traymnuupdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnhelp2 As Qios.DevSuite.Components.QCompositeMenuItem

    Dim tabsel As Integer = 0
    ''' <summary>
    ''' A bound of 5 gives six elements, indexed 0 to 5, and started, soundurl, cd and nloop all
    ''' share this size.
    ''' </summary>
    Dim started(5) As Boolean
    Dim soundurl(5) As String

    ''' <summary>
    ''' Each list starts empty, so indexing one before items are added throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Dim ckenabled As New List(Of CheckBox)
    Dim h As New List(Of QNumericUpDown)
    Dim m As New List(Of QNumericUpDown)
    Dim s As New List(Of QNumericUpDown)
    Dim cboloop As New List(Of QComboBox)
    Dim txtloop As New List(Of QTextBox)
    Dim btnsound As New List(Of QButton)
    Dim clock As New List(Of Label)
    Dim pb As New List(Of ProgressBar)
    Dim t As New List(Of Timer)
    Dim mp As New List(Of AxWMPLib.AxWindowsMediaPlayer)

    'vars
    Dim current As DateTime = Now
    Dim cd(5) As DateTime
    Dim nloop(5) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Libera los componentes del formulario
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components or the
        ' tray icon throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                ' The tray icon is disposed only when disposing is True and components is not
                ' Nothing.
                trayicon.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

Imports System.ComponentModel
''' <summary>
''' About dialog: the load handler fills its labels from assembly information and sets the OK button
''' caption from lok, and the OK button closes the form. Three link labels each open a fixed web
''' address through the operating system. If that launch fails, a warning message box titled with
''' the application title is shown. Another button shows the values of the labt variables in a
''' message box.
''' </summary>
Public Class frmabt

    ''' <summary>
    ''' Replaces the designer placeholder texts with assembly attribute values each time the form
    ''' loads.
    ''' </summary>
    Private Sub frmabt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblname.Text = My.Application.Info.ProductName.ToString
        lblvers.Text = String.Format("v. {0}", My.Application.Info.Version.ToString)
        lblcopy.Text = My.Application.Info.Copyright & " " & My.Application.Info.CompanyName
        okbutton.Text = lok
    End Sub
    
    Private Sub okbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbutton.Click
        ' The form only closes here and sets no DialogResult.
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim si As New ProcessStartInfo("http://www.project-site.example")
            si.WindowStyle = ProcessWindowStyle.Normal
            ' Passing a URL relies on shell execution, the .NET Framework default; only
            ' Win32Exception is caught, so other failures still propagate.
            Process.Start(si)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' This follows the same launch-and-catch pattern as the first link.
            Dim si As New ProcessStartInfo("http://www.gnu.org/licenses/gpl-3.0.txt")
            si.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(si)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub QButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QButton1.Click
        ' vbCrLf splits the text into three lines: language, version and date; author; website and
        ' e-mail.
        MsgBox("Language " & labtlang & " for ZENNELIX Alarm after CountDown" & vbCrLf & "Lang Version: " & labtversion & " - Date: " & labtdate & vbCrLf & "Author: " & labtauthor & vbCrLf & "WebSite: " & labtwebsite & " - eMail: " & labtemail, MsgBoxStyle.Information, "Language Info")

    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Dim si As New ProcessStartInfo("http://www.author-site.example")
            si.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(si)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
End Class

' Checks for a newer release when the form loads by downloading a version string from the update
' server and comparing it with the running assembly's version. The update button is enabled only
' when that string parses as a version and is newer. Clicking the button opens the downloads page
' through the shell. Closing the form shows main again when spl is set.
Imports System.ComponentModel
Imports System.Net

Public Class frmupdate
    Private WithEvents file As New WebClient
    Private started As Boolean = False, canc As Boolean = False
    Private Sub frmupdate_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' spl is cleared after showing main, so a later close doesn't show it again.
        If spl = True Then main.Show() : spl = False
    End Sub
    Private Sub frmupdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim webclient As New WebClient
        Me.Text = lupdtext : btnupdate.Text = lupdbtnupdate
        lblcurvers.Text = lupdcurrent & " " & My.Application.Info.Version.ToString
        Try
            Dim versioncheck As String = webclient.DownloadString("http://updates.example/version.txt")
            Dim latestversion As Version = Nothing
            If Version.TryParse(versioncheck.Trim, latestversion) AndAlso latestversion > My.Application.Info.Version Then
                lblcurvers.ForeColor = Color.Red
                lbllatest.ForeColor = Color.Green
                btnupdate.Enabled = True
            End If
            lbllatest.Text = lupdlatest & " " & versioncheck
        Catch ex As Exception
            ' Any download failure lands here, leaving the button untouched.
            lbllatest.Text = lupdlatest & " " & lerror
            lbllatest.ForeColor = Color.Red
        End Try
    End Sub
    Private Sub btnupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnupdate.Click
        Try
            Dim Start As New ProcessStartInfo("http://updates.example/downloads.php")
            Start.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(Start)
        Catch ex As Win32Exception
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
End Class

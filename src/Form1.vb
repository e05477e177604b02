Imports System.IO
Imports System.Net

Public Class Form1
    Private Sub WebClient_DownloadProgressChanged(sender As Object, e As System.Net.DownloadProgressChangedEventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Assumes UserState holds the download's start time as a date string; speed is megabytes
    ''' received divided by elapsed seconds, so 10,485,760 bytes after 5 seconds shows "2.00 MB/s".
    ''' </summary>
    Private Sub DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ProgressBar1.Value = e.ProgressPercentage
        Dim time As Date = Date.Parse(e.UserState.ToString)
        Dim speed As Double = e.BytesReceived / 1024 / 1024 / (Date.Now - time).TotalSeconds
        speedLabel.Text = speed.ToString("0.00") & " MB/s"
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Async Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox1.Text = Application.StartupPath
        Dim savePath As String = System.IO.Path.Combine(Application.StartupPath, "Egore X.exe")
        If System.IO.File.Exists(savePath) Then
            ' Removing any earlier copy makes the File.Exists check after the download reflect
            ' only this attempt.
            System.IO.File.Delete(savePath)
        End If
        Dim url As String = ConfigurationManager.AppSettings("UpdateUrl")

        Using client As New WebClient
            Try
                Await client.DownloadFileTaskAsync(New Uri(url), savePath)
            Catch ex As WebException
                ' Removes whatever the failed download left, so the check below shows the error
                ' instead of launching it.
                File.Delete(savePath)
            End Try
        End Using

        If File.Exists(savePath) Then
            ' The form closes in both branches, whether the downloaded program launches or the
            ' error is shown.
            Process.Start(savePath)
            Me.Close()
        Else
            MessageBox.Show("Cannot download Egore.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

    End Sub
End Class

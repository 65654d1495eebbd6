Imports System.IO
Imports System.Net
Public Class frmDownload

    Private WithEvents client As New WebClient

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub tmpURL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmpURL.TextChanged
        ' frmMain hands the URL in here; the file keeps the name that the URL's path ends in.
        Dim url As New Uri(tmpURL.Text)
        lblFilename.Text = Path.GetFileName(url.AbsolutePath)
        client.DownloadFileAsync(url, Path.Combine("Downloads", lblFilename.Text))
    End Sub

    Private Sub client_DownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
    End Sub

    Private Sub client_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles client.DownloadFileCompleted
        If Not e.Error Is Nothing Then
            MessageBox.Show(e.Error.Message, "Download failed!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        lblFilename.Text &= " downloaded."
        ' data.dll holds the number of files downloaded on its one line.
        Dim fromLog As New StreamReader("data.dll")
        Dim count As Integer = fromLog.ReadLine()
        fromLog.Close()
        Dim toLog As New StreamWriter("data.dll")
        toLog.WriteLine(count + 1)
        toLog.Close()
    End Sub
End Class

Imports System.IO
Public Class frmStats

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub frmStats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fromLog As New StreamReader("data.dll")
        lblCount.Text = "Files downloaded: " & fromLog.ReadLine()
        fromLog.Close()
    End Sub
End Class

' Keeps a list of URLs, filled from a text box or the clipboard, and opens separate download,
' statistics and about forms. The toolbar buttons and menu items share the same actions. An add
' action grows the form and moves the list down to reveal the entry box, and pressing Enter adds
' the typed text and undoes that shift. On load, a Downloads folder and a data.dll file holding
' "0" are created in the current directory if they are missing.
Imports System.IO
Imports System.Windows.Forms.Form
Imports System.Windows.Forms.Application
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        ' The button's position in the collection picks the action; indices with no case here do
        ' nothing.
        Select Case ToolBar1.Buttons.IndexOf(e.Button)
            Case 0
                ' The 250 cap stops repeated clicks from growing the form again; with a 20-pixel
                ' text box, one click adds 30 pixels to both the form height and the list's top.
                If Me.Height < 250 Then
                    Me.Height += txtURL.Height + 10
                    lstURL.Top += txtURL.Height + 10
                Else
                    Exit Sub
                End If

            Case 1
                ' With nothing selected, SelectedItem is Nothing, which VB compares equal to an
                ' empty string, so the handler returns without removing anything.
                If Me.lstURL.SelectedItem = "" Then
                    Exit Sub
                Else
                    lstURL.Items.Remove(lstURL.SelectedItem)
                End If
            Case 2
                If Me.lstURL.SelectedItem = "" Then
                    Exit Sub
                Else
                    Dim frmDownload As New frmDownload
                    frmDownload.Show()
                    ' The selected URL reaches the download form through its tmpURL text box.
                    frmDownload.tmpURL.Text = lstURL.SelectedItem
                End If
            Case 4
                Dim frmStats As New frmStats
                frmStats.Show()
            Case 6
                Dim frmAbout As New frmAbout
                frmAbout.Show()
        End Select
    End Sub

    Private Sub txtURL_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtURL.KeyDown
        ' Empty text is never added, whichever key is pressed.
        If txtURL.Text = "" Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            Me.lstURL.Items.Add(txtURL.Text)
            ' Undoes the growth from the Add button or menu by the same amount, if the list was pushed down.
            If lstURL.Top > txtURL.Top Then
                Me.Height -= txtURL.Height + 10
                lstURL.Top -= txtURL.Height + 10
            End If
            txtURL.Clear()
        End If
    End Sub

    Private Sub menuAdd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuAdd1.Click
        If Me.Height < 250 Then
            Me.Height += txtURL.Height + 10
            lstURL.Top += txtURL.Height + 10
        Else
            Exit Sub
        End If
    End Sub

    Private Sub menuAdd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuAdd2.Click
        Dim iData As IDataObject = Clipboard.GetDataObject()
        ' Only text on the clipboard is accepted, and it passes through txtURLhold, so that box
        ' keeps the last pasted value.
        If iData.GetDataPresent(DataFormats.Text) Then
            txtURLhold.Text = iData.GetData(DataFormats.Text)
            lstURL.Items.Add(txtURLhold.Text)
        Else
            MessageBox.Show("Not a valid format.", "Wrong format!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub menuRemove1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRemove1.Click
        If Me.lstURL.SelectedItem = "" Then
            Exit Sub
        Else
            lstURL.Items.Remove(lstURL.SelectedItem)
        End If
    End Sub

    Private Sub menuRemove2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuRemove2.Click
        lstURL.Items.Clear()
    End Sub

    Private Sub menuStats1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuStats1.Click
        Dim frmStats As New frmStats
        frmStats.Show()
    End Sub

    Private Sub menuStats2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuStats2.Click
        ' Opening the writer on an existing file replaces its contents, so the stored value is
        ' reset to a single "0" line.
        Dim toLog As New StreamWriter("data.dll")
        toLog.WriteLine("0")
        toLog.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Not Directory.Exists("Downloads") Then Directory.CreateDirectory("Downloads")
        ' An existing file is left untouched, so its value carries over between runs.
        If Not File.Exists("data.dll") Then
            Dim toLog As New StreamWriter("data.dll")
            toLog.WriteLine("0")
            toLog.Close()
        Else
            Exit Sub
        End If
    End Sub
End Class

Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

' The tests share the process's working directory and its forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives a fresh frmMain through its toolbar, menus and Enter key, then checks the URL
''' list, form height, the count in data.dll and which forms opened.
''' </summary>
Public Class frmMainTests
    Implements IDisposable

    Private ReadOnly main As frmMain

    Public Sub New()
        ' Each test works in a directory of its own, where frmMain's Load writes data.dll and Downloads/.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        ' Setting the working directory makes the relative paths "data.dll" and "Downloads", used
        ' by the forms and by these asserts, resolve inside dir.
        Environment.CurrentDirectory = dir
        main = New frmMain
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray copies the open forms first, since disposing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each form As Form In Application.OpenForms.OfType(Of Form)().ToArray()
            form.Dispose()
        Next
    End Sub

    ' Raises an event as a click or key press would, through the control's protected On... method.
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal args As EventArgs)
        ' GetMethod looks up the protected method on the control's runtime type, and the args
        ' array must match its one parameter.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {args})
    End Sub

    Private Sub ClickTool(ByVal index As Integer)
        ' index is the button's position in ToolBar1.Buttons, e.g. 1 removes and 2 downloads in
        ' the tests below.
        Raise(main.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(main.ToolBar1.Buttons(index)))
    End Sub

    Private Sub PressEnter()
        Raise(main.txtURL, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Private Shared Function OpenForm(Of T As Form)() As T
        ' LastOrDefault gives the most recently opened form of type T, or Nothing when none is
        ' open.
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    <Fact>
    Public Sub StartMakesDownloadsAndCounterAndKeepsAnExistingCounter()
        ' The constructor's shown form must already have made Downloads and a count of 0, and a
        ' second frmMain must keep an existing count of 5.
        Assert.True(Directory.Exists("Downloads"))
        Assert.Equal("0", File.ReadAllText("data.dll").Trim())
        File.WriteAllText("data.dll", "5")
        Dim again As New frmMain
        again.Show()
        Assert.Equal("5", File.ReadAllText("data.dll").Trim())
    End Sub

    <Fact>
    Public Sub AddShowsTheBoxAndEnterAddsTheTypedURL()
        Dim height As Integer = main.Height
        ClickTool(0)
        ClickTool(0)
        ' Two clicks grow the form only once, by the box height plus 10, e.g. 300 becomes 300 + 20
        ' + 10 = 330.
        Assert.Equal(height + main.txtURL.Height + 10, main.Height)
        PressEnter()
        ' Enter on an empty box adds nothing.
        Assert.Equal(0, main.lstURL.Items.Count)
        main.txtURL.Text = "http://127.0.0.1/a.zip"
        PressEnter()
        Assert.Equal(New Object() {"http://127.0.0.1/a.zip"}, main.lstURL.Items.Cast(Of Object)().ToArray())
        Assert.Equal(height, main.Height)
        Assert.Equal("", main.txtURL.Text)
        ' Enter again, with the box not shown, adds without shrinking the form.
        main.txtURL.Text = "http://127.0.0.1/b.zip"
        PressEnter()
        Assert.Equal(height, main.Height)
    End Sub

    <Fact>
    Public Sub AddTakesTheURLFromTheClipboard()
        Clipboard.SetText("http://127.0.0.1/b.zip")
        main.menuAdd2.PerformClick()
        Assert.Equal(New Object() {"http://127.0.0.1/b.zip"}, main.lstURL.Items.Cast(Of Object)().ToArray())
    End Sub

    <Fact>
    Public Sub RemoveTakesOnlyTheSelectedURLAndRemoveAllEmptiesTheList()
        main.lstURL.Items.AddRange(New Object() {"http://127.0.0.1/a", "http://127.0.0.1/b"})
        ' With nothing selected, remove leaves both items.
        ClickTool(1)
        Assert.Equal(2, main.lstURL.Items.Count)
        main.lstURL.SelectedIndex = 0
        ClickTool(1)
        Assert.Equal(New Object() {"http://127.0.0.1/b"}, main.lstURL.Items.Cast(Of Object)().ToArray())
        main.menuRemove2.PerformClick()
        Assert.Equal(0, main.lstURL.Items.Count)
    End Sub

    <Fact>
    Public Sub StatisticsShowTheCountAndClearStatisticsResetsIt()
        File.WriteAllText("data.dll", "3" & vbCrLf)
        main.menuStats1.PerformClick()
        Assert.Equal("Files downloaded: 3", OpenForm(Of frmStats)().lblCount.Text)
        main.menuStats2.PerformClick()
        ' Clearing writes 0, and the newest frmStats, picked by OpenForm, must show it.
        Assert.Equal("0", File.ReadAllText("data.dll").Trim())
        ClickTool(4)
        Assert.Equal("Files downloaded: 0", OpenForm(Of frmStats)().lblCount.Text)
    End Sub

    <Fact>
    Public Sub DownloadSavesTheSelectedURLAndCountsIt()
        ' Port 0 lets the system choose a free port; stopping frees it for the HttpListener.
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim prefix As String = "http://127.0.0.1:" & CType(free.LocalEndpoint, IPEndPoint).Port & "/"
        free.Stop()
        Dim served As Byte() = {1, 2, 3, 4, 5}
        Dim listener As New HttpListener
        listener.Prefixes.Add(prefix)
        listener.Start()
        ' The server answers one request on its own thread, so this thread stays free to pump the
        ' form's events.
        Dim server As New Thread(Sub()
                                     Dim context As HttpListenerContext = listener.GetContext()
                                     context.Response.OutputStream.Write(served, 0, served.Length)
                                     context.Response.Close()
                                 End Sub)
        server.Start()
        main.lstURL.Items.Add(prefix & "files/file.bin")
        ClickTool(2)
        ' With nothing selected, no download form may open.
        Assert.Null(OpenForm(Of frmDownload)())
        main.lstURL.SelectedIndex = 0
        ClickTool(2)
        Dim deadline As Date = Date.Now.AddSeconds(20)
        ' The download ends asynchronously, so DoEvents lets its completion handler raise the
        ' count to 1, and the 20 second deadline ends the wait if that never happens.
        Do Until File.ReadAllText("data.dll").Trim() = "1" OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
        listener.Close()
        Assert.Equal("1", File.ReadAllText("data.dll").Trim())
        ' The saved name is the URL path's last segment, so files/file.bin lands at
        ' Downloads/file.bin.
        Assert.Equal(served, File.ReadAllBytes(Path.Combine("Downloads", "file.bin")))
        Assert.Equal("file.bin downloaded.", OpenForm(Of frmDownload)().lblFilename.Text)
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgram()
        ClickTool(6)
        Assert.Equal(main.Text, OpenForm(Of frmAbout)().lblName.Text)
    End Sub
End Class

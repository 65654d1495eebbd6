Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblFilename = New System.Windows.Forms.Label
        Me.lstURL = New System.Windows.Forms.ListBox
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.toolAdd = New System.Windows.Forms.ToolBarButton
        Me.menuAdd = New System.Windows.Forms.ContextMenu
        Me.menuAdd1 = New System.Windows.Forms.MenuItem
        Me.menuAdd2 = New System.Windows.Forms.MenuItem
        Me.toolRemove = New System.Windows.Forms.ToolBarButton
        Me.menuRemove = New System.Windows.Forms.ContextMenu
        Me.menuRemove1 = New System.Windows.Forms.MenuItem
        Me.menuRemove2 = New System.Windows.Forms.MenuItem
        Me.toolDownload = New System.Windows.Forms.ToolBarButton
        Me.toolSep1 = New System.Windows.Forms.ToolBarButton
        Me.toolStats = New System.Windows.Forms.ToolBarButton
        Me.menuStats = New System.Windows.Forms.ContextMenu
        Me.menuStats1 = New System.Windows.Forms.MenuItem
        Me.menuStats2 = New System.Windows.Forms.MenuItem
        Me.toolSep2 = New System.Windows.Forms.ToolBarButton
        Me.toolAbout = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.txtURLhold = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtURL
        '
        Me.txtURL.BackColor = System.Drawing.Color.White
        Me.txtURL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtURL.ForeColor = System.Drawing.Color.Black
        Me.txtURL.Location = New System.Drawing.Point(0, 64)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(360, 20)
        Me.txtURL.TabIndex = 0
        Me.txtURL.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lblFilename
        '
        Me.lblFilename.Location = New System.Drawing.Point(96, 96)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.TabIndex = 4
        Me.lblFilename.Visible = False
        '
        'lstURL
        '
        Me.lstURL.BackColor = System.Drawing.Color.White
        Me.lstURL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstURL.ForeColor = System.Drawing.Color.Black
        Me.lstURL.Location = New System.Drawing.Point(0, 64)
        Me.lstURL.Name = "lstURL"
        Me.lstURL.Size = New System.Drawing.Size(360, 132)
        Me.lstURL.TabIndex = 5
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.toolAdd, Me.toolRemove, Me.toolDownload, Me.toolSep1, Me.toolStats, Me.toolSep2, Me.toolAbout})
        Me.ToolBar1.ButtonSize = New System.Drawing.Size(32, 32)
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(361, 55)
        Me.ToolBar1.TabIndex = 8
        '
        'toolAdd
        '
        Me.toolAdd.DropDownMenu = Me.menuAdd
        Me.toolAdd.ImageIndex = 0
        Me.toolAdd.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.toolAdd.Text = "Add"
        '
        'menuAdd
        '
        Me.menuAdd.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuAdd1, Me.menuAdd2})
        '
        'menuAdd1
        '
        Me.menuAdd1.Index = 0
        Me.menuAdd1.Text = "Enter URL"
        '
        'menuAdd2
        '
        Me.menuAdd2.Index = 1
        Me.menuAdd2.Text = "Get URL from Clipboard"
        '
        'toolRemove
        '
        Me.toolRemove.DropDownMenu = Me.menuRemove
        Me.toolRemove.ImageIndex = 1
        Me.toolRemove.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.toolRemove.Text = "Remove"
        '
        'menuRemove
        '
        Me.menuRemove.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuRemove1, Me.menuRemove2})
        '
        'menuRemove1
        '
        Me.menuRemove1.Index = 0
        Me.menuRemove1.Text = "Remove selected URL"
        '
        'menuRemove2
        '
        Me.menuRemove2.Index = 1
        Me.menuRemove2.Text = "Remove all URLs"
        '
        'toolDownload
        '
        Me.toolDownload.ImageIndex = 2
        Me.toolDownload.Text = "Download"
        '
        'toolSep1
        '
        Me.toolSep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolStats
        '
        Me.toolStats.DropDownMenu = Me.menuStats
        Me.toolStats.ImageIndex = 4
        Me.toolStats.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.toolStats.Text = "Statistics"
        '
        'menuStats
        '
        Me.menuStats.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menuStats1, Me.menuStats2})
        '
        'menuStats1
        '
        Me.menuStats1.Index = 0
        Me.menuStats1.Text = "View Statistics"
        '
        'menuStats2
        '
        Me.menuStats2.Index = 1
        Me.menuStats2.Text = "Clear Statistics"
        '
        'toolSep2
        '
        Me.toolSep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'toolAbout
        '
        Me.toolAbout.ImageIndex = 3
        Me.toolAbout.Text = "About"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'txtURLhold
        '
        Me.txtURLhold.Location = New System.Drawing.Point(136, 80)
        Me.txtURLhold.Name = "txtURLhold"
        Me.txtURLhold.TabIndex = 9
        Me.txtURLhold.Text = "TextBox1"
        Me.txtURLhold.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.ClientSize = New System.Drawing.Size(361, 196)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToolBar1, Me.lstURL, Me.lblFilename, Me.txtURL, Me.txtURLhold})
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "AlmeVex Accelerator 2004"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents lstURL As System.Windows.Forms.ListBox
    Friend WithEvents menuStats2 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents toolAdd As System.Windows.Forms.ToolBarButton
    Friend WithEvents menuStats1 As System.Windows.Forms.MenuItem
    Friend WithEvents toolRemove As System.Windows.Forms.ToolBarButton
    Friend WithEvents menuAdd As System.Windows.Forms.ContextMenu
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents menuAdd1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuStats As System.Windows.Forms.ContextMenu
    Friend WithEvents menuAdd2 As System.Windows.Forms.MenuItem
    Friend WithEvents menuRemove As System.Windows.Forms.ContextMenu
    Friend WithEvents menuRemove1 As System.Windows.Forms.MenuItem
    Friend WithEvents toolSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents menuRemove2 As System.Windows.Forms.MenuItem
    Friend WithEvents toolDownload As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents toolStats As System.Windows.Forms.ToolBarButton
    Friend WithEvents txtURLhold As System.Windows.Forms.TextBox
    Friend WithEvents toolAbout As System.Windows.Forms.ToolBarButton
End Class

Partial Class FullScreenDisplayDlg
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents pipImagePanel As ComLib.CustomControl.PCImagePanel
    Friend WithEvents btnHidden As System.Windows.Forms.Button
    Friend WithEvents slideShowTimer As System.Windows.Forms.Timer
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents meiPrevious As System.Windows.Forms.MenuItem
    Friend WithEvents meiNext As System.Windows.Forms.MenuItem
    Friend WithEvents meiExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiPlay As System.Windows.Forms.MenuItem
    Friend WithEvents meiPause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FullScreenDisplayDlg))
        Me.btnHidden = New System.Windows.Forms.Button
        Me.pipImagePanel = New ComLib.CustomControl.PCImagePanel
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.meiPrevious = New System.Windows.Forms.MenuItem
        Me.meiNext = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.meiPlay = New System.Windows.Forms.MenuItem
        Me.meiPause = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.meiExit = New System.Windows.Forms.MenuItem
        Me.slideShowTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btnHidden
        '
        Me.btnHidden.AccessibleDescription = resources.GetString("btnHidden.AccessibleDescription")
        Me.btnHidden.AccessibleName = resources.GetString("btnHidden.AccessibleName")
        Me.btnHidden.Anchor = CType(resources.GetObject("btnHidden.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnHidden.BackgroundImage = CType(resources.GetObject("btnHidden.BackgroundImage"), System.Drawing.Image)
        Me.btnHidden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHidden.Dock = CType(resources.GetObject("btnHidden.Dock"), System.Windows.Forms.DockStyle)
        Me.btnHidden.Enabled = CType(resources.GetObject("btnHidden.Enabled"), Boolean)
        Me.btnHidden.FlatStyle = CType(resources.GetObject("btnHidden.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnHidden.Font = CType(resources.GetObject("btnHidden.Font"), System.Drawing.Font)
        Me.btnHidden.Image = CType(resources.GetObject("btnHidden.Image"), System.Drawing.Image)
        Me.btnHidden.ImageAlign = CType(resources.GetObject("btnHidden.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnHidden.ImageIndex = CType(resources.GetObject("btnHidden.ImageIndex"), Integer)
        Me.btnHidden.ImeMode = CType(resources.GetObject("btnHidden.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnHidden.Location = CType(resources.GetObject("btnHidden.Location"), System.Drawing.Point)
        Me.btnHidden.Name = "btnHidden"
        Me.btnHidden.RightToLeft = CType(resources.GetObject("btnHidden.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnHidden.Size = CType(resources.GetObject("btnHidden.Size"), System.Drawing.Size)
        Me.btnHidden.TabIndex = CType(resources.GetObject("btnHidden.TabIndex"), Integer)
        Me.btnHidden.Text = resources.GetString("btnHidden.Text")
        Me.btnHidden.TextAlign = CType(resources.GetObject("btnHidden.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnHidden.Visible = CType(resources.GetObject("btnHidden.Visible"), Boolean)
        '
        'pipImagePanel
        '
        Me.pipImagePanel.AccessibleDescription = resources.GetString("pipImagePanel.AccessibleDescription")
        Me.pipImagePanel.AccessibleName = resources.GetString("pipImagePanel.AccessibleName")
        Me.pipImagePanel.AllowDrop = True
        Me.pipImagePanel.Anchor = CType(resources.GetObject("pipImagePanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pipImagePanel.AutoScroll = CType(resources.GetObject("pipImagePanel.AutoScroll"), Boolean)
        Me.pipImagePanel.AutoScrollMargin = CType(resources.GetObject("pipImagePanel.AutoScrollMargin"), System.Drawing.Size)
        Me.pipImagePanel.AutoScrollMinSize = CType(resources.GetObject("pipImagePanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.pipImagePanel.BackColor = System.Drawing.Color.Black
        Me.pipImagePanel.BackgroundImage = CType(resources.GetObject("pipImagePanel.BackgroundImage"), System.Drawing.Image)
        Me.pipImagePanel.ContextMenu = Me.ContextMenu1
        Me.pipImagePanel.CropMode = False
        Me.pipImagePanel.Dock = CType(resources.GetObject("pipImagePanel.Dock"), System.Windows.Forms.DockStyle)
        Me.pipImagePanel.Enabled = CType(resources.GetObject("pipImagePanel.Enabled"), Boolean)
        Me.pipImagePanel.Font = CType(resources.GetObject("pipImagePanel.Font"), System.Drawing.Font)
        Me.pipImagePanel.ImeMode = CType(resources.GetObject("pipImagePanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pipImagePanel.Location = CType(resources.GetObject("pipImagePanel.Location"), System.Drawing.Point)
        Me.pipImagePanel.Name = "pipImagePanel"
        Me.pipImagePanel.RightToLeft = CType(resources.GetObject("pipImagePanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pipImagePanel.Size = CType(resources.GetObject("pipImagePanel.Size"), System.Drawing.Size)
        Me.pipImagePanel.TabIndex = CType(resources.GetObject("pipImagePanel.TabIndex"), Integer)
        Me.pipImagePanel.Text = resources.GetString("pipImagePanel.Text")
        Me.pipImagePanel.Visible = CType(resources.GetObject("pipImagePanel.Visible"), Boolean)
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiPrevious, Me.meiNext, Me.MenuItem4, Me.meiPlay, Me.meiPause, Me.MenuItem8, Me.meiExit})
        Me.ContextMenu1.RightToLeft = CType(resources.GetObject("ContextMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiPrevious
        '
        Me.meiPrevious.Enabled = CType(resources.GetObject("meiPrevious.Enabled"), Boolean)
        Me.meiPrevious.Index = 0
        Me.meiPrevious.Shortcut = CType(resources.GetObject("meiPrevious.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiPrevious.ShowShortcut = CType(resources.GetObject("meiPrevious.ShowShortcut"), Boolean)
        Me.meiPrevious.Text = resources.GetString("meiPrevious.Text")
        Me.meiPrevious.Visible = CType(resources.GetObject("meiPrevious.Visible"), Boolean)
        '
        'meiNext
        '
        Me.meiNext.Enabled = CType(resources.GetObject("meiNext.Enabled"), Boolean)
        Me.meiNext.Index = 1
        Me.meiNext.Shortcut = CType(resources.GetObject("meiNext.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiNext.ShowShortcut = CType(resources.GetObject("meiNext.ShowShortcut"), Boolean)
        Me.meiNext.Text = resources.GetString("meiNext.Text")
        Me.meiNext.Visible = CType(resources.GetObject("meiNext.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'meiPlay
        '
        Me.meiPlay.Enabled = CType(resources.GetObject("meiPlay.Enabled"), Boolean)
        Me.meiPlay.Index = 3
        Me.meiPlay.Shortcut = CType(resources.GetObject("meiPlay.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiPlay.ShowShortcut = CType(resources.GetObject("meiPlay.ShowShortcut"), Boolean)
        Me.meiPlay.Text = resources.GetString("meiPlay.Text")
        Me.meiPlay.Visible = CType(resources.GetObject("meiPlay.Visible"), Boolean)
        '
        'meiPause
        '
        Me.meiPause.Enabled = CType(resources.GetObject("meiPause.Enabled"), Boolean)
        Me.meiPause.Index = 4
        Me.meiPause.Shortcut = CType(resources.GetObject("meiPause.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiPause.ShowShortcut = CType(resources.GetObject("meiPause.ShowShortcut"), Boolean)
        Me.meiPause.Text = resources.GetString("meiPause.Text")
        Me.meiPause.Visible = CType(resources.GetObject("meiPause.Visible"), Boolean)
        '
        'MenuItem8
        '
        Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
        Me.MenuItem8.Index = 5
        Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
        Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
        Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
        '
        'meiExit
        '
        Me.meiExit.Enabled = CType(resources.GetObject("meiExit.Enabled"), Boolean)
        Me.meiExit.Index = 6
        Me.meiExit.Shortcut = CType(resources.GetObject("meiExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiExit.ShowShortcut = CType(resources.GetObject("meiExit.ShowShortcut"), Boolean)
        Me.meiExit.Text = resources.GetString("meiExit.Text")
        Me.meiExit.Visible = CType(resources.GetObject("meiExit.Visible"), Boolean)
        '
        'slideShowTimer
        '
        '
        'FullScreenDisplayDlg
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnHidden
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.pipImagePanel)
        Me.Controls.Add(Me.btnHidden)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "FullScreenDisplayDlg"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class

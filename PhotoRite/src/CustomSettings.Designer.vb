<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomSettings
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudSlideShow_Time As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSlideShow_Loop As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaveImage_Overwrite As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents trbSaveImage_JPEGQuality As System.Windows.Forms.TrackBar
    Friend WithEvents chkResizeImage_AutoSharp As System.Windows.Forms.CheckBox
    Friend WithEvents cobResizeImage_Algorithm As System.Windows.Forms.ComboBox
    Friend WithEvents lblTabImageSizeISAlgorithm As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents chkUI_ShowImageToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkUI_ShowStatusBar As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents chkFile_SubDir As System.Windows.Forms.CheckBox
    Friend WithEvents chkUI_ShowLargeIconToolbar As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblTabExposure_BrightnessDummy2 As System.Windows.Forms.Label
    Friend WithEvents lblTabExposure_BrightnessDark As System.Windows.Forms.Label
    Friend WithEvents lblTabExposure_BrightnessDummy1 As System.Windows.Forms.Label
    Friend WithEvents trbSlideShow As System.Windows.Forms.TrackBar
    Friend WithEvents dirBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cobZoomInMethod As System.Windows.Forms.ComboBox
    Friend WithEvents chkUI_ShowShortcutTab As System.Windows.Forms.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CustomSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.chkUI_ShowShortcutTab = New System.Windows.Forms.CheckBox
        Me.chkUI_ShowLargeIconToolbar = New System.Windows.Forms.CheckBox
        Me.chkUI_ShowImageToolbar = New System.Windows.Forms.CheckBox
        Me.chkUI_ShowStatusBar = New System.Windows.Forms.CheckBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkSlideShow_Loop = New System.Windows.Forms.CheckBox
        Me.lblTabExposure_BrightnessDummy2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessDark = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessDummy1 = New System.Windows.Forms.Label
        Me.trbSlideShow = New System.Windows.Forms.TrackBar
        Me.nudSlideShow_Time = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.chkFile_SubDir = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.trbSaveImage_JPEGQuality = New System.Windows.Forms.TrackBar
        Me.chkSaveImage_Overwrite = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkResizeImage_AutoSharp = New System.Windows.Forms.CheckBox
        Me.cobResizeImage_Algorithm = New System.Windows.Forms.ComboBox
        Me.lblTabImageSizeISAlgorithm = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.cobZoomInMethod = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dirBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.trbSlideShow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSlideShow_Time, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.trbSaveImage_JPEGQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'TabPage4
        '
        Me.TabPage4.AccessibleDescription = resources.GetString("TabPage4.AccessibleDescription")
        Me.TabPage4.AccessibleName = resources.GetString("TabPage4.AccessibleName")
        Me.TabPage4.Anchor = CType(resources.GetObject("TabPage4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage4.AutoScroll = CType(resources.GetObject("TabPage4.AutoScroll"), Boolean)
        Me.TabPage4.AutoScrollMargin = CType(resources.GetObject("TabPage4.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage4.AutoScrollMinSize = CType(resources.GetObject("TabPage4.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage4.BackgroundImage = CType(resources.GetObject("TabPage4.BackgroundImage"), System.Drawing.Image)
        Me.TabPage4.Controls.Add(Me.chkUI_ShowShortcutTab)
        Me.TabPage4.Controls.Add(Me.chkUI_ShowLargeIconToolbar)
        Me.TabPage4.Controls.Add(Me.chkUI_ShowImageToolbar)
        Me.TabPage4.Controls.Add(Me.chkUI_ShowStatusBar)
        Me.TabPage4.Dock = CType(resources.GetObject("TabPage4.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage4.Enabled = CType(resources.GetObject("TabPage4.Enabled"), Boolean)
        Me.TabPage4.Font = CType(resources.GetObject("TabPage4.Font"), System.Drawing.Font)
        Me.TabPage4.ImageIndex = CType(resources.GetObject("TabPage4.ImageIndex"), Integer)
        Me.TabPage4.ImeMode = CType(resources.GetObject("TabPage4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage4.Location = CType(resources.GetObject("TabPage4.Location"), System.Drawing.Point)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.RightToLeft = CType(resources.GetObject("TabPage4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage4.Size = CType(resources.GetObject("TabPage4.Size"), System.Drawing.Size)
        Me.TabPage4.TabIndex = CType(resources.GetObject("TabPage4.TabIndex"), Integer)
        Me.TabPage4.Text = resources.GetString("TabPage4.Text")
        Me.TabPage4.ToolTipText = resources.GetString("TabPage4.ToolTipText")
        Me.TabPage4.Visible = CType(resources.GetObject("TabPage4.Visible"), Boolean)
        '
        'chkUI_ShowShortcutTab
        '
        Me.chkUI_ShowShortcutTab.AccessibleDescription = resources.GetString("chkUI_ShowShortcutTab.AccessibleDescription")
        Me.chkUI_ShowShortcutTab.AccessibleName = resources.GetString("chkUI_ShowShortcutTab.AccessibleName")
        Me.chkUI_ShowShortcutTab.Anchor = CType(resources.GetObject("chkUI_ShowShortcutTab.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkUI_ShowShortcutTab.Appearance = CType(resources.GetObject("chkUI_ShowShortcutTab.Appearance"), System.Windows.Forms.Appearance)
        Me.chkUI_ShowShortcutTab.BackgroundImage = CType(resources.GetObject("chkUI_ShowShortcutTab.BackgroundImage"), System.Drawing.Image)
        Me.chkUI_ShowShortcutTab.CheckAlign = CType(resources.GetObject("chkUI_ShowShortcutTab.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowShortcutTab.Dock = CType(resources.GetObject("chkUI_ShowShortcutTab.Dock"), System.Windows.Forms.DockStyle)
        Me.chkUI_ShowShortcutTab.Enabled = CType(resources.GetObject("chkUI_ShowShortcutTab.Enabled"), Boolean)
        Me.chkUI_ShowShortcutTab.FlatStyle = CType(resources.GetObject("chkUI_ShowShortcutTab.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkUI_ShowShortcutTab.Font = CType(resources.GetObject("chkUI_ShowShortcutTab.Font"), System.Drawing.Font)
        Me.chkUI_ShowShortcutTab.Image = CType(resources.GetObject("chkUI_ShowShortcutTab.Image"), System.Drawing.Image)
        Me.chkUI_ShowShortcutTab.ImageAlign = CType(resources.GetObject("chkUI_ShowShortcutTab.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowShortcutTab.ImageIndex = CType(resources.GetObject("chkUI_ShowShortcutTab.ImageIndex"), Integer)
        Me.chkUI_ShowShortcutTab.ImeMode = CType(resources.GetObject("chkUI_ShowShortcutTab.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkUI_ShowShortcutTab.Location = CType(resources.GetObject("chkUI_ShowShortcutTab.Location"), System.Drawing.Point)
        Me.chkUI_ShowShortcutTab.Name = "chkUI_ShowShortcutTab"
        Me.chkUI_ShowShortcutTab.RightToLeft = CType(resources.GetObject("chkUI_ShowShortcutTab.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkUI_ShowShortcutTab.Size = CType(resources.GetObject("chkUI_ShowShortcutTab.Size"), System.Drawing.Size)
        Me.chkUI_ShowShortcutTab.TabIndex = CType(resources.GetObject("chkUI_ShowShortcutTab.TabIndex"), Integer)
        Me.chkUI_ShowShortcutTab.Text = resources.GetString("chkUI_ShowShortcutTab.Text")
        Me.chkUI_ShowShortcutTab.TextAlign = CType(resources.GetObject("chkUI_ShowShortcutTab.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowShortcutTab.Visible = CType(resources.GetObject("chkUI_ShowShortcutTab.Visible"), Boolean)
        '
        'chkUI_ShowLargeIconToolbar
        '
        Me.chkUI_ShowLargeIconToolbar.AccessibleDescription = resources.GetString("chkUI_ShowLargeIconToolbar.AccessibleDescription")
        Me.chkUI_ShowLargeIconToolbar.AccessibleName = resources.GetString("chkUI_ShowLargeIconToolbar.AccessibleName")
        Me.chkUI_ShowLargeIconToolbar.Anchor = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkUI_ShowLargeIconToolbar.Appearance = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Appearance"), System.Windows.Forms.Appearance)
        Me.chkUI_ShowLargeIconToolbar.BackgroundImage = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.BackgroundImage"), System.Drawing.Image)
        Me.chkUI_ShowLargeIconToolbar.CheckAlign = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowLargeIconToolbar.Dock = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Dock"), System.Windows.Forms.DockStyle)
        Me.chkUI_ShowLargeIconToolbar.Enabled = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Enabled"), Boolean)
        Me.chkUI_ShowLargeIconToolbar.FlatStyle = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkUI_ShowLargeIconToolbar.Font = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Font"), System.Drawing.Font)
        Me.chkUI_ShowLargeIconToolbar.Image = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Image"), System.Drawing.Image)
        Me.chkUI_ShowLargeIconToolbar.ImageAlign = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowLargeIconToolbar.ImageIndex = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.ImageIndex"), Integer)
        Me.chkUI_ShowLargeIconToolbar.ImeMode = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkUI_ShowLargeIconToolbar.Location = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Location"), System.Drawing.Point)
        Me.chkUI_ShowLargeIconToolbar.Name = "chkUI_ShowLargeIconToolbar"
        Me.chkUI_ShowLargeIconToolbar.RightToLeft = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkUI_ShowLargeIconToolbar.Size = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Size"), System.Drawing.Size)
        Me.chkUI_ShowLargeIconToolbar.TabIndex = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.TabIndex"), Integer)
        Me.chkUI_ShowLargeIconToolbar.Text = resources.GetString("chkUI_ShowLargeIconToolbar.Text")
        Me.chkUI_ShowLargeIconToolbar.TextAlign = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowLargeIconToolbar.Visible = CType(resources.GetObject("chkUI_ShowLargeIconToolbar.Visible"), Boolean)
        '
        'chkUI_ShowImageToolbar
        '
        Me.chkUI_ShowImageToolbar.AccessibleDescription = resources.GetString("chkUI_ShowImageToolbar.AccessibleDescription")
        Me.chkUI_ShowImageToolbar.AccessibleName = resources.GetString("chkUI_ShowImageToolbar.AccessibleName")
        Me.chkUI_ShowImageToolbar.Anchor = CType(resources.GetObject("chkUI_ShowImageToolbar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkUI_ShowImageToolbar.Appearance = CType(resources.GetObject("chkUI_ShowImageToolbar.Appearance"), System.Windows.Forms.Appearance)
        Me.chkUI_ShowImageToolbar.BackgroundImage = CType(resources.GetObject("chkUI_ShowImageToolbar.BackgroundImage"), System.Drawing.Image)
        Me.chkUI_ShowImageToolbar.CheckAlign = CType(resources.GetObject("chkUI_ShowImageToolbar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowImageToolbar.Dock = CType(resources.GetObject("chkUI_ShowImageToolbar.Dock"), System.Windows.Forms.DockStyle)
        Me.chkUI_ShowImageToolbar.Enabled = CType(resources.GetObject("chkUI_ShowImageToolbar.Enabled"), Boolean)
        Me.chkUI_ShowImageToolbar.FlatStyle = CType(resources.GetObject("chkUI_ShowImageToolbar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkUI_ShowImageToolbar.Font = CType(resources.GetObject("chkUI_ShowImageToolbar.Font"), System.Drawing.Font)
        Me.chkUI_ShowImageToolbar.Image = CType(resources.GetObject("chkUI_ShowImageToolbar.Image"), System.Drawing.Image)
        Me.chkUI_ShowImageToolbar.ImageAlign = CType(resources.GetObject("chkUI_ShowImageToolbar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowImageToolbar.ImageIndex = CType(resources.GetObject("chkUI_ShowImageToolbar.ImageIndex"), Integer)
        Me.chkUI_ShowImageToolbar.ImeMode = CType(resources.GetObject("chkUI_ShowImageToolbar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkUI_ShowImageToolbar.Location = CType(resources.GetObject("chkUI_ShowImageToolbar.Location"), System.Drawing.Point)
        Me.chkUI_ShowImageToolbar.Name = "chkUI_ShowImageToolbar"
        Me.chkUI_ShowImageToolbar.RightToLeft = CType(resources.GetObject("chkUI_ShowImageToolbar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkUI_ShowImageToolbar.Size = CType(resources.GetObject("chkUI_ShowImageToolbar.Size"), System.Drawing.Size)
        Me.chkUI_ShowImageToolbar.TabIndex = CType(resources.GetObject("chkUI_ShowImageToolbar.TabIndex"), Integer)
        Me.chkUI_ShowImageToolbar.Text = resources.GetString("chkUI_ShowImageToolbar.Text")
        Me.chkUI_ShowImageToolbar.TextAlign = CType(resources.GetObject("chkUI_ShowImageToolbar.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowImageToolbar.Visible = CType(resources.GetObject("chkUI_ShowImageToolbar.Visible"), Boolean)
        '
        'chkUI_ShowStatusBar
        '
        Me.chkUI_ShowStatusBar.AccessibleDescription = resources.GetString("chkUI_ShowStatusBar.AccessibleDescription")
        Me.chkUI_ShowStatusBar.AccessibleName = resources.GetString("chkUI_ShowStatusBar.AccessibleName")
        Me.chkUI_ShowStatusBar.Anchor = CType(resources.GetObject("chkUI_ShowStatusBar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkUI_ShowStatusBar.Appearance = CType(resources.GetObject("chkUI_ShowStatusBar.Appearance"), System.Windows.Forms.Appearance)
        Me.chkUI_ShowStatusBar.BackgroundImage = CType(resources.GetObject("chkUI_ShowStatusBar.BackgroundImage"), System.Drawing.Image)
        Me.chkUI_ShowStatusBar.CheckAlign = CType(resources.GetObject("chkUI_ShowStatusBar.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowStatusBar.Dock = CType(resources.GetObject("chkUI_ShowStatusBar.Dock"), System.Windows.Forms.DockStyle)
        Me.chkUI_ShowStatusBar.Enabled = CType(resources.GetObject("chkUI_ShowStatusBar.Enabled"), Boolean)
        Me.chkUI_ShowStatusBar.FlatStyle = CType(resources.GetObject("chkUI_ShowStatusBar.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkUI_ShowStatusBar.Font = CType(resources.GetObject("chkUI_ShowStatusBar.Font"), System.Drawing.Font)
        Me.chkUI_ShowStatusBar.Image = CType(resources.GetObject("chkUI_ShowStatusBar.Image"), System.Drawing.Image)
        Me.chkUI_ShowStatusBar.ImageAlign = CType(resources.GetObject("chkUI_ShowStatusBar.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowStatusBar.ImageIndex = CType(resources.GetObject("chkUI_ShowStatusBar.ImageIndex"), Integer)
        Me.chkUI_ShowStatusBar.ImeMode = CType(resources.GetObject("chkUI_ShowStatusBar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkUI_ShowStatusBar.Location = CType(resources.GetObject("chkUI_ShowStatusBar.Location"), System.Drawing.Point)
        Me.chkUI_ShowStatusBar.Name = "chkUI_ShowStatusBar"
        Me.chkUI_ShowStatusBar.RightToLeft = CType(resources.GetObject("chkUI_ShowStatusBar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkUI_ShowStatusBar.Size = CType(resources.GetObject("chkUI_ShowStatusBar.Size"), System.Drawing.Size)
        Me.chkUI_ShowStatusBar.TabIndex = CType(resources.GetObject("chkUI_ShowStatusBar.TabIndex"), Integer)
        Me.chkUI_ShowStatusBar.Text = resources.GetString("chkUI_ShowStatusBar.Text")
        Me.chkUI_ShowStatusBar.TextAlign = CType(resources.GetObject("chkUI_ShowStatusBar.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkUI_ShowStatusBar.Visible = CType(resources.GetObject("chkUI_ShowStatusBar.Visible"), Boolean)
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = resources.GetString("TabPage1.AccessibleDescription")
        Me.TabPage1.AccessibleName = resources.GetString("TabPage1.AccessibleName")
        Me.TabPage1.Anchor = CType(resources.GetObject("TabPage1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage1.AutoScroll = CType(resources.GetObject("TabPage1.AutoScroll"), Boolean)
        Me.TabPage1.AutoScrollMargin = CType(resources.GetObject("TabPage1.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage1.AutoScrollMinSize = CType(resources.GetObject("TabPage1.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage1.BackgroundImage = CType(resources.GetObject("TabPage1.BackgroundImage"), System.Drawing.Image)
        Me.TabPage1.Controls.Add(Me.chkSlideShow_Loop)
        Me.TabPage1.Controls.Add(Me.lblTabExposure_BrightnessDummy2)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblTabExposure_BrightnessDark)
        Me.TabPage1.Controls.Add(Me.lblTabExposure_BrightnessDummy1)
        Me.TabPage1.Controls.Add(Me.trbSlideShow)
        Me.TabPage1.Controls.Add(Me.nudSlideShow_Time)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Dock = CType(resources.GetObject("TabPage1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage1.Enabled = CType(resources.GetObject("TabPage1.Enabled"), Boolean)
        Me.TabPage1.Font = CType(resources.GetObject("TabPage1.Font"), System.Drawing.Font)
        Me.TabPage1.ImageIndex = CType(resources.GetObject("TabPage1.ImageIndex"), Integer)
        Me.TabPage1.ImeMode = CType(resources.GetObject("TabPage1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage1.Location = CType(resources.GetObject("TabPage1.Location"), System.Drawing.Point)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.RightToLeft = CType(resources.GetObject("TabPage1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage1.Size = CType(resources.GetObject("TabPage1.Size"), System.Drawing.Size)
        Me.TabPage1.TabIndex = CType(resources.GetObject("TabPage1.TabIndex"), Integer)
        Me.TabPage1.Text = resources.GetString("TabPage1.Text")
        Me.TabPage1.ToolTipText = resources.GetString("TabPage1.ToolTipText")
        Me.TabPage1.Visible = CType(resources.GetObject("TabPage1.Visible"), Boolean)
        '
        'chkSlideShow_Loop
        '
        Me.chkSlideShow_Loop.AccessibleDescription = resources.GetString("chkSlideShow_Loop.AccessibleDescription")
        Me.chkSlideShow_Loop.AccessibleName = resources.GetString("chkSlideShow_Loop.AccessibleName")
        Me.chkSlideShow_Loop.Anchor = CType(resources.GetObject("chkSlideShow_Loop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSlideShow_Loop.Appearance = CType(resources.GetObject("chkSlideShow_Loop.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSlideShow_Loop.BackgroundImage = CType(resources.GetObject("chkSlideShow_Loop.BackgroundImage"), System.Drawing.Image)
        Me.chkSlideShow_Loop.CheckAlign = CType(resources.GetObject("chkSlideShow_Loop.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSlideShow_Loop.Dock = CType(resources.GetObject("chkSlideShow_Loop.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSlideShow_Loop.Enabled = CType(resources.GetObject("chkSlideShow_Loop.Enabled"), Boolean)
        Me.chkSlideShow_Loop.FlatStyle = CType(resources.GetObject("chkSlideShow_Loop.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSlideShow_Loop.Font = CType(resources.GetObject("chkSlideShow_Loop.Font"), System.Drawing.Font)
        Me.chkSlideShow_Loop.Image = CType(resources.GetObject("chkSlideShow_Loop.Image"), System.Drawing.Image)
        Me.chkSlideShow_Loop.ImageAlign = CType(resources.GetObject("chkSlideShow_Loop.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSlideShow_Loop.ImageIndex = CType(resources.GetObject("chkSlideShow_Loop.ImageIndex"), Integer)
        Me.chkSlideShow_Loop.ImeMode = CType(resources.GetObject("chkSlideShow_Loop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSlideShow_Loop.Location = CType(resources.GetObject("chkSlideShow_Loop.Location"), System.Drawing.Point)
        Me.chkSlideShow_Loop.Name = "chkSlideShow_Loop"
        Me.chkSlideShow_Loop.RightToLeft = CType(resources.GetObject("chkSlideShow_Loop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSlideShow_Loop.Size = CType(resources.GetObject("chkSlideShow_Loop.Size"), System.Drawing.Size)
        Me.chkSlideShow_Loop.TabIndex = CType(resources.GetObject("chkSlideShow_Loop.TabIndex"), Integer)
        Me.chkSlideShow_Loop.Text = resources.GetString("chkSlideShow_Loop.Text")
        Me.chkSlideShow_Loop.TextAlign = CType(resources.GetObject("chkSlideShow_Loop.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSlideShow_Loop.Visible = CType(resources.GetObject("chkSlideShow_Loop.Visible"), Boolean)
        '
        'lblTabExposure_BrightnessDummy2
        '
        Me.lblTabExposure_BrightnessDummy2.AccessibleDescription = resources.GetString("lblTabExposure_BrightnessDummy2.AccessibleDescription")
        Me.lblTabExposure_BrightnessDummy2.AccessibleName = resources.GetString("lblTabExposure_BrightnessDummy2.AccessibleName")
        Me.lblTabExposure_BrightnessDummy2.Anchor = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTabExposure_BrightnessDummy2.AutoSize = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.AutoSize"), Boolean)
        Me.lblTabExposure_BrightnessDummy2.Dock = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTabExposure_BrightnessDummy2.Enabled = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Enabled"), Boolean)
        Me.lblTabExposure_BrightnessDummy2.Font = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Font"), System.Drawing.Font)
        Me.lblTabExposure_BrightnessDummy2.Image = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Image"), System.Drawing.Image)
        Me.lblTabExposure_BrightnessDummy2.ImageAlign = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDummy2.ImageIndex = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.ImageIndex"), Integer)
        Me.lblTabExposure_BrightnessDummy2.ImeMode = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTabExposure_BrightnessDummy2.Location = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Location"), System.Drawing.Point)
        Me.lblTabExposure_BrightnessDummy2.Name = "lblTabExposure_BrightnessDummy2"
        Me.lblTabExposure_BrightnessDummy2.RightToLeft = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTabExposure_BrightnessDummy2.Size = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Size"), System.Drawing.Size)
        Me.lblTabExposure_BrightnessDummy2.TabIndex = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.TabIndex"), Integer)
        Me.lblTabExposure_BrightnessDummy2.Text = resources.GetString("lblTabExposure_BrightnessDummy2.Text")
        Me.lblTabExposure_BrightnessDummy2.TextAlign = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDummy2.Visible = CType(resources.GetObject("lblTabExposure_BrightnessDummy2.Visible"), Boolean)
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'lblTabExposure_BrightnessDark
        '
        Me.lblTabExposure_BrightnessDark.AccessibleDescription = resources.GetString("lblTabExposure_BrightnessDark.AccessibleDescription")
        Me.lblTabExposure_BrightnessDark.AccessibleName = resources.GetString("lblTabExposure_BrightnessDark.AccessibleName")
        Me.lblTabExposure_BrightnessDark.Anchor = CType(resources.GetObject("lblTabExposure_BrightnessDark.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTabExposure_BrightnessDark.AutoSize = CType(resources.GetObject("lblTabExposure_BrightnessDark.AutoSize"), Boolean)
        Me.lblTabExposure_BrightnessDark.Dock = CType(resources.GetObject("lblTabExposure_BrightnessDark.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTabExposure_BrightnessDark.Enabled = CType(resources.GetObject("lblTabExposure_BrightnessDark.Enabled"), Boolean)
        Me.lblTabExposure_BrightnessDark.Font = CType(resources.GetObject("lblTabExposure_BrightnessDark.Font"), System.Drawing.Font)
        Me.lblTabExposure_BrightnessDark.Image = CType(resources.GetObject("lblTabExposure_BrightnessDark.Image"), System.Drawing.Image)
        Me.lblTabExposure_BrightnessDark.ImageAlign = CType(resources.GetObject("lblTabExposure_BrightnessDark.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDark.ImageIndex = CType(resources.GetObject("lblTabExposure_BrightnessDark.ImageIndex"), Integer)
        Me.lblTabExposure_BrightnessDark.ImeMode = CType(resources.GetObject("lblTabExposure_BrightnessDark.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTabExposure_BrightnessDark.Location = CType(resources.GetObject("lblTabExposure_BrightnessDark.Location"), System.Drawing.Point)
        Me.lblTabExposure_BrightnessDark.Name = "lblTabExposure_BrightnessDark"
        Me.lblTabExposure_BrightnessDark.RightToLeft = CType(resources.GetObject("lblTabExposure_BrightnessDark.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTabExposure_BrightnessDark.Size = CType(resources.GetObject("lblTabExposure_BrightnessDark.Size"), System.Drawing.Size)
        Me.lblTabExposure_BrightnessDark.TabIndex = CType(resources.GetObject("lblTabExposure_BrightnessDark.TabIndex"), Integer)
        Me.lblTabExposure_BrightnessDark.Text = resources.GetString("lblTabExposure_BrightnessDark.Text")
        Me.lblTabExposure_BrightnessDark.TextAlign = CType(resources.GetObject("lblTabExposure_BrightnessDark.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDark.Visible = CType(resources.GetObject("lblTabExposure_BrightnessDark.Visible"), Boolean)
        '
        'lblTabExposure_BrightnessDummy1
        '
        Me.lblTabExposure_BrightnessDummy1.AccessibleDescription = resources.GetString("lblTabExposure_BrightnessDummy1.AccessibleDescription")
        Me.lblTabExposure_BrightnessDummy1.AccessibleName = resources.GetString("lblTabExposure_BrightnessDummy1.AccessibleName")
        Me.lblTabExposure_BrightnessDummy1.Anchor = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTabExposure_BrightnessDummy1.AutoSize = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.AutoSize"), Boolean)
        Me.lblTabExposure_BrightnessDummy1.Dock = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTabExposure_BrightnessDummy1.Enabled = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Enabled"), Boolean)
        Me.lblTabExposure_BrightnessDummy1.Font = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Font"), System.Drawing.Font)
        Me.lblTabExposure_BrightnessDummy1.Image = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Image"), System.Drawing.Image)
        Me.lblTabExposure_BrightnessDummy1.ImageAlign = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDummy1.ImageIndex = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.ImageIndex"), Integer)
        Me.lblTabExposure_BrightnessDummy1.ImeMode = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTabExposure_BrightnessDummy1.Location = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Location"), System.Drawing.Point)
        Me.lblTabExposure_BrightnessDummy1.Name = "lblTabExposure_BrightnessDummy1"
        Me.lblTabExposure_BrightnessDummy1.RightToLeft = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTabExposure_BrightnessDummy1.Size = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Size"), System.Drawing.Size)
        Me.lblTabExposure_BrightnessDummy1.TabIndex = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.TabIndex"), Integer)
        Me.lblTabExposure_BrightnessDummy1.Text = resources.GetString("lblTabExposure_BrightnessDummy1.Text")
        Me.lblTabExposure_BrightnessDummy1.TextAlign = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTabExposure_BrightnessDummy1.Visible = CType(resources.GetObject("lblTabExposure_BrightnessDummy1.Visible"), Boolean)
        '
        'trbSlideShow
        '
        Me.trbSlideShow.AccessibleDescription = resources.GetString("trbSlideShow.AccessibleDescription")
        Me.trbSlideShow.AccessibleName = resources.GetString("trbSlideShow.AccessibleName")
        Me.trbSlideShow.Anchor = CType(resources.GetObject("trbSlideShow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.trbSlideShow.AutoSize = False
        Me.trbSlideShow.BackColor = System.Drawing.SystemColors.Control
        Me.trbSlideShow.BackgroundImage = CType(resources.GetObject("trbSlideShow.BackgroundImage"), System.Drawing.Image)
        Me.trbSlideShow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trbSlideShow.Dock = CType(resources.GetObject("trbSlideShow.Dock"), System.Windows.Forms.DockStyle)
        Me.trbSlideShow.Enabled = CType(resources.GetObject("trbSlideShow.Enabled"), Boolean)
        Me.trbSlideShow.Font = CType(resources.GetObject("trbSlideShow.Font"), System.Drawing.Font)
        Me.trbSlideShow.ImeMode = CType(resources.GetObject("trbSlideShow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.trbSlideShow.Location = CType(resources.GetObject("trbSlideShow.Location"), System.Drawing.Point)
        Me.trbSlideShow.Maximum = 120
        Me.trbSlideShow.Minimum = 2
        Me.trbSlideShow.Name = "trbSlideShow"
        Me.trbSlideShow.Orientation = CType(resources.GetObject("trbSlideShow.Orientation"), System.Windows.Forms.Orientation)
        Me.trbSlideShow.RightToLeft = CType(resources.GetObject("trbSlideShow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.trbSlideShow.Size = CType(resources.GetObject("trbSlideShow.Size"), System.Drawing.Size)
        Me.trbSlideShow.TabIndex = CType(resources.GetObject("trbSlideShow.TabIndex"), Integer)
        Me.trbSlideShow.Text = resources.GetString("trbSlideShow.Text")
        Me.trbSlideShow.TickFrequency = 2
        Me.trbSlideShow.TickStyle = System.Windows.Forms.TickStyle.None
        Me.trbSlideShow.Value = 3
        Me.trbSlideShow.Visible = CType(resources.GetObject("trbSlideShow.Visible"), Boolean)
        '
        'nudSlideShow_Time
        '
        Me.nudSlideShow_Time.AccessibleDescription = resources.GetString("nudSlideShow_Time.AccessibleDescription")
        Me.nudSlideShow_Time.AccessibleName = resources.GetString("nudSlideShow_Time.AccessibleName")
        Me.nudSlideShow_Time.Anchor = CType(resources.GetObject("nudSlideShow_Time.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudSlideShow_Time.DecimalPlaces = 1
        Me.nudSlideShow_Time.Dock = CType(resources.GetObject("nudSlideShow_Time.Dock"), System.Windows.Forms.DockStyle)
        Me.nudSlideShow_Time.Enabled = CType(resources.GetObject("nudSlideShow_Time.Enabled"), Boolean)
        Me.nudSlideShow_Time.Font = CType(resources.GetObject("nudSlideShow_Time.Font"), System.Drawing.Font)
        Me.nudSlideShow_Time.ImeMode = CType(resources.GetObject("nudSlideShow_Time.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudSlideShow_Time.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudSlideShow_Time.Location = CType(resources.GetObject("nudSlideShow_Time.Location"), System.Drawing.Point)
        Me.nudSlideShow_Time.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudSlideShow_Time.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSlideShow_Time.Name = "nudSlideShow_Time"
        Me.nudSlideShow_Time.RightToLeft = CType(resources.GetObject("nudSlideShow_Time.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudSlideShow_Time.Size = CType(resources.GetObject("nudSlideShow_Time.Size"), System.Drawing.Size)
        Me.nudSlideShow_Time.TabIndex = CType(resources.GetObject("nudSlideShow_Time.TabIndex"), Integer)
        Me.nudSlideShow_Time.TextAlign = CType(resources.GetObject("nudSlideShow_Time.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudSlideShow_Time.ThousandsSeparator = CType(resources.GetObject("nudSlideShow_Time.ThousandsSeparator"), Boolean)
        Me.nudSlideShow_Time.UpDownAlign = CType(resources.GetObject("nudSlideShow_Time.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudSlideShow_Time.Value = New Decimal(New Integer() {30, 0, 0, 65536})
        Me.nudSlideShow_Time.Visible = CType(resources.GetObject("nudSlideShow_Time.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = resources.GetString("TabPage5.AccessibleDescription")
        Me.TabPage5.AccessibleName = resources.GetString("TabPage5.AccessibleName")
        Me.TabPage5.Anchor = CType(resources.GetObject("TabPage5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage5.AutoScroll = CType(resources.GetObject("TabPage5.AutoScroll"), Boolean)
        Me.TabPage5.AutoScrollMargin = CType(resources.GetObject("TabPage5.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage5.AutoScrollMinSize = CType(resources.GetObject("TabPage5.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage5.BackgroundImage = CType(resources.GetObject("TabPage5.BackgroundImage"), System.Drawing.Image)
        Me.TabPage5.Controls.Add(Me.chkFile_SubDir)
        Me.TabPage5.Dock = CType(resources.GetObject("TabPage5.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage5.Enabled = CType(resources.GetObject("TabPage5.Enabled"), Boolean)
        Me.TabPage5.Font = CType(resources.GetObject("TabPage5.Font"), System.Drawing.Font)
        Me.TabPage5.ImageIndex = CType(resources.GetObject("TabPage5.ImageIndex"), Integer)
        Me.TabPage5.ImeMode = CType(resources.GetObject("TabPage5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage5.Location = CType(resources.GetObject("TabPage5.Location"), System.Drawing.Point)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.RightToLeft = CType(resources.GetObject("TabPage5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage5.Size = CType(resources.GetObject("TabPage5.Size"), System.Drawing.Size)
        Me.TabPage5.TabIndex = CType(resources.GetObject("TabPage5.TabIndex"), Integer)
        Me.TabPage5.Text = resources.GetString("TabPage5.Text")
        Me.TabPage5.ToolTipText = resources.GetString("TabPage5.ToolTipText")
        Me.TabPage5.Visible = CType(resources.GetObject("TabPage5.Visible"), Boolean)
        '
        'chkFile_SubDir
        '
        Me.chkFile_SubDir.AccessibleDescription = resources.GetString("chkFile_SubDir.AccessibleDescription")
        Me.chkFile_SubDir.AccessibleName = resources.GetString("chkFile_SubDir.AccessibleName")
        Me.chkFile_SubDir.Anchor = CType(resources.GetObject("chkFile_SubDir.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkFile_SubDir.Appearance = CType(resources.GetObject("chkFile_SubDir.Appearance"), System.Windows.Forms.Appearance)
        Me.chkFile_SubDir.BackgroundImage = CType(resources.GetObject("chkFile_SubDir.BackgroundImage"), System.Drawing.Image)
        Me.chkFile_SubDir.CheckAlign = CType(resources.GetObject("chkFile_SubDir.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkFile_SubDir.Dock = CType(resources.GetObject("chkFile_SubDir.Dock"), System.Windows.Forms.DockStyle)
        Me.chkFile_SubDir.Enabled = CType(resources.GetObject("chkFile_SubDir.Enabled"), Boolean)
        Me.chkFile_SubDir.FlatStyle = CType(resources.GetObject("chkFile_SubDir.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkFile_SubDir.Font = CType(resources.GetObject("chkFile_SubDir.Font"), System.Drawing.Font)
        Me.chkFile_SubDir.Image = CType(resources.GetObject("chkFile_SubDir.Image"), System.Drawing.Image)
        Me.chkFile_SubDir.ImageAlign = CType(resources.GetObject("chkFile_SubDir.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkFile_SubDir.ImageIndex = CType(resources.GetObject("chkFile_SubDir.ImageIndex"), Integer)
        Me.chkFile_SubDir.ImeMode = CType(resources.GetObject("chkFile_SubDir.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkFile_SubDir.Location = CType(resources.GetObject("chkFile_SubDir.Location"), System.Drawing.Point)
        Me.chkFile_SubDir.Name = "chkFile_SubDir"
        Me.chkFile_SubDir.RightToLeft = CType(resources.GetObject("chkFile_SubDir.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkFile_SubDir.Size = CType(resources.GetObject("chkFile_SubDir.Size"), System.Drawing.Size)
        Me.chkFile_SubDir.TabIndex = CType(resources.GetObject("chkFile_SubDir.TabIndex"), Integer)
        Me.chkFile_SubDir.Text = resources.GetString("chkFile_SubDir.Text")
        Me.chkFile_SubDir.TextAlign = CType(resources.GetObject("chkFile_SubDir.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkFile_SubDir.Visible = CType(resources.GetObject("chkFile_SubDir.Visible"), Boolean)
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.trbSaveImage_JPEGQuality)
        Me.TabPage2.Controls.Add(Me.chkSaveImage_Overwrite)
        Me.TabPage2.Dock = CType(resources.GetObject("TabPage2.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage2.Enabled = CType(resources.GetObject("TabPage2.Enabled"), Boolean)
        Me.TabPage2.Font = CType(resources.GetObject("TabPage2.Font"), System.Drawing.Font)
        Me.TabPage2.ImageIndex = CType(resources.GetObject("TabPage2.ImageIndex"), Integer)
        Me.TabPage2.ImeMode = CType(resources.GetObject("TabPage2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage2.Location = CType(resources.GetObject("TabPage2.Location"), System.Drawing.Point)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.RightToLeft = CType(resources.GetObject("TabPage2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage2.Size = CType(resources.GetObject("TabPage2.Size"), System.Drawing.Size)
        Me.TabPage2.TabIndex = CType(resources.GetObject("TabPage2.TabIndex"), Integer)
        Me.TabPage2.Text = resources.GetString("TabPage2.Text")
        Me.TabPage2.ToolTipText = resources.GetString("TabPage2.ToolTipText")
        Me.TabPage2.Visible = CType(resources.GetObject("TabPage2.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = resources.GetString("Label5.AccessibleDescription")
        Me.Label5.AccessibleName = resources.GetString("Label5.AccessibleName")
        Me.Label5.Anchor = CType(resources.GetObject("Label5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = CType(resources.GetObject("Label5.AutoSize"), Boolean)
        Me.Label5.Dock = CType(resources.GetObject("Label5.Dock"), System.Windows.Forms.DockStyle)
        Me.Label5.Enabled = CType(resources.GetObject("Label5.Enabled"), Boolean)
        Me.Label5.Font = CType(resources.GetObject("Label5.Font"), System.Drawing.Font)
        Me.Label5.Image = CType(resources.GetObject("Label5.Image"), System.Drawing.Image)
        Me.Label5.ImageAlign = CType(resources.GetObject("Label5.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label5.ImageIndex = CType(resources.GetObject("Label5.ImageIndex"), Integer)
        Me.Label5.ImeMode = CType(resources.GetObject("Label5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.Point)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = CType(resources.GetObject("Label5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label5.Size = CType(resources.GetObject("Label5.Size"), System.Drawing.Size)
        Me.Label5.TabIndex = CType(resources.GetObject("Label5.TabIndex"), Integer)
        Me.Label5.Text = resources.GetString("Label5.Text")
        Me.Label5.TextAlign = CType(resources.GetObject("Label5.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label5.Visible = CType(resources.GetObject("Label5.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(resources.GetObject("Label4.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'trbSaveImage_JPEGQuality
        '
        Me.trbSaveImage_JPEGQuality.AccessibleDescription = resources.GetString("trbSaveImage_JPEGQuality.AccessibleDescription")
        Me.trbSaveImage_JPEGQuality.AccessibleName = resources.GetString("trbSaveImage_JPEGQuality.AccessibleName")
        Me.trbSaveImage_JPEGQuality.Anchor = CType(resources.GetObject("trbSaveImage_JPEGQuality.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.trbSaveImage_JPEGQuality.BackgroundImage = CType(resources.GetObject("trbSaveImage_JPEGQuality.BackgroundImage"), System.Drawing.Image)
        Me.trbSaveImage_JPEGQuality.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trbSaveImage_JPEGQuality.Dock = CType(resources.GetObject("trbSaveImage_JPEGQuality.Dock"), System.Windows.Forms.DockStyle)
        Me.trbSaveImage_JPEGQuality.Enabled = CType(resources.GetObject("trbSaveImage_JPEGQuality.Enabled"), Boolean)
        Me.trbSaveImage_JPEGQuality.Font = CType(resources.GetObject("trbSaveImage_JPEGQuality.Font"), System.Drawing.Font)
        Me.trbSaveImage_JPEGQuality.ImeMode = CType(resources.GetObject("trbSaveImage_JPEGQuality.ImeMode"), System.Windows.Forms.ImeMode)
        Me.trbSaveImage_JPEGQuality.Location = CType(resources.GetObject("trbSaveImage_JPEGQuality.Location"), System.Drawing.Point)
        Me.trbSaveImage_JPEGQuality.Maximum = 100
        Me.trbSaveImage_JPEGQuality.Name = "trbSaveImage_JPEGQuality"
        Me.trbSaveImage_JPEGQuality.Orientation = CType(resources.GetObject("trbSaveImage_JPEGQuality.Orientation"), System.Windows.Forms.Orientation)
        Me.trbSaveImage_JPEGQuality.RightToLeft = CType(resources.GetObject("trbSaveImage_JPEGQuality.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.trbSaveImage_JPEGQuality.Size = CType(resources.GetObject("trbSaveImage_JPEGQuality.Size"), System.Drawing.Size)
        Me.trbSaveImage_JPEGQuality.TabIndex = CType(resources.GetObject("trbSaveImage_JPEGQuality.TabIndex"), Integer)
        Me.trbSaveImage_JPEGQuality.Text = resources.GetString("trbSaveImage_JPEGQuality.Text")
        Me.trbSaveImage_JPEGQuality.TickFrequency = 5
        Me.trbSaveImage_JPEGQuality.Visible = CType(resources.GetObject("trbSaveImage_JPEGQuality.Visible"), Boolean)
        '
        'chkSaveImage_Overwrite
        '
        Me.chkSaveImage_Overwrite.AccessibleDescription = resources.GetString("chkSaveImage_Overwrite.AccessibleDescription")
        Me.chkSaveImage_Overwrite.AccessibleName = resources.GetString("chkSaveImage_Overwrite.AccessibleName")
        Me.chkSaveImage_Overwrite.Anchor = CType(resources.GetObject("chkSaveImage_Overwrite.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSaveImage_Overwrite.Appearance = CType(resources.GetObject("chkSaveImage_Overwrite.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSaveImage_Overwrite.BackgroundImage = CType(resources.GetObject("chkSaveImage_Overwrite.BackgroundImage"), System.Drawing.Image)
        Me.chkSaveImage_Overwrite.CheckAlign = CType(resources.GetObject("chkSaveImage_Overwrite.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveImage_Overwrite.Dock = CType(resources.GetObject("chkSaveImage_Overwrite.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSaveImage_Overwrite.Enabled = CType(resources.GetObject("chkSaveImage_Overwrite.Enabled"), Boolean)
        Me.chkSaveImage_Overwrite.FlatStyle = CType(resources.GetObject("chkSaveImage_Overwrite.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSaveImage_Overwrite.Font = CType(resources.GetObject("chkSaveImage_Overwrite.Font"), System.Drawing.Font)
        Me.chkSaveImage_Overwrite.Image = CType(resources.GetObject("chkSaveImage_Overwrite.Image"), System.Drawing.Image)
        Me.chkSaveImage_Overwrite.ImageAlign = CType(resources.GetObject("chkSaveImage_Overwrite.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveImage_Overwrite.ImageIndex = CType(resources.GetObject("chkSaveImage_Overwrite.ImageIndex"), Integer)
        Me.chkSaveImage_Overwrite.ImeMode = CType(resources.GetObject("chkSaveImage_Overwrite.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSaveImage_Overwrite.Location = CType(resources.GetObject("chkSaveImage_Overwrite.Location"), System.Drawing.Point)
        Me.chkSaveImage_Overwrite.Name = "chkSaveImage_Overwrite"
        Me.chkSaveImage_Overwrite.RightToLeft = CType(resources.GetObject("chkSaveImage_Overwrite.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSaveImage_Overwrite.Size = CType(resources.GetObject("chkSaveImage_Overwrite.Size"), System.Drawing.Size)
        Me.chkSaveImage_Overwrite.TabIndex = CType(resources.GetObject("chkSaveImage_Overwrite.TabIndex"), Integer)
        Me.chkSaveImage_Overwrite.Text = resources.GetString("chkSaveImage_Overwrite.Text")
        Me.chkSaveImage_Overwrite.TextAlign = CType(resources.GetObject("chkSaveImage_Overwrite.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkSaveImage_Overwrite.Visible = CType(resources.GetObject("chkSaveImage_Overwrite.Visible"), Boolean)
        '
        'TabPage3
        '
        Me.TabPage3.AccessibleDescription = resources.GetString("TabPage3.AccessibleDescription")
        Me.TabPage3.AccessibleName = resources.GetString("TabPage3.AccessibleName")
        Me.TabPage3.Anchor = CType(resources.GetObject("TabPage3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage3.AutoScroll = CType(resources.GetObject("TabPage3.AutoScroll"), Boolean)
        Me.TabPage3.AutoScrollMargin = CType(resources.GetObject("TabPage3.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage3.AutoScrollMinSize = CType(resources.GetObject("TabPage3.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage3.BackgroundImage = CType(resources.GetObject("TabPage3.BackgroundImage"), System.Drawing.Image)
        Me.TabPage3.Controls.Add(Me.chkResizeImage_AutoSharp)
        Me.TabPage3.Controls.Add(Me.cobResizeImage_Algorithm)
        Me.TabPage3.Controls.Add(Me.lblTabImageSizeISAlgorithm)
        Me.TabPage3.Dock = CType(resources.GetObject("TabPage3.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage3.Enabled = CType(resources.GetObject("TabPage3.Enabled"), Boolean)
        Me.TabPage3.Font = CType(resources.GetObject("TabPage3.Font"), System.Drawing.Font)
        Me.TabPage3.ImageIndex = CType(resources.GetObject("TabPage3.ImageIndex"), Integer)
        Me.TabPage3.ImeMode = CType(resources.GetObject("TabPage3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage3.Location = CType(resources.GetObject("TabPage3.Location"), System.Drawing.Point)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.RightToLeft = CType(resources.GetObject("TabPage3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage3.Size = CType(resources.GetObject("TabPage3.Size"), System.Drawing.Size)
        Me.TabPage3.TabIndex = CType(resources.GetObject("TabPage3.TabIndex"), Integer)
        Me.TabPage3.Text = resources.GetString("TabPage3.Text")
        Me.TabPage3.ToolTipText = resources.GetString("TabPage3.ToolTipText")
        Me.TabPage3.Visible = CType(resources.GetObject("TabPage3.Visible"), Boolean)
        '
        'chkResizeImage_AutoSharp
        '
        Me.chkResizeImage_AutoSharp.AccessibleDescription = resources.GetString("chkResizeImage_AutoSharp.AccessibleDescription")
        Me.chkResizeImage_AutoSharp.AccessibleName = resources.GetString("chkResizeImage_AutoSharp.AccessibleName")
        Me.chkResizeImage_AutoSharp.Anchor = CType(resources.GetObject("chkResizeImage_AutoSharp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkResizeImage_AutoSharp.Appearance = CType(resources.GetObject("chkResizeImage_AutoSharp.Appearance"), System.Windows.Forms.Appearance)
        Me.chkResizeImage_AutoSharp.BackgroundImage = CType(resources.GetObject("chkResizeImage_AutoSharp.BackgroundImage"), System.Drawing.Image)
        Me.chkResizeImage_AutoSharp.CheckAlign = CType(resources.GetObject("chkResizeImage_AutoSharp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkResizeImage_AutoSharp.Dock = CType(resources.GetObject("chkResizeImage_AutoSharp.Dock"), System.Windows.Forms.DockStyle)
        Me.chkResizeImage_AutoSharp.Enabled = CType(resources.GetObject("chkResizeImage_AutoSharp.Enabled"), Boolean)
        Me.chkResizeImage_AutoSharp.FlatStyle = CType(resources.GetObject("chkResizeImage_AutoSharp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkResizeImage_AutoSharp.Font = CType(resources.GetObject("chkResizeImage_AutoSharp.Font"), System.Drawing.Font)
        Me.chkResizeImage_AutoSharp.Image = CType(resources.GetObject("chkResizeImage_AutoSharp.Image"), System.Drawing.Image)
        Me.chkResizeImage_AutoSharp.ImageAlign = CType(resources.GetObject("chkResizeImage_AutoSharp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkResizeImage_AutoSharp.ImageIndex = CType(resources.GetObject("chkResizeImage_AutoSharp.ImageIndex"), Integer)
        Me.chkResizeImage_AutoSharp.ImeMode = CType(resources.GetObject("chkResizeImage_AutoSharp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkResizeImage_AutoSharp.Location = CType(resources.GetObject("chkResizeImage_AutoSharp.Location"), System.Drawing.Point)
        Me.chkResizeImage_AutoSharp.Name = "chkResizeImage_AutoSharp"
        Me.chkResizeImage_AutoSharp.RightToLeft = CType(resources.GetObject("chkResizeImage_AutoSharp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkResizeImage_AutoSharp.Size = CType(resources.GetObject("chkResizeImage_AutoSharp.Size"), System.Drawing.Size)
        Me.chkResizeImage_AutoSharp.TabIndex = CType(resources.GetObject("chkResizeImage_AutoSharp.TabIndex"), Integer)
        Me.chkResizeImage_AutoSharp.Text = resources.GetString("chkResizeImage_AutoSharp.Text")
        Me.chkResizeImage_AutoSharp.TextAlign = CType(resources.GetObject("chkResizeImage_AutoSharp.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkResizeImage_AutoSharp.Visible = CType(resources.GetObject("chkResizeImage_AutoSharp.Visible"), Boolean)
        '
        'cobResizeImage_Algorithm
        '
        Me.cobResizeImage_Algorithm.AccessibleDescription = resources.GetString("cobResizeImage_Algorithm.AccessibleDescription")
        Me.cobResizeImage_Algorithm.AccessibleName = resources.GetString("cobResizeImage_Algorithm.AccessibleName")
        Me.cobResizeImage_Algorithm.Anchor = CType(resources.GetObject("cobResizeImage_Algorithm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobResizeImage_Algorithm.BackgroundImage = CType(resources.GetObject("cobResizeImage_Algorithm.BackgroundImage"), System.Drawing.Image)
        Me.cobResizeImage_Algorithm.Dock = CType(resources.GetObject("cobResizeImage_Algorithm.Dock"), System.Windows.Forms.DockStyle)
        Me.cobResizeImage_Algorithm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobResizeImage_Algorithm.Enabled = CType(resources.GetObject("cobResizeImage_Algorithm.Enabled"), Boolean)
        Me.cobResizeImage_Algorithm.Font = CType(resources.GetObject("cobResizeImage_Algorithm.Font"), System.Drawing.Font)
        Me.cobResizeImage_Algorithm.ImeMode = CType(resources.GetObject("cobResizeImage_Algorithm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cobResizeImage_Algorithm.IntegralHeight = CType(resources.GetObject("cobResizeImage_Algorithm.IntegralHeight"), Boolean)
        Me.cobResizeImage_Algorithm.ItemHeight = CType(resources.GetObject("cobResizeImage_Algorithm.ItemHeight"), Integer)
        Me.cobResizeImage_Algorithm.Items.AddRange(New Object() {resources.GetString("cobResizeImage_Algorithm.Items"), resources.GetString("cobResizeImage_Algorithm.Items1"), resources.GetString("cobResizeImage_Algorithm.Items2"), resources.GetString("cobResizeImage_Algorithm.Items3")})
        Me.cobResizeImage_Algorithm.Location = CType(resources.GetObject("cobResizeImage_Algorithm.Location"), System.Drawing.Point)
        Me.cobResizeImage_Algorithm.MaxDropDownItems = CType(resources.GetObject("cobResizeImage_Algorithm.MaxDropDownItems"), Integer)
        Me.cobResizeImage_Algorithm.MaxLength = CType(resources.GetObject("cobResizeImage_Algorithm.MaxLength"), Integer)
        Me.cobResizeImage_Algorithm.Name = "cobResizeImage_Algorithm"
        Me.cobResizeImage_Algorithm.RightToLeft = CType(resources.GetObject("cobResizeImage_Algorithm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cobResizeImage_Algorithm.Size = CType(resources.GetObject("cobResizeImage_Algorithm.Size"), System.Drawing.Size)
        Me.cobResizeImage_Algorithm.TabIndex = CType(resources.GetObject("cobResizeImage_Algorithm.TabIndex"), Integer)
        Me.cobResizeImage_Algorithm.Text = resources.GetString("cobResizeImage_Algorithm.Text")
        Me.cobResizeImage_Algorithm.Visible = CType(resources.GetObject("cobResizeImage_Algorithm.Visible"), Boolean)
        '
        'lblTabImageSizeISAlgorithm
        '
        Me.lblTabImageSizeISAlgorithm.AccessibleDescription = resources.GetString("lblTabImageSizeISAlgorithm.AccessibleDescription")
        Me.lblTabImageSizeISAlgorithm.AccessibleName = resources.GetString("lblTabImageSizeISAlgorithm.AccessibleName")
        Me.lblTabImageSizeISAlgorithm.Anchor = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTabImageSizeISAlgorithm.AutoSize = CType(resources.GetObject("lblTabImageSizeISAlgorithm.AutoSize"), Boolean)
        Me.lblTabImageSizeISAlgorithm.Dock = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTabImageSizeISAlgorithm.Enabled = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Enabled"), Boolean)
        Me.lblTabImageSizeISAlgorithm.Font = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Font"), System.Drawing.Font)
        Me.lblTabImageSizeISAlgorithm.Image = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Image"), System.Drawing.Image)
        Me.lblTabImageSizeISAlgorithm.ImageAlign = CType(resources.GetObject("lblTabImageSizeISAlgorithm.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTabImageSizeISAlgorithm.ImageIndex = CType(resources.GetObject("lblTabImageSizeISAlgorithm.ImageIndex"), Integer)
        Me.lblTabImageSizeISAlgorithm.ImeMode = CType(resources.GetObject("lblTabImageSizeISAlgorithm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTabImageSizeISAlgorithm.Location = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Location"), System.Drawing.Point)
        Me.lblTabImageSizeISAlgorithm.Name = "lblTabImageSizeISAlgorithm"
        Me.lblTabImageSizeISAlgorithm.RightToLeft = CType(resources.GetObject("lblTabImageSizeISAlgorithm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTabImageSizeISAlgorithm.Size = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Size"), System.Drawing.Size)
        Me.lblTabImageSizeISAlgorithm.TabIndex = CType(resources.GetObject("lblTabImageSizeISAlgorithm.TabIndex"), Integer)
        Me.lblTabImageSizeISAlgorithm.Text = resources.GetString("lblTabImageSizeISAlgorithm.Text")
        Me.lblTabImageSizeISAlgorithm.TextAlign = CType(resources.GetObject("lblTabImageSizeISAlgorithm.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTabImageSizeISAlgorithm.Visible = CType(resources.GetObject("lblTabImageSizeISAlgorithm.Visible"), Boolean)
        '
        'TabPage6
        '
        Me.TabPage6.AccessibleDescription = resources.GetString("TabPage6.AccessibleDescription")
        Me.TabPage6.AccessibleName = resources.GetString("TabPage6.AccessibleName")
        Me.TabPage6.Anchor = CType(resources.GetObject("TabPage6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage6.AutoScroll = CType(resources.GetObject("TabPage6.AutoScroll"), Boolean)
        Me.TabPage6.AutoScrollMargin = CType(resources.GetObject("TabPage6.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage6.AutoScrollMinSize = CType(resources.GetObject("TabPage6.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage6.BackgroundImage = CType(resources.GetObject("TabPage6.BackgroundImage"), System.Drawing.Image)
        Me.TabPage6.Controls.Add(Me.cobZoomInMethod)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Dock = CType(resources.GetObject("TabPage6.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage6.Enabled = CType(resources.GetObject("TabPage6.Enabled"), Boolean)
        Me.TabPage6.Font = CType(resources.GetObject("TabPage6.Font"), System.Drawing.Font)
        Me.TabPage6.ImageIndex = CType(resources.GetObject("TabPage6.ImageIndex"), Integer)
        Me.TabPage6.ImeMode = CType(resources.GetObject("TabPage6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage6.Location = CType(resources.GetObject("TabPage6.Location"), System.Drawing.Point)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.RightToLeft = CType(resources.GetObject("TabPage6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage6.Size = CType(resources.GetObject("TabPage6.Size"), System.Drawing.Size)
        Me.TabPage6.TabIndex = CType(resources.GetObject("TabPage6.TabIndex"), Integer)
        Me.TabPage6.Text = resources.GetString("TabPage6.Text")
        Me.TabPage6.ToolTipText = resources.GetString("TabPage6.ToolTipText")
        Me.TabPage6.Visible = CType(resources.GetObject("TabPage6.Visible"), Boolean)
        '
        'cobZoomInMethod
        '
        Me.cobZoomInMethod.AccessibleDescription = resources.GetString("cobZoomInMethod.AccessibleDescription")
        Me.cobZoomInMethod.AccessibleName = resources.GetString("cobZoomInMethod.AccessibleName")
        Me.cobZoomInMethod.Anchor = CType(resources.GetObject("cobZoomInMethod.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobZoomInMethod.BackgroundImage = CType(resources.GetObject("cobZoomInMethod.BackgroundImage"), System.Drawing.Image)
        Me.cobZoomInMethod.Dock = CType(resources.GetObject("cobZoomInMethod.Dock"), System.Windows.Forms.DockStyle)
        Me.cobZoomInMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobZoomInMethod.Enabled = CType(resources.GetObject("cobZoomInMethod.Enabled"), Boolean)
        Me.cobZoomInMethod.Font = CType(resources.GetObject("cobZoomInMethod.Font"), System.Drawing.Font)
        Me.cobZoomInMethod.ImeMode = CType(resources.GetObject("cobZoomInMethod.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cobZoomInMethod.IntegralHeight = CType(resources.GetObject("cobZoomInMethod.IntegralHeight"), Boolean)
        Me.cobZoomInMethod.ItemHeight = CType(resources.GetObject("cobZoomInMethod.ItemHeight"), Integer)
        Me.cobZoomInMethod.Items.AddRange(New Object() {resources.GetString("cobZoomInMethod.Items"), resources.GetString("cobZoomInMethod.Items1"), resources.GetString("cobZoomInMethod.Items2"), resources.GetString("cobZoomInMethod.Items3")})
        Me.cobZoomInMethod.Location = CType(resources.GetObject("cobZoomInMethod.Location"), System.Drawing.Point)
        Me.cobZoomInMethod.MaxDropDownItems = CType(resources.GetObject("cobZoomInMethod.MaxDropDownItems"), Integer)
        Me.cobZoomInMethod.MaxLength = CType(resources.GetObject("cobZoomInMethod.MaxLength"), Integer)
        Me.cobZoomInMethod.Name = "cobZoomInMethod"
        Me.cobZoomInMethod.RightToLeft = CType(resources.GetObject("cobZoomInMethod.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cobZoomInMethod.Size = CType(resources.GetObject("cobZoomInMethod.Size"), System.Drawing.Size)
        Me.cobZoomInMethod.TabIndex = CType(resources.GetObject("cobZoomInMethod.TabIndex"), Integer)
        Me.cobZoomInMethod.Text = resources.GetString("cobZoomInMethod.Text")
        Me.cobZoomInMethod.Visible = CType(resources.GetObject("cobZoomInMethod.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'btnOK
        '
        Me.btnOK.AccessibleDescription = resources.GetString("btnOK.AccessibleDescription")
        Me.btnOK.AccessibleName = resources.GetString("btnOK.AccessibleName")
        Me.btnOK.Anchor = CType(resources.GetObject("btnOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackgroundImage = CType(resources.GetObject("btnOK.BackgroundImage"), System.Drawing.Image)
        Me.btnOK.Dock = CType(resources.GetObject("btnOK.Dock"), System.Windows.Forms.DockStyle)
        Me.btnOK.Enabled = CType(resources.GetObject("btnOK.Enabled"), Boolean)
        Me.btnOK.FlatStyle = CType(resources.GetObject("btnOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnOK.Font = CType(resources.GetObject("btnOK.Font"), System.Drawing.Font)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = CType(resources.GetObject("btnOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.ImageIndex = CType(resources.GetObject("btnOK.ImageIndex"), Integer)
        Me.btnOK.ImeMode = CType(resources.GetObject("btnOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnOK.Location = CType(resources.GetObject("btnOK.Location"), System.Drawing.Point)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RightToLeft = CType(resources.GetObject("btnOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnOK.Size = CType(resources.GetObject("btnOK.Size"), System.Drawing.Size)
        Me.btnOK.TabIndex = CType(resources.GetObject("btnOK.TabIndex"), Integer)
        Me.btnOK.Text = resources.GetString("btnOK.Text")
        Me.btnOK.TextAlign = CType(resources.GetObject("btnOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnOK.Visible = CType(resources.GetObject("btnOK.Visible"), Boolean)
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleDescription = resources.GetString("btnCancel.AccessibleDescription")
        Me.btnCancel.AccessibleName = resources.GetString("btnCancel.AccessibleName")
        Me.btnCancel.Anchor = CType(resources.GetObject("btnCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackgroundImage = CType(resources.GetObject("btnCancel.BackgroundImage"), System.Drawing.Image)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Dock = CType(resources.GetObject("btnCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCancel.Enabled = CType(resources.GetObject("btnCancel.Enabled"), Boolean)
        Me.btnCancel.FlatStyle = CType(resources.GetObject("btnCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCancel.Font = CType(resources.GetObject("btnCancel.Font"), System.Drawing.Font)
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = CType(resources.GetObject("btnCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.ImageIndex = CType(resources.GetObject("btnCancel.ImageIndex"), Integer)
        Me.btnCancel.ImeMode = CType(resources.GetObject("btnCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCancel.Location = CType(resources.GetObject("btnCancel.Location"), System.Drawing.Point)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = CType(resources.GetObject("btnCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCancel.Size = CType(resources.GetObject("btnCancel.Size"), System.Drawing.Size)
        Me.btnCancel.TabIndex = CType(resources.GetObject("btnCancel.TabIndex"), Integer)
        Me.btnCancel.Text = resources.GetString("btnCancel.Text")
        Me.btnCancel.TextAlign = CType(resources.GetObject("btnCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCancel.Visible = CType(resources.GetObject("btnCancel.Visible"), Boolean)
        '
        'dirBrowser
        '
        Me.dirBrowser.Description = resources.GetString("dirBrowser.Description")
        Me.dirBrowser.SelectedPath = resources.GetString("dirBrowser.SelectedPath")
        '
        'CustomSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "CustomSettings"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.trbSlideShow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSlideShow_Time, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.trbSaveImage_JPEGQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

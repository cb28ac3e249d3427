Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart17()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'nudSize_CanvasHeight
        '
        Me.nudSize_CanvasHeight.Name = "nudSize_CanvasHeight"
        Me.nudSize_CanvasHeight.RightToLeft = CType(resources.GetObject("nudSize_CanvasHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudSize_CanvasHeight.Size = CType(resources.GetObject("nudSize_CanvasHeight.Size"), System.Drawing.Size)
        Me.nudSize_CanvasHeight.TabIndex = CType(resources.GetObject("nudSize_CanvasHeight.TabIndex"), Integer)
        Me.nudSize_CanvasHeight.TextAlign = CType(resources.GetObject("nudSize_CanvasHeight.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudSize_CanvasHeight.ThousandsSeparator = CType(resources.GetObject("nudSize_CanvasHeight.ThousandsSeparator"), Boolean)
        Me.totGeneral.SetToolTip(Me.nudSize_CanvasHeight, resources.GetString("nudSize_CanvasHeight.ToolTip"))
        Me.nudSize_CanvasHeight.UpDownAlign = CType(resources.GetObject("nudSize_CanvasHeight.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudSize_CanvasHeight.Value = New Decimal(New Integer() {1200, 0, 0, 0})
        Me.nudSize_CanvasHeight.Visible = CType(resources.GetObject("nudSize_CanvasHeight.Visible"), Boolean)
        '
        'nudSize_CanvasWidth
        '
        Me.nudSize_CanvasWidth.AccessibleDescription = resources.GetString("nudSize_CanvasWidth.AccessibleDescription")
        Me.nudSize_CanvasWidth.AccessibleName = resources.GetString("nudSize_CanvasWidth.AccessibleName")
        Me.nudSize_CanvasWidth.Anchor = CType(resources.GetObject("nudSize_CanvasWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudSize_CanvasWidth.Dock = CType(resources.GetObject("nudSize_CanvasWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.nudSize_CanvasWidth.Enabled = CType(resources.GetObject("nudSize_CanvasWidth.Enabled"), Boolean)
        Me.nudSize_CanvasWidth.Font = CType(resources.GetObject("nudSize_CanvasWidth.Font"), System.Drawing.Font)
        Me.nudSize_CanvasWidth.ImeMode = CType(resources.GetObject("nudSize_CanvasWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudSize_CanvasWidth.Location = CType(resources.GetObject("nudSize_CanvasWidth.Location"), System.Drawing.Point)
        Me.nudSize_CanvasWidth.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.nudSize_CanvasWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSize_CanvasWidth.Name = "nudSize_CanvasWidth"
        Me.nudSize_CanvasWidth.RightToLeft = CType(resources.GetObject("nudSize_CanvasWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudSize_CanvasWidth.Size = CType(resources.GetObject("nudSize_CanvasWidth.Size"), System.Drawing.Size)
        Me.nudSize_CanvasWidth.TabIndex = CType(resources.GetObject("nudSize_CanvasWidth.TabIndex"), Integer)
        Me.nudSize_CanvasWidth.TextAlign = CType(resources.GetObject("nudSize_CanvasWidth.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudSize_CanvasWidth.ThousandsSeparator = CType(resources.GetObject("nudSize_CanvasWidth.ThousandsSeparator"), Boolean)
        Me.totGeneral.SetToolTip(Me.nudSize_CanvasWidth, resources.GetString("nudSize_CanvasWidth.ToolTip"))
        Me.nudSize_CanvasWidth.UpDownAlign = CType(resources.GetObject("nudSize_CanvasWidth.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudSize_CanvasWidth.Value = New Decimal(New Integer() {1600, 0, 0, 0})
        Me.nudSize_CanvasWidth.Visible = CType(resources.GetObject("nudSize_CanvasWidth.Visible"), Boolean)
        '
        'dibSize_Anchor
        '
        Me.dibSize_Anchor.AccessibleDescription = resources.GetString("dibSize_Anchor.AccessibleDescription")
        Me.dibSize_Anchor.AccessibleName = resources.GetString("dibSize_Anchor.AccessibleName")
        Me.dibSize_Anchor.Anchor = CType(resources.GetObject("dibSize_Anchor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.dibSize_Anchor.AutoScroll = CType(resources.GetObject("dibSize_Anchor.AutoScroll"), Boolean)
        Me.dibSize_Anchor.AutoScrollMargin = CType(resources.GetObject("dibSize_Anchor.AutoScrollMargin"), System.Drawing.Size)
        Me.dibSize_Anchor.AutoScrollMinSize = CType(resources.GetObject("dibSize_Anchor.AutoScrollMinSize"), System.Drawing.Size)
        Me.dibSize_Anchor.BackgroundImage = CType(resources.GetObject("dibSize_Anchor.BackgroundImage"), System.Drawing.Image)
        Me.dibSize_Anchor.CausesValidation = False
        Me.dibSize_Anchor.Dock = CType(resources.GetObject("dibSize_Anchor.Dock"), System.Windows.Forms.DockStyle)
        Me.dibSize_Anchor.Enabled = CType(resources.GetObject("dibSize_Anchor.Enabled"), Boolean)
        Me.dibSize_Anchor.Font = CType(resources.GetObject("dibSize_Anchor.Font"), System.Drawing.Font)
        Me.dibSize_Anchor.ImeMode = CType(resources.GetObject("dibSize_Anchor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.dibSize_Anchor.Location = CType(resources.GetObject("dibSize_Anchor.Location"), System.Drawing.Point)
        Me.dibSize_Anchor.Name = "dibSize_Anchor"
        Me.dibSize_Anchor.RightToLeft = CType(resources.GetObject("dibSize_Anchor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.dibSize_Anchor.Size = CType(resources.GetObject("dibSize_Anchor.Size"), System.Drawing.Size)
        Me.dibSize_Anchor.TabIndex = CType(resources.GetObject("dibSize_Anchor.TabIndex"), Integer)
        Me.totGeneral.SetToolTip(Me.dibSize_Anchor, resources.GetString("dibSize_Anchor.ToolTip"))
        Me.dibSize_Anchor.Visible = CType(resources.GetObject("dibSize_Anchor.Visible"), Boolean)
        '
        'lbSize_CanvasSizeAnchor
        '
        Me.lbSize_CanvasSizeAnchor.AccessibleDescription = resources.GetString("lbSize_CanvasSizeAnchor.AccessibleDescription")
        Me.lbSize_CanvasSizeAnchor.AccessibleName = resources.GetString("lbSize_CanvasSizeAnchor.AccessibleName")
        Me.lbSize_CanvasSizeAnchor.Anchor = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbSize_CanvasSizeAnchor.AutoSize = CType(resources.GetObject("lbSize_CanvasSizeAnchor.AutoSize"), Boolean)
        Me.lbSize_CanvasSizeAnchor.Dock = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Dock"), System.Windows.Forms.DockStyle)
        Me.lbSize_CanvasSizeAnchor.Enabled = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Enabled"), Boolean)
        Me.lbSize_CanvasSizeAnchor.Font = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Font"), System.Drawing.Font)
        Me.lbSize_CanvasSizeAnchor.Image = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Image"), System.Drawing.Image)
        Me.lbSize_CanvasSizeAnchor.ImageAlign = CType(resources.GetObject("lbSize_CanvasSizeAnchor.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbSize_CanvasSizeAnchor.ImageIndex = CType(resources.GetObject("lbSize_CanvasSizeAnchor.ImageIndex"), Integer)
        Me.lbSize_CanvasSizeAnchor.ImeMode = CType(resources.GetObject("lbSize_CanvasSizeAnchor.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbSize_CanvasSizeAnchor.Location = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Location"), System.Drawing.Point)
        Me.lbSize_CanvasSizeAnchor.Name = "lbSize_CanvasSizeAnchor"
        Me.lbSize_CanvasSizeAnchor.RightToLeft = CType(resources.GetObject("lbSize_CanvasSizeAnchor.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbSize_CanvasSizeAnchor.Size = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Size"), System.Drawing.Size)
        Me.lbSize_CanvasSizeAnchor.TabIndex = CType(resources.GetObject("lbSize_CanvasSizeAnchor.TabIndex"), Integer)
        Me.lbSize_CanvasSizeAnchor.Text = resources.GetString("lbSize_CanvasSizeAnchor.Text")
        Me.lbSize_CanvasSizeAnchor.TextAlign = CType(resources.GetObject("lbSize_CanvasSizeAnchor.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lbSize_CanvasSizeAnchor, resources.GetString("lbSize_CanvasSizeAnchor.ToolTip"))
        Me.lbSize_CanvasSizeAnchor.Visible = CType(resources.GetObject("lbSize_CanvasSizeAnchor.Visible"), Boolean)
        '
        'chkSize_CanvasSize_LockAspectRatio
        '
        Me.chkSize_CanvasSize_LockAspectRatio.AccessibleDescription = resources.GetString("chkSize_CanvasSize_LockAspectRatio.AccessibleDescription")
        Me.chkSize_CanvasSize_LockAspectRatio.AccessibleName = resources.GetString("chkSize_CanvasSize_LockAspectRatio.AccessibleName")
        Me.chkSize_CanvasSize_LockAspectRatio.Anchor = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkSize_CanvasSize_LockAspectRatio.Appearance = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Appearance"), System.Windows.Forms.Appearance)
        Me.chkSize_CanvasSize_LockAspectRatio.BackgroundImage = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.BackgroundImage"), System.Drawing.Image)
        Me.chkSize_CanvasSize_LockAspectRatio.CheckAlign = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkSize_CanvasSize_LockAspectRatio.Dock = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Dock"), System.Windows.Forms.DockStyle)
        Me.chkSize_CanvasSize_LockAspectRatio.Enabled = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Enabled"), Boolean)
        Me.chkSize_CanvasSize_LockAspectRatio.FlatStyle = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkSize_CanvasSize_LockAspectRatio.Font = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Font"), System.Drawing.Font)
        Me.chkSize_CanvasSize_LockAspectRatio.Image = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Image"), System.Drawing.Image)
        Me.chkSize_CanvasSize_LockAspectRatio.ImageAlign = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkSize_CanvasSize_LockAspectRatio.ImageIndex = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.ImageIndex"), Integer)
        Me.chkSize_CanvasSize_LockAspectRatio.ImeMode = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkSize_CanvasSize_LockAspectRatio.Location = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Location"), System.Drawing.Point)
        Me.chkSize_CanvasSize_LockAspectRatio.Name = "chkSize_CanvasSize_LockAspectRatio"
        Me.chkSize_CanvasSize_LockAspectRatio.RightToLeft = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkSize_CanvasSize_LockAspectRatio.Size = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Size"), System.Drawing.Size)
        Me.chkSize_CanvasSize_LockAspectRatio.TabIndex = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.TabIndex"), Integer)
        Me.chkSize_CanvasSize_LockAspectRatio.Text = resources.GetString("chkSize_CanvasSize_LockAspectRatio.Text")
        Me.chkSize_CanvasSize_LockAspectRatio.TextAlign = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.chkSize_CanvasSize_LockAspectRatio, resources.GetString("chkSize_CanvasSize_LockAspectRatio.ToolTip"))
        Me.chkSize_CanvasSize_LockAspectRatio.Visible = CType(resources.GetObject("chkSize_CanvasSize_LockAspectRatio.Visible"), Boolean)
        '
        'lblSize_CanvasSizeWidth
        '
        Me.lblSize_CanvasSizeWidth.AccessibleDescription = resources.GetString("lblSize_CanvasSizeWidth.AccessibleDescription")
        Me.lblSize_CanvasSizeWidth.AccessibleName = resources.GetString("lblSize_CanvasSizeWidth.AccessibleName")
        Me.lblSize_CanvasSizeWidth.Anchor = CType(resources.GetObject("lblSize_CanvasSizeWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_CanvasSizeWidth.AutoSize = CType(resources.GetObject("lblSize_CanvasSizeWidth.AutoSize"), Boolean)
        Me.lblSize_CanvasSizeWidth.Dock = CType(resources.GetObject("lblSize_CanvasSizeWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_CanvasSizeWidth.Enabled = CType(resources.GetObject("lblSize_CanvasSizeWidth.Enabled"), Boolean)
        Me.lblSize_CanvasSizeWidth.Font = CType(resources.GetObject("lblSize_CanvasSizeWidth.Font"), System.Drawing.Font)
        Me.lblSize_CanvasSizeWidth.Image = CType(resources.GetObject("lblSize_CanvasSizeWidth.Image"), System.Drawing.Image)
        Me.lblSize_CanvasSizeWidth.ImageAlign = CType(resources.GetObject("lblSize_CanvasSizeWidth.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_CanvasSizeWidth.ImageIndex = CType(resources.GetObject("lblSize_CanvasSizeWidth.ImageIndex"), Integer)
        Me.lblSize_CanvasSizeWidth.ImeMode = CType(resources.GetObject("lblSize_CanvasSizeWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_CanvasSizeWidth.Location = CType(resources.GetObject("lblSize_CanvasSizeWidth.Location"), System.Drawing.Point)
        Me.lblSize_CanvasSizeWidth.Name = "lblSize_CanvasSizeWidth"
        Me.lblSize_CanvasSizeWidth.RightToLeft = CType(resources.GetObject("lblSize_CanvasSizeWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_CanvasSizeWidth.Size = CType(resources.GetObject("lblSize_CanvasSizeWidth.Size"), System.Drawing.Size)
        Me.lblSize_CanvasSizeWidth.TabIndex = CType(resources.GetObject("lblSize_CanvasSizeWidth.TabIndex"), Integer)
        Me.lblSize_CanvasSizeWidth.Text = resources.GetString("lblSize_CanvasSizeWidth.Text")
        Me.lblSize_CanvasSizeWidth.TextAlign = CType(resources.GetObject("lblSize_CanvasSizeWidth.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_CanvasSizeWidth, resources.GetString("lblSize_CanvasSizeWidth.ToolTip"))
        Me.lblSize_CanvasSizeWidth.Visible = CType(resources.GetObject("lblSize_CanvasSizeWidth.Visible"), Boolean)
        '
        'lblSize_CanvasSizeHeight
        '
        Me.lblSize_CanvasSizeHeight.AccessibleDescription = resources.GetString("lblSize_CanvasSizeHeight.AccessibleDescription")
        Me.lblSize_CanvasSizeHeight.AccessibleName = resources.GetString("lblSize_CanvasSizeHeight.AccessibleName")
        Me.lblSize_CanvasSizeHeight.Anchor = CType(resources.GetObject("lblSize_CanvasSizeHeight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_CanvasSizeHeight.AutoSize = CType(resources.GetObject("lblSize_CanvasSizeHeight.AutoSize"), Boolean)
        Me.lblSize_CanvasSizeHeight.Dock = CType(resources.GetObject("lblSize_CanvasSizeHeight.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_CanvasSizeHeight.Enabled = CType(resources.GetObject("lblSize_CanvasSizeHeight.Enabled"), Boolean)
        Me.lblSize_CanvasSizeHeight.Font = CType(resources.GetObject("lblSize_CanvasSizeHeight.Font"), System.Drawing.Font)
        Me.lblSize_CanvasSizeHeight.Image = CType(resources.GetObject("lblSize_CanvasSizeHeight.Image"), System.Drawing.Image)
        Me.lblSize_CanvasSizeHeight.ImageAlign = CType(resources.GetObject("lblSize_CanvasSizeHeight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_CanvasSizeHeight.ImageIndex = CType(resources.GetObject("lblSize_CanvasSizeHeight.ImageIndex"), Integer)
        Me.lblSize_CanvasSizeHeight.ImeMode = CType(resources.GetObject("lblSize_CanvasSizeHeight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_CanvasSizeHeight.Location = CType(resources.GetObject("lblSize_CanvasSizeHeight.Location"), System.Drawing.Point)
        Me.lblSize_CanvasSizeHeight.Name = "lblSize_CanvasSizeHeight"
        Me.lblSize_CanvasSizeHeight.RightToLeft = CType(resources.GetObject("lblSize_CanvasSizeHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_CanvasSizeHeight.Size = CType(resources.GetObject("lblSize_CanvasSizeHeight.Size"), System.Drawing.Size)
        Me.lblSize_CanvasSizeHeight.TabIndex = CType(resources.GetObject("lblSize_CanvasSizeHeight.TabIndex"), Integer)
        Me.lblSize_CanvasSizeHeight.Text = resources.GetString("lblSize_CanvasSizeHeight.Text")
        Me.lblSize_CanvasSizeHeight.TextAlign = CType(resources.GetObject("lblSize_CanvasSizeHeight.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_CanvasSizeHeight, resources.GetString("lblSize_CanvasSizeHeight.ToolTip"))
        Me.lblSize_CanvasSizeHeight.Visible = CType(resources.GetObject("lblSize_CanvasSizeHeight.Visible"), Boolean)
        '
        'btnSize_CanvasSize
        '
        Me.btnSize_CanvasSize.AccessibleDescription = resources.GetString("btnSize_CanvasSize.AccessibleDescription")
        Me.btnSize_CanvasSize.AccessibleName = resources.GetString("btnSize_CanvasSize.AccessibleName")
        Me.btnSize_CanvasSize.Anchor = CType(resources.GetObject("btnSize_CanvasSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSize_CanvasSize.BackgroundImage = CType(resources.GetObject("btnSize_CanvasSize.BackgroundImage"), System.Drawing.Image)
        Me.btnSize_CanvasSize.Dock = CType(resources.GetObject("btnSize_CanvasSize.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSize_CanvasSize.Enabled = CType(resources.GetObject("btnSize_CanvasSize.Enabled"), Boolean)
        Me.btnSize_CanvasSize.FlatStyle = CType(resources.GetObject("btnSize_CanvasSize.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSize_CanvasSize.Font = CType(resources.GetObject("btnSize_CanvasSize.Font"), System.Drawing.Font)
        Me.btnSize_CanvasSize.Image = CType(resources.GetObject("btnSize_CanvasSize.Image"), System.Drawing.Image)
        Me.btnSize_CanvasSize.ImageAlign = CType(resources.GetObject("btnSize_CanvasSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSize_CanvasSize.ImageIndex = CType(resources.GetObject("btnSize_CanvasSize.ImageIndex"), Integer)
        Me.btnSize_CanvasSize.ImeMode = CType(resources.GetObject("btnSize_CanvasSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSize_CanvasSize.Location = CType(resources.GetObject("btnSize_CanvasSize.Location"), System.Drawing.Point)
        Me.btnSize_CanvasSize.Name = "btnSize_CanvasSize"
        Me.btnSize_CanvasSize.RightToLeft = CType(resources.GetObject("btnSize_CanvasSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSize_CanvasSize.Size = CType(resources.GetObject("btnSize_CanvasSize.Size"), System.Drawing.Size)
        Me.btnSize_CanvasSize.TabIndex = CType(resources.GetObject("btnSize_CanvasSize.TabIndex"), Integer)
        Me.btnSize_CanvasSize.Text = resources.GetString("btnSize_CanvasSize.Text")
        Me.btnSize_CanvasSize.TextAlign = CType(resources.GetObject("btnSize_CanvasSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnSize_CanvasSize, resources.GetString("btnSize_CanvasSize.ToolTip"))
        Me.btnSize_CanvasSize.Visible = CType(resources.GetObject("btnSize_CanvasSize.Visible"), Boolean)
        '
        'lblSize_CanvasSizeTitle
        '
        Me.lblSize_CanvasSizeTitle.AccessibleDescription = resources.GetString("lblSize_CanvasSizeTitle.AccessibleDescription")
        Me.lblSize_CanvasSizeTitle.AccessibleName = resources.GetString("lblSize_CanvasSizeTitle.AccessibleName")
        Me.lblSize_CanvasSizeTitle.Anchor = CType(resources.GetObject("lblSize_CanvasSizeTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_CanvasSizeTitle.AutoSize = CType(resources.GetObject("lblSize_CanvasSizeTitle.AutoSize"), Boolean)
        Me.lblSize_CanvasSizeTitle.Dock = CType(resources.GetObject("lblSize_CanvasSizeTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_CanvasSizeTitle.Enabled = CType(resources.GetObject("lblSize_CanvasSizeTitle.Enabled"), Boolean)
        Me.lblSize_CanvasSizeTitle.Font = CType(resources.GetObject("lblSize_CanvasSizeTitle.Font"), System.Drawing.Font)
        Me.lblSize_CanvasSizeTitle.Image = CType(resources.GetObject("lblSize_CanvasSizeTitle.Image"), System.Drawing.Image)
        Me.lblSize_CanvasSizeTitle.ImageAlign = CType(resources.GetObject("lblSize_CanvasSizeTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_CanvasSizeTitle.ImageIndex = CType(resources.GetObject("lblSize_CanvasSizeTitle.ImageIndex"), Integer)
        Me.lblSize_CanvasSizeTitle.ImeMode = CType(resources.GetObject("lblSize_CanvasSizeTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_CanvasSizeTitle.Location = CType(resources.GetObject("lblSize_CanvasSizeTitle.Location"), System.Drawing.Point)
        Me.lblSize_CanvasSizeTitle.Name = "lblSize_CanvasSizeTitle"
        Me.lblSize_CanvasSizeTitle.RightToLeft = CType(resources.GetObject("lblSize_CanvasSizeTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_CanvasSizeTitle.Size = CType(resources.GetObject("lblSize_CanvasSizeTitle.Size"), System.Drawing.Size)
        Me.lblSize_CanvasSizeTitle.TabIndex = CType(resources.GetObject("lblSize_CanvasSizeTitle.TabIndex"), Integer)
        Me.lblSize_CanvasSizeTitle.Text = resources.GetString("lblSize_CanvasSizeTitle.Text")
        Me.lblSize_CanvasSizeTitle.TextAlign = CType(resources.GetObject("lblSize_CanvasSizeTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_CanvasSizeTitle, resources.GetString("lblSize_CanvasSizeTitle.ToolTip"))
        Me.lblSize_CanvasSizeTitle.Visible = CType(resources.GetObject("lblSize_CanvasSizeTitle.Visible"), Boolean)
        '
        'grbSize_ImageSize
        '
        Me.grbSize_ImageSize.AccessibleDescription = resources.GetString("grbSize_ImageSize.AccessibleDescription")
        Me.grbSize_ImageSize.AccessibleName = resources.GetString("grbSize_ImageSize.AccessibleName")
        Me.grbSize_ImageSize.Anchor = CType(resources.GetObject("grbSize_ImageSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbSize_ImageSize.BackgroundImage = CType(resources.GetObject("grbSize_ImageSize.BackgroundImage"), System.Drawing.Image)
        Me.grbSize_ImageSize.Controls.Add(Me.grbSize_OriginalSize)
        Me.grbSize_ImageSize.Controls.Add(Me.grbSize_NewSize)
        Me.grbSize_ImageSize.Controls.Add(Me.lblSize_ImageSizeTitle)
        Me.grbSize_ImageSize.Controls.Add(Me.btnSize_ImageSize)
        Me.grbSize_ImageSize.Dock = CType(resources.GetObject("grbSize_ImageSize.Dock"), System.Windows.Forms.DockStyle)
        Me.grbSize_ImageSize.Enabled = CType(resources.GetObject("grbSize_ImageSize.Enabled"), Boolean)
        Me.grbSize_ImageSize.Font = CType(resources.GetObject("grbSize_ImageSize.Font"), System.Drawing.Font)
        Me.grbSize_ImageSize.ImeMode = CType(resources.GetObject("grbSize_ImageSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbSize_ImageSize.Location = CType(resources.GetObject("grbSize_ImageSize.Location"), System.Drawing.Point)
        Me.grbSize_ImageSize.Name = "grbSize_ImageSize"
        Me.grbSize_ImageSize.RightToLeft = CType(resources.GetObject("grbSize_ImageSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbSize_ImageSize.Size = CType(resources.GetObject("grbSize_ImageSize.Size"), System.Drawing.Size)
        Me.grbSize_ImageSize.TabIndex = CType(resources.GetObject("grbSize_ImageSize.TabIndex"), Integer)
        Me.grbSize_ImageSize.TabStop = False
        Me.grbSize_ImageSize.Text = resources.GetString("grbSize_ImageSize.Text")
        Me.totGeneral.SetToolTip(Me.grbSize_ImageSize, resources.GetString("grbSize_ImageSize.ToolTip"))
        Me.grbSize_ImageSize.Visible = CType(resources.GetObject("grbSize_ImageSize.Visible"), Boolean)
        '
        'grbSize_OriginalSize
        '
        Me.grbSize_OriginalSize.AccessibleDescription = resources.GetString("grbSize_OriginalSize.AccessibleDescription")
        Me.grbSize_OriginalSize.AccessibleName = resources.GetString("grbSize_OriginalSize.AccessibleName")
        Me.grbSize_OriginalSize.Anchor = CType(resources.GetObject("grbSize_OriginalSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbSize_OriginalSize.BackgroundImage = CType(resources.GetObject("grbSize_OriginalSize.BackgroundImage"), System.Drawing.Image)
        Me.grbSize_OriginalSize.Controls.Add(Me.lblgeSize_Image_HArrow)
        Me.grbSize_OriginalSize.Controls.Add(Me.lblSize_ImageSize_CurrentWidth)
        Me.grbSize_OriginalSize.Controls.Add(Me.lblSize_ImageSize_CurrentHeight)
        Me.grbSize_OriginalSize.Controls.Add(Me.lblSize_Image_WArrow)
        Me.grbSize_OriginalSize.Dock = CType(resources.GetObject("grbSize_OriginalSize.Dock"), System.Windows.Forms.DockStyle)
        Me.grbSize_OriginalSize.Enabled = CType(resources.GetObject("grbSize_OriginalSize.Enabled"), Boolean)
        Me.grbSize_OriginalSize.Font = CType(resources.GetObject("grbSize_OriginalSize.Font"), System.Drawing.Font)
        Me.grbSize_OriginalSize.ImeMode = CType(resources.GetObject("grbSize_OriginalSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbSize_OriginalSize.Location = CType(resources.GetObject("grbSize_OriginalSize.Location"), System.Drawing.Point)
        Me.grbSize_OriginalSize.Name = "grbSize_OriginalSize"
        Me.grbSize_OriginalSize.RightToLeft = CType(resources.GetObject("grbSize_OriginalSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbSize_OriginalSize.Size = CType(resources.GetObject("grbSize_OriginalSize.Size"), System.Drawing.Size)
        Me.grbSize_OriginalSize.TabIndex = CType(resources.GetObject("grbSize_OriginalSize.TabIndex"), Integer)
        Me.grbSize_OriginalSize.TabStop = False
        Me.grbSize_OriginalSize.Text = resources.GetString("grbSize_OriginalSize.Text")
        Me.totGeneral.SetToolTip(Me.grbSize_OriginalSize, resources.GetString("grbSize_OriginalSize.ToolTip"))
        Me.grbSize_OriginalSize.Visible = CType(resources.GetObject("grbSize_OriginalSize.Visible"), Boolean)
        '
        'lblgeSize_Image_HArrow
        '
        Me.lblgeSize_Image_HArrow.AccessibleDescription = resources.GetString("lblgeSize_Image_HArrow.AccessibleDescription")
        Me.lblgeSize_Image_HArrow.AccessibleName = resources.GetString("lblgeSize_Image_HArrow.AccessibleName")
        Me.lblgeSize_Image_HArrow.Anchor = CType(resources.GetObject("lblgeSize_Image_HArrow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblgeSize_Image_HArrow.AutoSize = CType(resources.GetObject("lblgeSize_Image_HArrow.AutoSize"), Boolean)
        Me.lblgeSize_Image_HArrow.Dock = CType(resources.GetObject("lblgeSize_Image_HArrow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblgeSize_Image_HArrow.Enabled = CType(resources.GetObject("lblgeSize_Image_HArrow.Enabled"), Boolean)
        Me.lblgeSize_Image_HArrow.Font = CType(resources.GetObject("lblgeSize_Image_HArrow.Font"), System.Drawing.Font)
        Me.lblgeSize_Image_HArrow.Image = CType(resources.GetObject("lblgeSize_Image_HArrow.Image"), System.Drawing.Image)
        Me.lblgeSize_Image_HArrow.ImageAlign = CType(resources.GetObject("lblgeSize_Image_HArrow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblgeSize_Image_HArrow.ImageIndex = CType(resources.GetObject("lblgeSize_Image_HArrow.ImageIndex"), Integer)
        Me.lblgeSize_Image_HArrow.ImageList = Me.imlImage
        Me.lblgeSize_Image_HArrow.ImeMode = CType(resources.GetObject("lblgeSize_Image_HArrow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblgeSize_Image_HArrow.Location = CType(resources.GetObject("lblgeSize_Image_HArrow.Location"), System.Drawing.Point)
        Me.lblgeSize_Image_HArrow.Name = "lblgeSize_Image_HArrow"
        Me.lblgeSize_Image_HArrow.RightToLeft = CType(resources.GetObject("lblgeSize_Image_HArrow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblgeSize_Image_HArrow.Size = CType(resources.GetObject("lblgeSize_Image_HArrow.Size"), System.Drawing.Size)
        Me.lblgeSize_Image_HArrow.TabIndex = CType(resources.GetObject("lblgeSize_Image_HArrow.TabIndex"), Integer)
        Me.lblgeSize_Image_HArrow.Text = resources.GetString("lblgeSize_Image_HArrow.Text")
        Me.lblgeSize_Image_HArrow.TextAlign = CType(resources.GetObject("lblgeSize_Image_HArrow.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblgeSize_Image_HArrow, resources.GetString("lblgeSize_Image_HArrow.ToolTip"))
        Me.lblgeSize_Image_HArrow.Visible = CType(resources.GetObject("lblgeSize_Image_HArrow.Visible"), Boolean)
        '
        'lblSize_ImageSize_CurrentWidth
        '
        Me.lblSize_ImageSize_CurrentWidth.AccessibleDescription = resources.GetString("lblSize_ImageSize_CurrentWidth.AccessibleDescription")
        Me.lblSize_ImageSize_CurrentWidth.AccessibleName = resources.GetString("lblSize_ImageSize_CurrentWidth.AccessibleName")
        Me.lblSize_ImageSize_CurrentWidth.Anchor = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_ImageSize_CurrentWidth.AutoSize = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.AutoSize"), Boolean)
        Me.lblSize_ImageSize_CurrentWidth.Dock = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_ImageSize_CurrentWidth.Enabled = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Enabled"), Boolean)
        Me.lblSize_ImageSize_CurrentWidth.Font = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Font"), System.Drawing.Font)
        Me.lblSize_ImageSize_CurrentWidth.Image = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Image"), System.Drawing.Image)
        Me.lblSize_ImageSize_CurrentWidth.ImageAlign = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_ImageSize_CurrentWidth.ImageIndex = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.ImageIndex"), Integer)
        Me.lblSize_ImageSize_CurrentWidth.ImeMode = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_ImageSize_CurrentWidth.Location = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Location"), System.Drawing.Point)
        Me.lblSize_ImageSize_CurrentWidth.Name = "lblSize_ImageSize_CurrentWidth"
        Me.lblSize_ImageSize_CurrentWidth.RightToLeft = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_ImageSize_CurrentWidth.Size = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Size"), System.Drawing.Size)
        Me.lblSize_ImageSize_CurrentWidth.TabIndex = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.TabIndex"), Integer)
        Me.lblSize_ImageSize_CurrentWidth.Text = resources.GetString("lblSize_ImageSize_CurrentWidth.Text")
        Me.lblSize_ImageSize_CurrentWidth.TextAlign = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_ImageSize_CurrentWidth, resources.GetString("lblSize_ImageSize_CurrentWidth.ToolTip"))
        Me.lblSize_ImageSize_CurrentWidth.Visible = CType(resources.GetObject("lblSize_ImageSize_CurrentWidth.Visible"), Boolean)
        '
        'lblSize_ImageSize_CurrentHeight
        '
        Me.lblSize_ImageSize_CurrentHeight.AccessibleDescription = resources.GetString("lblSize_ImageSize_CurrentHeight.AccessibleDescription")
        Me.lblSize_ImageSize_CurrentHeight.AccessibleName = resources.GetString("lblSize_ImageSize_CurrentHeight.AccessibleName")
        Me.lblSize_ImageSize_CurrentHeight.Anchor = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_ImageSize_CurrentHeight.AutoSize = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.AutoSize"), Boolean)
        Me.lblSize_ImageSize_CurrentHeight.Dock = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_ImageSize_CurrentHeight.Enabled = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Enabled"), Boolean)
        Me.lblSize_ImageSize_CurrentHeight.Font = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Font"), System.Drawing.Font)
        Me.lblSize_ImageSize_CurrentHeight.Image = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Image"), System.Drawing.Image)
        Me.lblSize_ImageSize_CurrentHeight.ImageAlign = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_ImageSize_CurrentHeight.ImageIndex = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.ImageIndex"), Integer)
        Me.lblSize_ImageSize_CurrentHeight.ImeMode = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_ImageSize_CurrentHeight.Location = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Location"), System.Drawing.Point)
        Me.lblSize_ImageSize_CurrentHeight.Name = "lblSize_ImageSize_CurrentHeight"
        Me.lblSize_ImageSize_CurrentHeight.RightToLeft = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_ImageSize_CurrentHeight.Size = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Size"), System.Drawing.Size)
        Me.lblSize_ImageSize_CurrentHeight.TabIndex = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.TabIndex"), Integer)
        Me.lblSize_ImageSize_CurrentHeight.Text = resources.GetString("lblSize_ImageSize_CurrentHeight.Text")
        Me.lblSize_ImageSize_CurrentHeight.TextAlign = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_ImageSize_CurrentHeight, resources.GetString("lblSize_ImageSize_CurrentHeight.ToolTip"))
        Me.lblSize_ImageSize_CurrentHeight.Visible = CType(resources.GetObject("lblSize_ImageSize_CurrentHeight.Visible"), Boolean)
        '
        'lblSize_Image_WArrow
        '
        Me.lblSize_Image_WArrow.AccessibleDescription = resources.GetString("lblSize_Image_WArrow.AccessibleDescription")
        Me.lblSize_Image_WArrow.AccessibleName = resources.GetString("lblSize_Image_WArrow.AccessibleName")
        Me.lblSize_Image_WArrow.Anchor = CType(resources.GetObject("lblSize_Image_WArrow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_Image_WArrow.AutoSize = CType(resources.GetObject("lblSize_Image_WArrow.AutoSize"), Boolean)
        Me.lblSize_Image_WArrow.Dock = CType(resources.GetObject("lblSize_Image_WArrow.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_Image_WArrow.Enabled = CType(resources.GetObject("lblSize_Image_WArrow.Enabled"), Boolean)
        Me.lblSize_Image_WArrow.Font = CType(resources.GetObject("lblSize_Image_WArrow.Font"), System.Drawing.Font)
        Me.lblSize_Image_WArrow.Image = CType(resources.GetObject("lblSize_Image_WArrow.Image"), System.Drawing.Image)
        Me.lblSize_Image_WArrow.ImageAlign = CType(resources.GetObject("lblSize_Image_WArrow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_Image_WArrow.ImageIndex = CType(resources.GetObject("lblSize_Image_WArrow.ImageIndex"), Integer)
        Me.lblSize_Image_WArrow.ImageList = Me.imlImage
        Me.lblSize_Image_WArrow.ImeMode = CType(resources.GetObject("lblSize_Image_WArrow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_Image_WArrow.Location = CType(resources.GetObject("lblSize_Image_WArrow.Location"), System.Drawing.Point)
        Me.lblSize_Image_WArrow.Name = "lblSize_Image_WArrow"
        Me.lblSize_Image_WArrow.RightToLeft = CType(resources.GetObject("lblSize_Image_WArrow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_Image_WArrow.Size = CType(resources.GetObject("lblSize_Image_WArrow.Size"), System.Drawing.Size)
        Me.lblSize_Image_WArrow.TabIndex = CType(resources.GetObject("lblSize_Image_WArrow.TabIndex"), Integer)
        Me.lblSize_Image_WArrow.Text = resources.GetString("lblSize_Image_WArrow.Text")
        Me.lblSize_Image_WArrow.TextAlign = CType(resources.GetObject("lblSize_Image_WArrow.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_Image_WArrow, resources.GetString("lblSize_Image_WArrow.ToolTip"))
        Me.lblSize_Image_WArrow.Visible = CType(resources.GetObject("lblSize_Image_WArrow.Visible"), Boolean)
        '
        'grbSize_NewSize
        '
        Me.grbSize_NewSize.AccessibleDescription = resources.GetString("grbSize_NewSize.AccessibleDescription")
        Me.grbSize_NewSize.AccessibleName = resources.GetString("grbSize_NewSize.AccessibleName")
        Me.grbSize_NewSize.Anchor = CType(resources.GetObject("grbSize_NewSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbSize_NewSize.BackgroundImage = CType(resources.GetObject("grbSize_NewSize.BackgroundImage"), System.Drawing.Image)
        Me.grbSize_NewSize.Controls.Add(Me.cobSize_ImageWidth)
        Me.grbSize_NewSize.Controls.Add(Me.chkSize_ImageSize_LockAspectRatio)
        Me.grbSize_NewSize.Controls.Add(Me.cobSize_ImageHeight)
        Me.grbSize_NewSize.Controls.Add(Me.lblSize_ImageSizeWidth)
        Me.grbSize_NewSize.Controls.Add(Me.lblSize_ImageSizeHeight)
        Me.grbSize_NewSize.Dock = CType(resources.GetObject("grbSize_NewSize.Dock"), System.Windows.Forms.DockStyle)
        Me.grbSize_NewSize.Enabled = CType(resources.GetObject("grbSize_NewSize.Enabled"), Boolean)
        Me.grbSize_NewSize.Font = CType(resources.GetObject("grbSize_NewSize.Font"), System.Drawing.Font)
        Me.grbSize_NewSize.ImeMode = CType(resources.GetObject("grbSize_NewSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbSize_NewSize.Location = CType(resources.GetObject("grbSize_NewSize.Location"), System.Drawing.Point)
        Me.grbSize_NewSize.Name = "grbSize_NewSize"
        Me.grbSize_NewSize.RightToLeft = CType(resources.GetObject("grbSize_NewSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbSize_NewSize.Size = CType(resources.GetObject("grbSize_NewSize.Size"), System.Drawing.Size)
        Me.grbSize_NewSize.TabIndex = CType(resources.GetObject("grbSize_NewSize.TabIndex"), Integer)
        Me.grbSize_NewSize.TabStop = False
        Me.grbSize_NewSize.Text = resources.GetString("grbSize_NewSize.Text")
        Me.totGeneral.SetToolTip(Me.grbSize_NewSize, resources.GetString("grbSize_NewSize.ToolTip"))
        Me.grbSize_NewSize.Visible = CType(resources.GetObject("grbSize_NewSize.Visible"), Boolean)
        '
        'cobSize_ImageWidth
        '
        Me.cobSize_ImageWidth.AccessibleDescription = resources.GetString("cobSize_ImageWidth.AccessibleDescription")
        Me.cobSize_ImageWidth.AccessibleName = resources.GetString("cobSize_ImageWidth.AccessibleName")
        Me.cobSize_ImageWidth.Anchor = CType(resources.GetObject("cobSize_ImageWidth.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobSize_ImageWidth.BackgroundImage = CType(resources.GetObject("cobSize_ImageWidth.BackgroundImage"), System.Drawing.Image)
        Me.cobSize_ImageWidth.Dock = CType(resources.GetObject("cobSize_ImageWidth.Dock"), System.Windows.Forms.DockStyle)
        Me.cobSize_ImageWidth.Enabled = CType(resources.GetObject("cobSize_ImageWidth.Enabled"), Boolean)
        Me.cobSize_ImageWidth.Font = CType(resources.GetObject("cobSize_ImageWidth.Font"), System.Drawing.Font)
        Me.cobSize_ImageWidth.ImeMode = CType(resources.GetObject("cobSize_ImageWidth.ImeMode"), System.Windows.Forms.ImeMode)
    End Sub
End Class

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart19()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'lblSize_RotateDummy1
        '
        Me.lblSize_RotateDummy1.Anchor = CType(resources.GetObject("lblSize_RotateDummy1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateDummy1.AutoSize = CType(resources.GetObject("lblSize_RotateDummy1.AutoSize"), Boolean)
        Me.lblSize_RotateDummy1.Dock = CType(resources.GetObject("lblSize_RotateDummy1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateDummy1.Enabled = CType(resources.GetObject("lblSize_RotateDummy1.Enabled"), Boolean)
        Me.lblSize_RotateDummy1.Font = CType(resources.GetObject("lblSize_RotateDummy1.Font"), System.Drawing.Font)
        Me.lblSize_RotateDummy1.Image = CType(resources.GetObject("lblSize_RotateDummy1.Image"), System.Drawing.Image)
        Me.lblSize_RotateDummy1.ImageAlign = CType(resources.GetObject("lblSize_RotateDummy1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateDummy1.ImageIndex = CType(resources.GetObject("lblSize_RotateDummy1.ImageIndex"), Integer)
        Me.lblSize_RotateDummy1.ImeMode = CType(resources.GetObject("lblSize_RotateDummy1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateDummy1.Location = CType(resources.GetObject("lblSize_RotateDummy1.Location"), System.Drawing.Point)
        Me.lblSize_RotateDummy1.Name = "lblSize_RotateDummy1"
        Me.lblSize_RotateDummy1.RightToLeft = CType(resources.GetObject("lblSize_RotateDummy1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateDummy1.Size = CType(resources.GetObject("lblSize_RotateDummy1.Size"), System.Drawing.Size)
        Me.lblSize_RotateDummy1.TabIndex = CType(resources.GetObject("lblSize_RotateDummy1.TabIndex"), Integer)
        Me.lblSize_RotateDummy1.Text = resources.GetString("lblSize_RotateDummy1.Text")
        Me.lblSize_RotateDummy1.TextAlign = CType(resources.GetObject("lblSize_RotateDummy1.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateDummy1, resources.GetString("lblSize_RotateDummy1.ToolTip"))
        Me.lblSize_RotateDummy1.Visible = CType(resources.GetObject("lblSize_RotateDummy1.Visible"), Boolean)
        '
        'lblSize_RotateDummy3
        '
        Me.lblSize_RotateDummy3.AccessibleDescription = resources.GetString("lblSize_RotateDummy3.AccessibleDescription")
        Me.lblSize_RotateDummy3.AccessibleName = resources.GetString("lblSize_RotateDummy3.AccessibleName")
        Me.lblSize_RotateDummy3.Anchor = CType(resources.GetObject("lblSize_RotateDummy3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateDummy3.AutoSize = CType(resources.GetObject("lblSize_RotateDummy3.AutoSize"), Boolean)
        Me.lblSize_RotateDummy3.Dock = CType(resources.GetObject("lblSize_RotateDummy3.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateDummy3.Enabled = CType(resources.GetObject("lblSize_RotateDummy3.Enabled"), Boolean)
        Me.lblSize_RotateDummy3.Font = CType(resources.GetObject("lblSize_RotateDummy3.Font"), System.Drawing.Font)
        Me.lblSize_RotateDummy3.Image = CType(resources.GetObject("lblSize_RotateDummy3.Image"), System.Drawing.Image)
        Me.lblSize_RotateDummy3.ImageAlign = CType(resources.GetObject("lblSize_RotateDummy3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateDummy3.ImageIndex = CType(resources.GetObject("lblSize_RotateDummy3.ImageIndex"), Integer)
        Me.lblSize_RotateDummy3.ImeMode = CType(resources.GetObject("lblSize_RotateDummy3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateDummy3.Location = CType(resources.GetObject("lblSize_RotateDummy3.Location"), System.Drawing.Point)
        Me.lblSize_RotateDummy3.Name = "lblSize_RotateDummy3"
        Me.lblSize_RotateDummy3.RightToLeft = CType(resources.GetObject("lblSize_RotateDummy3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateDummy3.Size = CType(resources.GetObject("lblSize_RotateDummy3.Size"), System.Drawing.Size)
        Me.lblSize_RotateDummy3.TabIndex = CType(resources.GetObject("lblSize_RotateDummy3.TabIndex"), Integer)
        Me.lblSize_RotateDummy3.Text = resources.GetString("lblSize_RotateDummy3.Text")
        Me.lblSize_RotateDummy3.TextAlign = CType(resources.GetObject("lblSize_RotateDummy3.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateDummy3, resources.GetString("lblSize_RotateDummy3.ToolTip"))
        Me.lblSize_RotateDummy3.Visible = CType(resources.GetObject("lblSize_RotateDummy3.Visible"), Boolean)
        '
        'lblSize_RotateDummy4
        '
        Me.lblSize_RotateDummy4.AccessibleDescription = resources.GetString("lblSize_RotateDummy4.AccessibleDescription")
        Me.lblSize_RotateDummy4.AccessibleName = resources.GetString("lblSize_RotateDummy4.AccessibleName")
        Me.lblSize_RotateDummy4.Anchor = CType(resources.GetObject("lblSize_RotateDummy4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateDummy4.AutoSize = CType(resources.GetObject("lblSize_RotateDummy4.AutoSize"), Boolean)
        Me.lblSize_RotateDummy4.Dock = CType(resources.GetObject("lblSize_RotateDummy4.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateDummy4.Enabled = CType(resources.GetObject("lblSize_RotateDummy4.Enabled"), Boolean)
        Me.lblSize_RotateDummy4.Font = CType(resources.GetObject("lblSize_RotateDummy4.Font"), System.Drawing.Font)
        Me.lblSize_RotateDummy4.Image = CType(resources.GetObject("lblSize_RotateDummy4.Image"), System.Drawing.Image)
        Me.lblSize_RotateDummy4.ImageAlign = CType(resources.GetObject("lblSize_RotateDummy4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateDummy4.ImageIndex = CType(resources.GetObject("lblSize_RotateDummy4.ImageIndex"), Integer)
        Me.lblSize_RotateDummy4.ImeMode = CType(resources.GetObject("lblSize_RotateDummy4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateDummy4.Location = CType(resources.GetObject("lblSize_RotateDummy4.Location"), System.Drawing.Point)
        Me.lblSize_RotateDummy4.Name = "lblSize_RotateDummy4"
        Me.lblSize_RotateDummy4.RightToLeft = CType(resources.GetObject("lblSize_RotateDummy4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateDummy4.Size = CType(resources.GetObject("lblSize_RotateDummy4.Size"), System.Drawing.Size)
        Me.lblSize_RotateDummy4.TabIndex = CType(resources.GetObject("lblSize_RotateDummy4.TabIndex"), Integer)
        Me.lblSize_RotateDummy4.Text = resources.GetString("lblSize_RotateDummy4.Text")
        Me.lblSize_RotateDummy4.TextAlign = CType(resources.GetObject("lblSize_RotateDummy4.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateDummy4, resources.GetString("lblSize_RotateDummy4.ToolTip"))
        Me.lblSize_RotateDummy4.Visible = CType(resources.GetObject("lblSize_RotateDummy4.Visible"), Boolean)
        '
        'lblSize_RotateDummy2
        '
        Me.lblSize_RotateDummy2.AccessibleDescription = resources.GetString("lblSize_RotateDummy2.AccessibleDescription")
        Me.lblSize_RotateDummy2.AccessibleName = resources.GetString("lblSize_RotateDummy2.AccessibleName")
        Me.lblSize_RotateDummy2.Anchor = CType(resources.GetObject("lblSize_RotateDummy2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateDummy2.AutoSize = CType(resources.GetObject("lblSize_RotateDummy2.AutoSize"), Boolean)
        Me.lblSize_RotateDummy2.Dock = CType(resources.GetObject("lblSize_RotateDummy2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateDummy2.Enabled = CType(resources.GetObject("lblSize_RotateDummy2.Enabled"), Boolean)
        Me.lblSize_RotateDummy2.Font = CType(resources.GetObject("lblSize_RotateDummy2.Font"), System.Drawing.Font)
        Me.lblSize_RotateDummy2.Image = CType(resources.GetObject("lblSize_RotateDummy2.Image"), System.Drawing.Image)
        Me.lblSize_RotateDummy2.ImageAlign = CType(resources.GetObject("lblSize_RotateDummy2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateDummy2.ImageIndex = CType(resources.GetObject("lblSize_RotateDummy2.ImageIndex"), Integer)
        Me.lblSize_RotateDummy2.ImeMode = CType(resources.GetObject("lblSize_RotateDummy2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateDummy2.Location = CType(resources.GetObject("lblSize_RotateDummy2.Location"), System.Drawing.Point)
        Me.lblSize_RotateDummy2.Name = "lblSize_RotateDummy2"
        Me.lblSize_RotateDummy2.RightToLeft = CType(resources.GetObject("lblSize_RotateDummy2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateDummy2.Size = CType(resources.GetObject("lblSize_RotateDummy2.Size"), System.Drawing.Size)
        Me.lblSize_RotateDummy2.TabIndex = CType(resources.GetObject("lblSize_RotateDummy2.TabIndex"), Integer)
        Me.lblSize_RotateDummy2.Text = resources.GetString("lblSize_RotateDummy2.Text")
        Me.lblSize_RotateDummy2.TextAlign = CType(resources.GetObject("lblSize_RotateDummy2.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateDummy2, resources.GetString("lblSize_RotateDummy2.ToolTip"))
        Me.lblSize_RotateDummy2.Visible = CType(resources.GetObject("lblSize_RotateDummy2.Visible"), Boolean)
        '
        'trbSize_RotateDegree
        '
        Me.trbSize_RotateDegree.AccessibleDescription = resources.GetString("trbSize_RotateDegree.AccessibleDescription")
        Me.trbSize_RotateDegree.AccessibleName = resources.GetString("trbSize_RotateDegree.AccessibleName")
        Me.trbSize_RotateDegree.Anchor = CType(resources.GetObject("trbSize_RotateDegree.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.trbSize_RotateDegree.AutoSize = False
        Me.trbSize_RotateDegree.BackColor = System.Drawing.SystemColors.Control
        Me.trbSize_RotateDegree.BackgroundImage = CType(resources.GetObject("trbSize_RotateDegree.BackgroundImage"), System.Drawing.Image)
        Me.trbSize_RotateDegree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.trbSize_RotateDegree.Dock = CType(resources.GetObject("trbSize_RotateDegree.Dock"), System.Windows.Forms.DockStyle)
        Me.trbSize_RotateDegree.Enabled = CType(resources.GetObject("trbSize_RotateDegree.Enabled"), Boolean)
        Me.trbSize_RotateDegree.Font = CType(resources.GetObject("trbSize_RotateDegree.Font"), System.Drawing.Font)
        Me.trbSize_RotateDegree.ImeMode = CType(resources.GetObject("trbSize_RotateDegree.ImeMode"), System.Windows.Forms.ImeMode)
        Me.trbSize_RotateDegree.Location = CType(resources.GetObject("trbSize_RotateDegree.Location"), System.Drawing.Point)
        Me.trbSize_RotateDegree.Maximum = 1800
        Me.trbSize_RotateDegree.Minimum = -1800
        Me.trbSize_RotateDegree.Name = "trbSize_RotateDegree"
        Me.trbSize_RotateDegree.Orientation = CType(resources.GetObject("trbSize_RotateDegree.Orientation"), System.Windows.Forms.Orientation)
        Me.trbSize_RotateDegree.RightToLeft = CType(resources.GetObject("trbSize_RotateDegree.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.trbSize_RotateDegree.Size = CType(resources.GetObject("trbSize_RotateDegree.Size"), System.Drawing.Size)
        Me.trbSize_RotateDegree.TabIndex = CType(resources.GetObject("trbSize_RotateDegree.TabIndex"), Integer)
        Me.trbSize_RotateDegree.Text = resources.GetString("trbSize_RotateDegree.Text")
        Me.trbSize_RotateDegree.TickFrequency = 2
        Me.trbSize_RotateDegree.TickStyle = System.Windows.Forms.TickStyle.None
        Me.totGeneral.SetToolTip(Me.trbSize_RotateDegree, resources.GetString("trbSize_RotateDegree.ToolTip"))
        Me.trbSize_RotateDegree.Visible = CType(resources.GetObject("trbSize_RotateDegree.Visible"), Boolean)
        '
        'nudSize_RotateDegree
        '
        Me.nudSize_RotateDegree.AccessibleDescription = resources.GetString("nudSize_RotateDegree.AccessibleDescription")
        Me.nudSize_RotateDegree.AccessibleName = resources.GetString("nudSize_RotateDegree.AccessibleName")
        Me.nudSize_RotateDegree.Anchor = CType(resources.GetObject("nudSize_RotateDegree.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.nudSize_RotateDegree.DecimalPlaces = 1
        Me.nudSize_RotateDegree.Dock = CType(resources.GetObject("nudSize_RotateDegree.Dock"), System.Windows.Forms.DockStyle)
        Me.nudSize_RotateDegree.Enabled = CType(resources.GetObject("nudSize_RotateDegree.Enabled"), Boolean)
        Me.nudSize_RotateDegree.Font = CType(resources.GetObject("nudSize_RotateDegree.Font"), System.Drawing.Font)
        Me.nudSize_RotateDegree.ImeMode = CType(resources.GetObject("nudSize_RotateDegree.ImeMode"), System.Windows.Forms.ImeMode)
        Me.nudSize_RotateDegree.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudSize_RotateDegree.Location = CType(resources.GetObject("nudSize_RotateDegree.Location"), System.Drawing.Point)
        Me.nudSize_RotateDegree.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudSize_RotateDegree.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.nudSize_RotateDegree.Name = "nudSize_RotateDegree"
        Me.nudSize_RotateDegree.RightToLeft = CType(resources.GetObject("nudSize_RotateDegree.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.nudSize_RotateDegree.Size = CType(resources.GetObject("nudSize_RotateDegree.Size"), System.Drawing.Size)
        Me.nudSize_RotateDegree.TabIndex = CType(resources.GetObject("nudSize_RotateDegree.TabIndex"), Integer)
        Me.nudSize_RotateDegree.TextAlign = CType(resources.GetObject("nudSize_RotateDegree.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.nudSize_RotateDegree.ThousandsSeparator = CType(resources.GetObject("nudSize_RotateDegree.ThousandsSeparator"), Boolean)
        Me.totGeneral.SetToolTip(Me.nudSize_RotateDegree, resources.GetString("nudSize_RotateDegree.ToolTip"))
        Me.nudSize_RotateDegree.UpDownAlign = CType(resources.GetObject("nudSize_RotateDegree.UpDownAlign"), System.Windows.Forms.LeftRightAlignment)
        Me.nudSize_RotateDegree.Visible = CType(resources.GetObject("nudSize_RotateDegree.Visible"), Boolean)
        '
        'lblSize_RotateIcon
        '
        Me.lblSize_RotateIcon.AccessibleDescription = resources.GetString("lblSize_RotateIcon.AccessibleDescription")
        Me.lblSize_RotateIcon.AccessibleName = resources.GetString("lblSize_RotateIcon.AccessibleName")
        Me.lblSize_RotateIcon.Anchor = CType(resources.GetObject("lblSize_RotateIcon.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateIcon.AutoSize = CType(resources.GetObject("lblSize_RotateIcon.AutoSize"), Boolean)
        Me.lblSize_RotateIcon.Dock = CType(resources.GetObject("lblSize_RotateIcon.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateIcon.Enabled = CType(resources.GetObject("lblSize_RotateIcon.Enabled"), Boolean)
        Me.lblSize_RotateIcon.Font = CType(resources.GetObject("lblSize_RotateIcon.Font"), System.Drawing.Font)
        Me.lblSize_RotateIcon.Image = CType(resources.GetObject("lblSize_RotateIcon.Image"), System.Drawing.Image)
        Me.lblSize_RotateIcon.ImageAlign = CType(resources.GetObject("lblSize_RotateIcon.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateIcon.ImageIndex = CType(resources.GetObject("lblSize_RotateIcon.ImageIndex"), Integer)
        Me.lblSize_RotateIcon.ImageList = Me.imlTabControl
        Me.lblSize_RotateIcon.ImeMode = CType(resources.GetObject("lblSize_RotateIcon.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateIcon.Location = CType(resources.GetObject("lblSize_RotateIcon.Location"), System.Drawing.Point)
        Me.lblSize_RotateIcon.Name = "lblSize_RotateIcon"
        Me.lblSize_RotateIcon.RightToLeft = CType(resources.GetObject("lblSize_RotateIcon.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateIcon.Size = CType(resources.GetObject("lblSize_RotateIcon.Size"), System.Drawing.Size)
        Me.lblSize_RotateIcon.TabIndex = CType(resources.GetObject("lblSize_RotateIcon.TabIndex"), Integer)
        Me.lblSize_RotateIcon.Text = resources.GetString("lblSize_RotateIcon.Text")
        Me.lblSize_RotateIcon.TextAlign = CType(resources.GetObject("lblSize_RotateIcon.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateIcon, resources.GetString("lblSize_RotateIcon.ToolTip"))
        Me.lblSize_RotateIcon.Visible = CType(resources.GetObject("lblSize_RotateIcon.Visible"), Boolean)
        '
        'lblSize_RotateTitle
        '
        Me.lblSize_RotateTitle.AccessibleDescription = resources.GetString("lblSize_RotateTitle.AccessibleDescription")
        Me.lblSize_RotateTitle.AccessibleName = resources.GetString("lblSize_RotateTitle.AccessibleName")
        Me.lblSize_RotateTitle.Anchor = CType(resources.GetObject("lblSize_RotateTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_RotateTitle.AutoSize = CType(resources.GetObject("lblSize_RotateTitle.AutoSize"), Boolean)
        Me.lblSize_RotateTitle.Dock = CType(resources.GetObject("lblSize_RotateTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_RotateTitle.Enabled = CType(resources.GetObject("lblSize_RotateTitle.Enabled"), Boolean)
        Me.lblSize_RotateTitle.Font = CType(resources.GetObject("lblSize_RotateTitle.Font"), System.Drawing.Font)
        Me.lblSize_RotateTitle.Image = CType(resources.GetObject("lblSize_RotateTitle.Image"), System.Drawing.Image)
        Me.lblSize_RotateTitle.ImageAlign = CType(resources.GetObject("lblSize_RotateTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_RotateTitle.ImageIndex = CType(resources.GetObject("lblSize_RotateTitle.ImageIndex"), Integer)
        Me.lblSize_RotateTitle.ImeMode = CType(resources.GetObject("lblSize_RotateTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_RotateTitle.Location = CType(resources.GetObject("lblSize_RotateTitle.Location"), System.Drawing.Point)
        Me.lblSize_RotateTitle.Name = "lblSize_RotateTitle"
        Me.lblSize_RotateTitle.RightToLeft = CType(resources.GetObject("lblSize_RotateTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_RotateTitle.Size = CType(resources.GetObject("lblSize_RotateTitle.Size"), System.Drawing.Size)
        Me.lblSize_RotateTitle.TabIndex = CType(resources.GetObject("lblSize_RotateTitle.TabIndex"), Integer)
        Me.lblSize_RotateTitle.Text = resources.GetString("lblSize_RotateTitle.Text")
        Me.lblSize_RotateTitle.TextAlign = CType(resources.GetObject("lblSize_RotateTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_RotateTitle, resources.GetString("lblSize_RotateTitle.ToolTip"))
        Me.lblSize_RotateTitle.Visible = CType(resources.GetObject("lblSize_RotateTitle.Visible"), Boolean)
        '
        'btnSize_Rotate
        '
        Me.btnSize_Rotate.AccessibleDescription = resources.GetString("btnSize_Rotate.AccessibleDescription")
        Me.btnSize_Rotate.AccessibleName = resources.GetString("btnSize_Rotate.AccessibleName")
        Me.btnSize_Rotate.Anchor = CType(resources.GetObject("btnSize_Rotate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnSize_Rotate.BackgroundImage = CType(resources.GetObject("btnSize_Rotate.BackgroundImage"), System.Drawing.Image)
        Me.btnSize_Rotate.Dock = CType(resources.GetObject("btnSize_Rotate.Dock"), System.Windows.Forms.DockStyle)
        Me.btnSize_Rotate.Enabled = CType(resources.GetObject("btnSize_Rotate.Enabled"), Boolean)
        Me.btnSize_Rotate.FlatStyle = CType(resources.GetObject("btnSize_Rotate.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnSize_Rotate.Font = CType(resources.GetObject("btnSize_Rotate.Font"), System.Drawing.Font)
        Me.btnSize_Rotate.Image = CType(resources.GetObject("btnSize_Rotate.Image"), System.Drawing.Image)
        Me.btnSize_Rotate.ImageAlign = CType(resources.GetObject("btnSize_Rotate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnSize_Rotate.ImageIndex = CType(resources.GetObject("btnSize_Rotate.ImageIndex"), Integer)
        Me.btnSize_Rotate.ImeMode = CType(resources.GetObject("btnSize_Rotate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnSize_Rotate.Location = CType(resources.GetObject("btnSize_Rotate.Location"), System.Drawing.Point)
        Me.btnSize_Rotate.Name = "btnSize_Rotate"
        Me.btnSize_Rotate.RightToLeft = CType(resources.GetObject("btnSize_Rotate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnSize_Rotate.Size = CType(resources.GetObject("btnSize_Rotate.Size"), System.Drawing.Size)
        Me.btnSize_Rotate.TabIndex = CType(resources.GetObject("btnSize_Rotate.TabIndex"), Integer)
        Me.btnSize_Rotate.Text = resources.GetString("btnSize_Rotate.Text")
        Me.btnSize_Rotate.TextAlign = CType(resources.GetObject("btnSize_Rotate.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnSize_Rotate, resources.GetString("btnSize_Rotate.ToolTip"))
        Me.btnSize_Rotate.Visible = CType(resources.GetObject("btnSize_Rotate.Visible"), Boolean)
        '
        'palSize_TabButtons
        '
        Me.palSize_TabButtons.AccessibleDescription = resources.GetString("palSize_TabButtons.AccessibleDescription")
        Me.palSize_TabButtons.AccessibleName = resources.GetString("palSize_TabButtons.AccessibleName")
        Me.palSize_TabButtons.Anchor = CType(resources.GetObject("palSize_TabButtons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palSize_TabButtons.AutoScroll = CType(resources.GetObject("palSize_TabButtons.AutoScroll"), Boolean)
        Me.palSize_TabButtons.AutoScrollMargin = CType(resources.GetObject("palSize_TabButtons.AutoScrollMargin"), System.Drawing.Size)
        Me.palSize_TabButtons.AutoScrollMinSize = CType(resources.GetObject("palSize_TabButtons.AutoScrollMinSize"), System.Drawing.Size)
        Me.palSize_TabButtons.BackgroundImage = CType(resources.GetObject("palSize_TabButtons.BackgroundImage"), System.Drawing.Image)
        Me.palSize_TabButtons.Controls.Add(Me.palSize_TabBorder)
        Me.palSize_TabButtons.Dock = CType(resources.GetObject("palSize_TabButtons.Dock"), System.Windows.Forms.DockStyle)
        Me.palSize_TabButtons.DockPadding.Left = 4
        Me.palSize_TabButtons.DockPadding.Right = 2
        Me.palSize_TabButtons.Enabled = CType(resources.GetObject("palSize_TabButtons.Enabled"), Boolean)
        Me.palSize_TabButtons.Font = CType(resources.GetObject("palSize_TabButtons.Font"), System.Drawing.Font)
        Me.palSize_TabButtons.ImeMode = CType(resources.GetObject("palSize_TabButtons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palSize_TabButtons.Location = CType(resources.GetObject("palSize_TabButtons.Location"), System.Drawing.Point)
        Me.palSize_TabButtons.Name = "palSize_TabButtons"
        Me.palSize_TabButtons.RightToLeft = CType(resources.GetObject("palSize_TabButtons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palSize_TabButtons.Size = CType(resources.GetObject("palSize_TabButtons.Size"), System.Drawing.Size)
        Me.palSize_TabButtons.TabIndex = CType(resources.GetObject("palSize_TabButtons.TabIndex"), Integer)
        Me.palSize_TabButtons.Text = resources.GetString("palSize_TabButtons.Text")
        Me.totGeneral.SetToolTip(Me.palSize_TabButtons, resources.GetString("palSize_TabButtons.ToolTip"))
        Me.palSize_TabButtons.Visible = CType(resources.GetObject("palSize_TabButtons.Visible"), Boolean)
        '
        'palSize_TabBorder
        '
        Me.palSize_TabBorder.AccessibleDescription = resources.GetString("palSize_TabBorder.AccessibleDescription")
        Me.palSize_TabBorder.AccessibleName = resources.GetString("palSize_TabBorder.AccessibleName")
        Me.palSize_TabBorder.Anchor = CType(resources.GetObject("palSize_TabBorder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palSize_TabBorder.AutoScroll = CType(resources.GetObject("palSize_TabBorder.AutoScroll"), Boolean)
        Me.palSize_TabBorder.AutoScrollMargin = CType(resources.GetObject("palSize_TabBorder.AutoScrollMargin"), System.Drawing.Size)
        Me.palSize_TabBorder.AutoScrollMinSize = CType(resources.GetObject("palSize_TabBorder.AutoScrollMinSize"), System.Drawing.Size)
        Me.palSize_TabBorder.BackgroundImage = CType(resources.GetObject("palSize_TabBorder.BackgroundImage"), System.Drawing.Image)
        Me.palSize_TabBorder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.palSize_TabBorder.Controls.Add(Me.tabSize)
        Me.palSize_TabBorder.Dock = CType(resources.GetObject("palSize_TabBorder.Dock"), System.Windows.Forms.DockStyle)
        Me.palSize_TabBorder.DockPadding.All = 5
        Me.palSize_TabBorder.Enabled = CType(resources.GetObject("palSize_TabBorder.Enabled"), Boolean)
        Me.palSize_TabBorder.Font = CType(resources.GetObject("palSize_TabBorder.Font"), System.Drawing.Font)
        Me.palSize_TabBorder.ImeMode = CType(resources.GetObject("palSize_TabBorder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palSize_TabBorder.Location = CType(resources.GetObject("palSize_TabBorder.Location"), System.Drawing.Point)
        Me.palSize_TabBorder.Name = "palSize_TabBorder"
        Me.palSize_TabBorder.RightToLeft = CType(resources.GetObject("palSize_TabBorder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palSize_TabBorder.Size = CType(resources.GetObject("palSize_TabBorder.Size"), System.Drawing.Size)
        Me.palSize_TabBorder.TabIndex = CType(resources.GetObject("palSize_TabBorder.TabIndex"), Integer)
        Me.palSize_TabBorder.Text = resources.GetString("palSize_TabBorder.Text")
        Me.totGeneral.SetToolTip(Me.palSize_TabBorder, resources.GetString("palSize_TabBorder.ToolTip"))
        Me.palSize_TabBorder.Visible = CType(resources.GetObject("palSize_TabBorder.Visible"), Boolean)
        '
        'tabSize
        '
        Me.tabSize.AccessibleDescription = resources.GetString("tabSize.AccessibleDescription")
        Me.tabSize.AccessibleName = resources.GetString("tabSize.AccessibleName")
        Me.tabSize.Alignment = CType(resources.GetObject("tabSize.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tabSize.Anchor = CType(resources.GetObject("tabSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabSize.Appearance = CType(resources.GetObject("tabSize.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tabSize.BackgroundImage = CType(resources.GetObject("tabSize.BackgroundImage"), System.Drawing.Image)
        Me.tabSize.Controls.Add(Me.tabSize_ImageSize)
        Me.tabSize.Controls.Add(Me.tabSize_FreeCrop)
        Me.tabSize.Controls.Add(Me.tabSize_CanvasSize)
        Me.tabSize.Controls.Add(Me.tabSize_Rotate)
        Me.tabSize.Dock = CType(resources.GetObject("tabSize.Dock"), System.Windows.Forms.DockStyle)
        Me.tabSize.Enabled = CType(resources.GetObject("tabSize.Enabled"), Boolean)
        Me.tabSize.Font = CType(resources.GetObject("tabSize.Font"), System.Drawing.Font)
        Me.tabSize.HotTrack = True
        Me.tabSize.ImageList = Me.imlTabControl
        Me.tabSize.ImeMode = CType(resources.GetObject("tabSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabSize.ItemSize = CType(resources.GetObject("tabSize.ItemSize"), System.Drawing.Size)
        Me.tabSize.Location = CType(resources.GetObject("tabSize.Location"), System.Drawing.Point)
        Me.tabSize.Multiline = True
        Me.tabSize.Name = "tabSize"
        Me.tabSize.Padding = CType(resources.GetObject("tabSize.Padding"), System.Drawing.Point)
        Me.tabSize.RightToLeft = CType(resources.GetObject("tabSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabSize.SelectedIndex = 0
        Me.tabSize.ShowToolTips = CType(resources.GetObject("tabSize.ShowToolTips"), Boolean)
        Me.tabSize.Size = CType(resources.GetObject("tabSize.Size"), System.Drawing.Size)
        Me.tabSize.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabSize.TabIndex = CType(resources.GetObject("tabSize.TabIndex"), Integer)
        Me.tabSize.Text = resources.GetString("tabSize.Text")
        Me.totGeneral.SetToolTip(Me.tabSize, resources.GetString("tabSize.ToolTip"))
        Me.tabSize.Visible = CType(resources.GetObject("tabSize.Visible"), Boolean)
        '
        'tabSize_ImageSize
        '
        Me.tabSize_ImageSize.AccessibleDescription = resources.GetString("tabSize_ImageSize.AccessibleDescription")
        Me.tabSize_ImageSize.AccessibleName = resources.GetString("tabSize_ImageSize.AccessibleName")
        Me.tabSize_ImageSize.Anchor = CType(resources.GetObject("tabSize_ImageSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabSize_ImageSize.AutoScroll = CType(resources.GetObject("tabSize_ImageSize.AutoScroll"), Boolean)
        Me.tabSize_ImageSize.AutoScrollMargin = CType(resources.GetObject("tabSize_ImageSize.AutoScrollMargin"), System.Drawing.Size)
        Me.tabSize_ImageSize.AutoScrollMinSize = CType(resources.GetObject("tabSize_ImageSize.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabSize_ImageSize.BackgroundImage = CType(resources.GetObject("tabSize_ImageSize.BackgroundImage"), System.Drawing.Image)
        Me.tabSize_ImageSize.Dock = CType(resources.GetObject("tabSize_ImageSize.Dock"), System.Windows.Forms.DockStyle)
        Me.tabSize_ImageSize.Enabled = CType(resources.GetObject("tabSize_ImageSize.Enabled"), Boolean)
        Me.tabSize_ImageSize.Font = CType(resources.GetObject("tabSize_ImageSize.Font"), System.Drawing.Font)
        Me.tabSize_ImageSize.ImageIndex = CType(resources.GetObject("tabSize_ImageSize.ImageIndex"), Integer)
        Me.tabSize_ImageSize.ImeMode = CType(resources.GetObject("tabSize_ImageSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabSize_ImageSize.Location = CType(resources.GetObject("tabSize_ImageSize.Location"), System.Drawing.Point)
        Me.tabSize_ImageSize.Name = "tabSize_ImageSize"
        Me.tabSize_ImageSize.RightToLeft = CType(resources.GetObject("tabSize_ImageSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabSize_ImageSize.Size = CType(resources.GetObject("tabSize_ImageSize.Size"), System.Drawing.Size)
        Me.tabSize_ImageSize.TabIndex = CType(resources.GetObject("tabSize_ImageSize.TabIndex"), Integer)
        Me.tabSize_ImageSize.Text = resources.GetString("tabSize_ImageSize.Text")
        Me.totGeneral.SetToolTip(Me.tabSize_ImageSize, resources.GetString("tabSize_ImageSize.ToolTip"))
        Me.tabSize_ImageSize.ToolTipText = resources.GetString("tabSize_ImageSize.ToolTipText")
        Me.tabSize_ImageSize.Visible = CType(resources.GetObject("tabSize_ImageSize.Visible"), Boolean)
        '
        'tabSize_FreeCrop
        '
        Me.tabSize_FreeCrop.AccessibleDescription = resources.GetString("tabSize_FreeCrop.AccessibleDescription")
        Me.tabSize_FreeCrop.AccessibleName = resources.GetString("tabSize_FreeCrop.AccessibleName")
        Me.tabSize_FreeCrop.Anchor = CType(resources.GetObject("tabSize_FreeCrop.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabSize_FreeCrop.AutoScroll = CType(resources.GetObject("tabSize_FreeCrop.AutoScroll"), Boolean)
        Me.tabSize_FreeCrop.AutoScrollMargin = CType(resources.GetObject("tabSize_FreeCrop.AutoScrollMargin"), System.Drawing.Size)
        Me.tabSize_FreeCrop.AutoScrollMinSize = CType(resources.GetObject("tabSize_FreeCrop.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabSize_FreeCrop.BackgroundImage = CType(resources.GetObject("tabSize_FreeCrop.BackgroundImage"), System.Drawing.Image)
        Me.tabSize_FreeCrop.Dock = CType(resources.GetObject("tabSize_FreeCrop.Dock"), System.Windows.Forms.DockStyle)
        Me.tabSize_FreeCrop.Enabled = CType(resources.GetObject("tabSize_FreeCrop.Enabled"), Boolean)
        Me.tabSize_FreeCrop.Font = CType(resources.GetObject("tabSize_FreeCrop.Font"), System.Drawing.Font)
        Me.tabSize_FreeCrop.ImageIndex = CType(resources.GetObject("tabSize_FreeCrop.ImageIndex"), Integer)
        Me.tabSize_FreeCrop.ImeMode = CType(resources.GetObject("tabSize_FreeCrop.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabSize_FreeCrop.Location = CType(resources.GetObject("tabSize_FreeCrop.Location"), System.Drawing.Point)
        Me.tabSize_FreeCrop.Name = "tabSize_FreeCrop"
        Me.tabSize_FreeCrop.RightToLeft = CType(resources.GetObject("tabSize_FreeCrop.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabSize_FreeCrop.Size = CType(resources.GetObject("tabSize_FreeCrop.Size"), System.Drawing.Size)
        Me.tabSize_FreeCrop.TabIndex = CType(resources.GetObject("tabSize_FreeCrop.TabIndex"), Integer)
        Me.tabSize_FreeCrop.Text = resources.GetString("tabSize_FreeCrop.Text")
        Me.totGeneral.SetToolTip(Me.tabSize_FreeCrop, resources.GetString("tabSize_FreeCrop.ToolTip"))
        Me.tabSize_FreeCrop.ToolTipText = resources.GetString("tabSize_FreeCrop.ToolTipText")
        Me.tabSize_FreeCrop.Visible = CType(resources.GetObject("tabSize_FreeCrop.Visible"), Boolean)
        '
        'tabSize_CanvasSize
        '
        Me.tabSize_CanvasSize.AccessibleDescription = resources.GetString("tabSize_CanvasSize.AccessibleDescription")
        Me.tabSize_CanvasSize.AccessibleName = resources.GetString("tabSize_CanvasSize.AccessibleName")
        Me.tabSize_CanvasSize.Anchor = CType(resources.GetObject("tabSize_CanvasSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabSize_CanvasSize.AutoScroll = CType(resources.GetObject("tabSize_CanvasSize.AutoScroll"), Boolean)
        Me.tabSize_CanvasSize.AutoScrollMargin = CType(resources.GetObject("tabSize_CanvasSize.AutoScrollMargin"), System.Drawing.Size)
        Me.tabSize_CanvasSize.AutoScrollMinSize = CType(resources.GetObject("tabSize_CanvasSize.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabSize_CanvasSize.BackgroundImage = CType(resources.GetObject("tabSize_CanvasSize.BackgroundImage"), System.Drawing.Image)
        Me.tabSize_CanvasSize.Dock = CType(resources.GetObject("tabSize_CanvasSize.Dock"), System.Windows.Forms.DockStyle)
        Me.tabSize_CanvasSize.Enabled = CType(resources.GetObject("tabSize_CanvasSize.Enabled"), Boolean)
        Me.tabSize_CanvasSize.Font = CType(resources.GetObject("tabSize_CanvasSize.Font"), System.Drawing.Font)
        Me.tabSize_CanvasSize.ImageIndex = CType(resources.GetObject("tabSize_CanvasSize.ImageIndex"), Integer)
        Me.tabSize_CanvasSize.ImeMode = CType(resources.GetObject("tabSize_CanvasSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabSize_CanvasSize.Location = CType(resources.GetObject("tabSize_CanvasSize.Location"), System.Drawing.Point)
        Me.tabSize_CanvasSize.Name = "tabSize_CanvasSize"
        Me.tabSize_CanvasSize.RightToLeft = CType(resources.GetObject("tabSize_CanvasSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabSize_CanvasSize.Size = CType(resources.GetObject("tabSize_CanvasSize.Size"), System.Drawing.Size)
        Me.tabSize_CanvasSize.TabIndex = CType(resources.GetObject("tabSize_CanvasSize.TabIndex"), Integer)
        Me.tabSize_CanvasSize.Text = resources.GetString("tabSize_CanvasSize.Text")
        Me.totGeneral.SetToolTip(Me.tabSize_CanvasSize, resources.GetString("tabSize_CanvasSize.ToolTip"))
        Me.tabSize_CanvasSize.ToolTipText = resources.GetString("tabSize_CanvasSize.ToolTipText")
        Me.tabSize_CanvasSize.Visible = CType(resources.GetObject("tabSize_CanvasSize.Visible"), Boolean)
        '
        'tabSize_Rotate
        '
        Me.tabSize_Rotate.AccessibleDescription = resources.GetString("tabSize_Rotate.AccessibleDescription")
        Me.tabSize_Rotate.AccessibleName = resources.GetString("tabSize_Rotate.AccessibleName")
        Me.tabSize_Rotate.Anchor = CType(resources.GetObject("tabSize_Rotate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tabSize_Rotate.AutoScroll = CType(resources.GetObject("tabSize_Rotate.AutoScroll"), Boolean)
        Me.tabSize_Rotate.AutoScrollMargin = CType(resources.GetObject("tabSize_Rotate.AutoScrollMargin"), System.Drawing.Size)
        Me.tabSize_Rotate.AutoScrollMinSize = CType(resources.GetObject("tabSize_Rotate.AutoScrollMinSize"), System.Drawing.Size)
        Me.tabSize_Rotate.BackgroundImage = CType(resources.GetObject("tabSize_Rotate.BackgroundImage"), System.Drawing.Image)
        Me.tabSize_Rotate.Dock = CType(resources.GetObject("tabSize_Rotate.Dock"), System.Windows.Forms.DockStyle)
        Me.tabSize_Rotate.Enabled = CType(resources.GetObject("tabSize_Rotate.Enabled"), Boolean)
        Me.tabSize_Rotate.Font = CType(resources.GetObject("tabSize_Rotate.Font"), System.Drawing.Font)
        Me.tabSize_Rotate.ImageIndex = CType(resources.GetObject("tabSize_Rotate.ImageIndex"), Integer)
        Me.tabSize_Rotate.ImeMode = CType(resources.GetObject("tabSize_Rotate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tabSize_Rotate.Location = CType(resources.GetObject("tabSize_Rotate.Location"), System.Drawing.Point)
        Me.tabSize_Rotate.Name = "tabSize_Rotate"
        Me.tabSize_Rotate.RightToLeft = CType(resources.GetObject("tabSize_Rotate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tabSize_Rotate.Size = CType(resources.GetObject("tabSize_Rotate.Size"), System.Drawing.Size)
        Me.tabSize_Rotate.TabIndex = CType(resources.GetObject("tabSize_Rotate.TabIndex"), Integer)
        Me.tabSize_Rotate.Text = resources.GetString("tabSize_Rotate.Text")
        Me.totGeneral.SetToolTip(Me.tabSize_Rotate, resources.GetString("tabSize_Rotate.ToolTip"))
        Me.tabSize_Rotate.ToolTipText = resources.GetString("tabSize_Rotate.ToolTipText")
        Me.tabSize_Rotate.Visible = CType(resources.GetObject("tabSize_Rotate.Visible"), Boolean)
        '
        'lblSize_MainTitle
        '
        Me.lblSize_MainTitle.AccessibleDescription = resources.GetString("lblSize_MainTitle.AccessibleDescription")
        Me.lblSize_MainTitle.AccessibleName = resources.GetString("lblSize_MainTitle.AccessibleName")
        Me.lblSize_MainTitle.Anchor = CType(resources.GetObject("lblSize_MainTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSize_MainTitle.AutoSize = CType(resources.GetObject("lblSize_MainTitle.AutoSize"), Boolean)
        Me.lblSize_MainTitle.Dock = CType(resources.GetObject("lblSize_MainTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSize_MainTitle.Enabled = CType(resources.GetObject("lblSize_MainTitle.Enabled"), Boolean)
        Me.lblSize_MainTitle.Font = CType(resources.GetObject("lblSize_MainTitle.Font"), System.Drawing.Font)
        Me.lblSize_MainTitle.ForeColor = System.Drawing.Color.Navy
        Me.lblSize_MainTitle.Image = CType(resources.GetObject("lblSize_MainTitle.Image"), System.Drawing.Image)
        Me.lblSize_MainTitle.ImageAlign = CType(resources.GetObject("lblSize_MainTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSize_MainTitle.ImageIndex = CType(resources.GetObject("lblSize_MainTitle.ImageIndex"), Integer)
        Me.lblSize_MainTitle.ImageList = Me.imlTabBar
        Me.lblSize_MainTitle.ImeMode = CType(resources.GetObject("lblSize_MainTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSize_MainTitle.Location = CType(resources.GetObject("lblSize_MainTitle.Location"), System.Drawing.Point)
    End Sub

End Class

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'palColor_Main
        '
        Me.palColor_Main.AutoScroll = CType(resources.GetObject("palColor_Main.AutoScroll"), Boolean)
        Me.palColor_Main.AutoScrollMargin = CType(resources.GetObject("palColor_Main.AutoScrollMargin"), System.Drawing.Size)
        Me.palColor_Main.AutoScrollMinSize = CType(resources.GetObject("palColor_Main.AutoScrollMinSize"), System.Drawing.Size)
        Me.palColor_Main.BackgroundImage = CType(resources.GetObject("palColor_Main.BackgroundImage"), System.Drawing.Image)
        Me.palColor_Main.Controls.Add(Me.grbColor_RedEye)
        Me.palColor_Main.Controls.Add(Me.grbColor_PurpleFringe)
        Me.palColor_Main.Controls.Add(Me.grbColor_Saturation)
        Me.palColor_Main.Controls.Add(Me.grbColor_WB)
        Me.palColor_Main.Dock = CType(resources.GetObject("palColor_Main.Dock"), System.Windows.Forms.DockStyle)
        Me.palColor_Main.DockPadding.Bottom = 3
        Me.palColor_Main.DockPadding.Left = 4
        Me.palColor_Main.DockPadding.Right = 1
        Me.palColor_Main.DockPadding.Top = 2
        Me.palColor_Main.Enabled = CType(resources.GetObject("palColor_Main.Enabled"), Boolean)
        Me.palColor_Main.Font = CType(resources.GetObject("palColor_Main.Font"), System.Drawing.Font)
        Me.palColor_Main.ImeMode = CType(resources.GetObject("palColor_Main.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palColor_Main.Location = CType(resources.GetObject("palColor_Main.Location"), System.Drawing.Point)
        Me.palColor_Main.Name = "palColor_Main"
        Me.palColor_Main.RightToLeft = CType(resources.GetObject("palColor_Main.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palColor_Main.Size = CType(resources.GetObject("palColor_Main.Size"), System.Drawing.Size)
        Me.palColor_Main.TabIndex = CType(resources.GetObject("palColor_Main.TabIndex"), Integer)
        Me.palColor_Main.Text = resources.GetString("palColor_Main.Text")
        Me.totGeneral.SetToolTip(Me.palColor_Main, resources.GetString("palColor_Main.ToolTip"))
        Me.palColor_Main.Visible = CType(resources.GetObject("palColor_Main.Visible"), Boolean)
        '
        'grbColor_RedEye
        '
        Me.grbColor_RedEye.AccessibleDescription = resources.GetString("grbColor_RedEye.AccessibleDescription")
        Me.grbColor_RedEye.AccessibleName = resources.GetString("grbColor_RedEye.AccessibleName")
        Me.grbColor_RedEye.Anchor = CType(resources.GetObject("grbColor_RedEye.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbColor_RedEye.BackgroundImage = CType(resources.GetObject("grbColor_RedEye.BackgroundImage"), System.Drawing.Image)
        Me.grbColor_RedEye.Controls.Add(Me.lblColor_RedEyeDemo)
        Me.grbColor_RedEye.Controls.Add(Me.btnColor_RedEye)
        Me.grbColor_RedEye.Controls.Add(Me.redEyeListBox)
        Me.grbColor_RedEye.Controls.Add(Me.lblTabColorRedEyeSize)
        Me.grbColor_RedEye.Controls.Add(Me.lblColor_RedEyeTitle)
        Me.grbColor_RedEye.Controls.Add(Me.lblColor_RedEye)
        Me.grbColor_RedEye.Dock = CType(resources.GetObject("grbColor_RedEye.Dock"), System.Windows.Forms.DockStyle)
        Me.grbColor_RedEye.Enabled = CType(resources.GetObject("grbColor_RedEye.Enabled"), Boolean)
        Me.grbColor_RedEye.Font = CType(resources.GetObject("grbColor_RedEye.Font"), System.Drawing.Font)
        Me.grbColor_RedEye.ImeMode = CType(resources.GetObject("grbColor_RedEye.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbColor_RedEye.Location = CType(resources.GetObject("grbColor_RedEye.Location"), System.Drawing.Point)
        Me.grbColor_RedEye.Name = "grbColor_RedEye"
        Me.grbColor_RedEye.RightToLeft = CType(resources.GetObject("grbColor_RedEye.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbColor_RedEye.Size = CType(resources.GetObject("grbColor_RedEye.Size"), System.Drawing.Size)
        Me.grbColor_RedEye.TabIndex = CType(resources.GetObject("grbColor_RedEye.TabIndex"), Integer)
        Me.grbColor_RedEye.TabStop = False
        Me.grbColor_RedEye.Text = resources.GetString("grbColor_RedEye.Text")
        Me.totGeneral.SetToolTip(Me.grbColor_RedEye, resources.GetString("grbColor_RedEye.ToolTip"))
        Me.grbColor_RedEye.Visible = CType(resources.GetObject("grbColor_RedEye.Visible"), Boolean)
        '
        'lblColor_RedEyeDemo
        '
        Me.lblColor_RedEyeDemo.AccessibleDescription = resources.GetString("lblColor_RedEyeDemo.AccessibleDescription")
        Me.lblColor_RedEyeDemo.AccessibleName = resources.GetString("lblColor_RedEyeDemo.AccessibleName")
        Me.lblColor_RedEyeDemo.Anchor = CType(resources.GetObject("lblColor_RedEyeDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_RedEyeDemo.AutoSize = CType(resources.GetObject("lblColor_RedEyeDemo.AutoSize"), Boolean)
        Me.lblColor_RedEyeDemo.Dock = CType(resources.GetObject("lblColor_RedEyeDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_RedEyeDemo.Enabled = CType(resources.GetObject("lblColor_RedEyeDemo.Enabled"), Boolean)
        Me.lblColor_RedEyeDemo.Font = CType(resources.GetObject("lblColor_RedEyeDemo.Font"), System.Drawing.Font)
        Me.lblColor_RedEyeDemo.Image = CType(resources.GetObject("lblColor_RedEyeDemo.Image"), System.Drawing.Image)
        Me.lblColor_RedEyeDemo.ImageAlign = CType(resources.GetObject("lblColor_RedEyeDemo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_RedEyeDemo.ImageIndex = CType(resources.GetObject("lblColor_RedEyeDemo.ImageIndex"), Integer)
        Me.lblColor_RedEyeDemo.ImeMode = CType(resources.GetObject("lblColor_RedEyeDemo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_RedEyeDemo.Location = CType(resources.GetObject("lblColor_RedEyeDemo.Location"), System.Drawing.Point)
        Me.lblColor_RedEyeDemo.Name = "lblColor_RedEyeDemo"
        Me.lblColor_RedEyeDemo.RightToLeft = CType(resources.GetObject("lblColor_RedEyeDemo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_RedEyeDemo.Size = CType(resources.GetObject("lblColor_RedEyeDemo.Size"), System.Drawing.Size)
        Me.lblColor_RedEyeDemo.TabIndex = CType(resources.GetObject("lblColor_RedEyeDemo.TabIndex"), Integer)
        Me.lblColor_RedEyeDemo.Text = resources.GetString("lblColor_RedEyeDemo.Text")
        Me.lblColor_RedEyeDemo.TextAlign = CType(resources.GetObject("lblColor_RedEyeDemo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_RedEyeDemo, resources.GetString("lblColor_RedEyeDemo.ToolTip"))
        Me.lblColor_RedEyeDemo.Visible = CType(resources.GetObject("lblColor_RedEyeDemo.Visible"), Boolean)
        '
        'btnColor_RedEye
        '
        Me.btnColor_RedEye.AccessibleDescription = resources.GetString("btnColor_RedEye.AccessibleDescription")
        Me.btnColor_RedEye.AccessibleName = resources.GetString("btnColor_RedEye.AccessibleName")
        Me.btnColor_RedEye.Anchor = CType(resources.GetObject("btnColor_RedEye.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnColor_RedEye.Appearance = CType(resources.GetObject("btnColor_RedEye.Appearance"), System.Windows.Forms.Appearance)
        Me.btnColor_RedEye.BackgroundImage = CType(resources.GetObject("btnColor_RedEye.BackgroundImage"), System.Drawing.Image)
        Me.btnColor_RedEye.CheckAlign = CType(resources.GetObject("btnColor_RedEye.CheckAlign"), System.Drawing.ContentAlignment)
        Me.btnColor_RedEye.Dock = CType(resources.GetObject("btnColor_RedEye.Dock"), System.Windows.Forms.DockStyle)
        Me.btnColor_RedEye.Enabled = CType(resources.GetObject("btnColor_RedEye.Enabled"), Boolean)
        Me.btnColor_RedEye.FlatStyle = CType(resources.GetObject("btnColor_RedEye.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnColor_RedEye.Font = CType(resources.GetObject("btnColor_RedEye.Font"), System.Drawing.Font)
        Me.btnColor_RedEye.Image = CType(resources.GetObject("btnColor_RedEye.Image"), System.Drawing.Image)
        Me.btnColor_RedEye.ImageAlign = CType(resources.GetObject("btnColor_RedEye.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnColor_RedEye.ImageIndex = CType(resources.GetObject("btnColor_RedEye.ImageIndex"), Integer)
        Me.btnColor_RedEye.ImeMode = CType(resources.GetObject("btnColor_RedEye.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnColor_RedEye.Location = CType(resources.GetObject("btnColor_RedEye.Location"), System.Drawing.Point)
        Me.btnColor_RedEye.Name = "btnColor_RedEye"
        Me.btnColor_RedEye.RightToLeft = CType(resources.GetObject("btnColor_RedEye.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnColor_RedEye.Size = CType(resources.GetObject("btnColor_RedEye.Size"), System.Drawing.Size)
        Me.btnColor_RedEye.TabIndex = CType(resources.GetObject("btnColor_RedEye.TabIndex"), Integer)
        Me.btnColor_RedEye.Text = resources.GetString("btnColor_RedEye.Text")
        Me.btnColor_RedEye.TextAlign = CType(resources.GetObject("btnColor_RedEye.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnColor_RedEye, resources.GetString("btnColor_RedEye.ToolTip"))
        Me.btnColor_RedEye.Visible = CType(resources.GetObject("btnColor_RedEye.Visible"), Boolean)
        '
        'redEyeListBox
        '
        Me.redEyeListBox.AccessibleDescription = resources.GetString("redEyeListBox.AccessibleDescription")
        Me.redEyeListBox.AccessibleName = resources.GetString("redEyeListBox.AccessibleName")
        Me.redEyeListBox.Anchor = CType(resources.GetObject("redEyeListBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.redEyeListBox.BackgroundImage = CType(resources.GetObject("redEyeListBox.BackgroundImage"), System.Drawing.Image)
        Me.redEyeListBox.ColumnWidth = CType(resources.GetObject("redEyeListBox.ColumnWidth"), Integer)
        Me.redEyeListBox.Dock = CType(resources.GetObject("redEyeListBox.Dock"), System.Windows.Forms.DockStyle)
        Me.redEyeListBox.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.redEyeListBox.Enabled = CType(resources.GetObject("redEyeListBox.Enabled"), Boolean)
        Me.redEyeListBox.Font = CType(resources.GetObject("redEyeListBox.Font"), System.Drawing.Font)
        Me.redEyeListBox.HorizontalExtent = CType(resources.GetObject("redEyeListBox.HorizontalExtent"), Integer)
        Me.redEyeListBox.HorizontalScrollbar = CType(resources.GetObject("redEyeListBox.HorizontalScrollbar"), Boolean)
        Me.redEyeListBox.ImeMode = CType(resources.GetObject("redEyeListBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.redEyeListBox.IntegralHeight = CType(resources.GetObject("redEyeListBox.IntegralHeight"), Boolean)
        Me.redEyeListBox.ItemHeight = CType(resources.GetObject("redEyeListBox.ItemHeight"), Integer)
        Me.redEyeListBox.Items.AddRange(New Object() {resources.GetString("redEyeListBox.Items"), resources.GetString("redEyeListBox.Items1"), resources.GetString("redEyeListBox.Items2"), resources.GetString("redEyeListBox.Items3"), resources.GetString("redEyeListBox.Items4"), resources.GetString("redEyeListBox.Items5")})
        Me.redEyeListBox.Location = CType(resources.GetObject("redEyeListBox.Location"), System.Drawing.Point)
        Me.redEyeListBox.MultiColumn = True
        Me.redEyeListBox.Name = "redEyeListBox"
        Me.redEyeListBox.RightToLeft = CType(resources.GetObject("redEyeListBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.redEyeListBox.ScrollAlwaysVisible = CType(resources.GetObject("redEyeListBox.ScrollAlwaysVisible"), Boolean)
        Me.redEyeListBox.Size = CType(resources.GetObject("redEyeListBox.Size"), System.Drawing.Size)
        Me.redEyeListBox.TabIndex = CType(resources.GetObject("redEyeListBox.TabIndex"), Integer)
        Me.totGeneral.SetToolTip(Me.redEyeListBox, resources.GetString("redEyeListBox.ToolTip"))
        Me.redEyeListBox.Visible = CType(resources.GetObject("redEyeListBox.Visible"), Boolean)
        '
        'lblTabColorRedEyeSize
        '
        Me.lblTabColorRedEyeSize.AccessibleDescription = resources.GetString("lblTabColorRedEyeSize.AccessibleDescription")
        Me.lblTabColorRedEyeSize.AccessibleName = resources.GetString("lblTabColorRedEyeSize.AccessibleName")
        Me.lblTabColorRedEyeSize.Anchor = CType(resources.GetObject("lblTabColorRedEyeSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTabColorRedEyeSize.AutoSize = CType(resources.GetObject("lblTabColorRedEyeSize.AutoSize"), Boolean)
        Me.lblTabColorRedEyeSize.Dock = CType(resources.GetObject("lblTabColorRedEyeSize.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTabColorRedEyeSize.Enabled = CType(resources.GetObject("lblTabColorRedEyeSize.Enabled"), Boolean)
        Me.lblTabColorRedEyeSize.Font = CType(resources.GetObject("lblTabColorRedEyeSize.Font"), System.Drawing.Font)
        Me.lblTabColorRedEyeSize.Image = CType(resources.GetObject("lblTabColorRedEyeSize.Image"), System.Drawing.Image)
        Me.lblTabColorRedEyeSize.ImageAlign = CType(resources.GetObject("lblTabColorRedEyeSize.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTabColorRedEyeSize.ImageIndex = CType(resources.GetObject("lblTabColorRedEyeSize.ImageIndex"), Integer)
        Me.lblTabColorRedEyeSize.ImeMode = CType(resources.GetObject("lblTabColorRedEyeSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTabColorRedEyeSize.Location = CType(resources.GetObject("lblTabColorRedEyeSize.Location"), System.Drawing.Point)
        Me.lblTabColorRedEyeSize.Name = "lblTabColorRedEyeSize"
        Me.lblTabColorRedEyeSize.RightToLeft = CType(resources.GetObject("lblTabColorRedEyeSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTabColorRedEyeSize.Size = CType(resources.GetObject("lblTabColorRedEyeSize.Size"), System.Drawing.Size)
        Me.lblTabColorRedEyeSize.TabIndex = CType(resources.GetObject("lblTabColorRedEyeSize.TabIndex"), Integer)
        Me.lblTabColorRedEyeSize.Text = resources.GetString("lblTabColorRedEyeSize.Text")
        Me.lblTabColorRedEyeSize.TextAlign = CType(resources.GetObject("lblTabColorRedEyeSize.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblTabColorRedEyeSize, resources.GetString("lblTabColorRedEyeSize.ToolTip"))
        Me.lblTabColorRedEyeSize.Visible = CType(resources.GetObject("lblTabColorRedEyeSize.Visible"), Boolean)
        '
        'lblColor_RedEyeTitle
        '
        Me.lblColor_RedEyeTitle.AccessibleDescription = resources.GetString("lblColor_RedEyeTitle.AccessibleDescription")
        Me.lblColor_RedEyeTitle.AccessibleName = resources.GetString("lblColor_RedEyeTitle.AccessibleName")
        Me.lblColor_RedEyeTitle.Anchor = CType(resources.GetObject("lblColor_RedEyeTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_RedEyeTitle.AutoSize = CType(resources.GetObject("lblColor_RedEyeTitle.AutoSize"), Boolean)
        Me.lblColor_RedEyeTitle.Dock = CType(resources.GetObject("lblColor_RedEyeTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_RedEyeTitle.Enabled = CType(resources.GetObject("lblColor_RedEyeTitle.Enabled"), Boolean)
        Me.lblColor_RedEyeTitle.Font = CType(resources.GetObject("lblColor_RedEyeTitle.Font"), System.Drawing.Font)
        Me.lblColor_RedEyeTitle.Image = CType(resources.GetObject("lblColor_RedEyeTitle.Image"), System.Drawing.Image)
        Me.lblColor_RedEyeTitle.ImageAlign = CType(resources.GetObject("lblColor_RedEyeTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_RedEyeTitle.ImageIndex = CType(resources.GetObject("lblColor_RedEyeTitle.ImageIndex"), Integer)
        Me.lblColor_RedEyeTitle.ImeMode = CType(resources.GetObject("lblColor_RedEyeTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_RedEyeTitle.Location = CType(resources.GetObject("lblColor_RedEyeTitle.Location"), System.Drawing.Point)
        Me.lblColor_RedEyeTitle.Name = "lblColor_RedEyeTitle"
        Me.lblColor_RedEyeTitle.RightToLeft = CType(resources.GetObject("lblColor_RedEyeTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_RedEyeTitle.Size = CType(resources.GetObject("lblColor_RedEyeTitle.Size"), System.Drawing.Size)
        Me.lblColor_RedEyeTitle.TabIndex = CType(resources.GetObject("lblColor_RedEyeTitle.TabIndex"), Integer)
        Me.lblColor_RedEyeTitle.Text = resources.GetString("lblColor_RedEyeTitle.Text")
        Me.lblColor_RedEyeTitle.TextAlign = CType(resources.GetObject("lblColor_RedEyeTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_RedEyeTitle, resources.GetString("lblColor_RedEyeTitle.ToolTip"))
        Me.lblColor_RedEyeTitle.Visible = CType(resources.GetObject("lblColor_RedEyeTitle.Visible"), Boolean)
        '
        'lblColor_RedEye
        '
        Me.lblColor_RedEye.AccessibleDescription = resources.GetString("lblColor_RedEye.AccessibleDescription")
        Me.lblColor_RedEye.AccessibleName = resources.GetString("lblColor_RedEye.AccessibleName")
        Me.lblColor_RedEye.Anchor = CType(resources.GetObject("lblColor_RedEye.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_RedEye.AutoSize = CType(resources.GetObject("lblColor_RedEye.AutoSize"), Boolean)
        Me.lblColor_RedEye.Dock = CType(resources.GetObject("lblColor_RedEye.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_RedEye.Enabled = CType(resources.GetObject("lblColor_RedEye.Enabled"), Boolean)
        Me.lblColor_RedEye.Font = CType(resources.GetObject("lblColor_RedEye.Font"), System.Drawing.Font)
        Me.lblColor_RedEye.Image = CType(resources.GetObject("lblColor_RedEye.Image"), System.Drawing.Image)
        Me.lblColor_RedEye.ImageAlign = CType(resources.GetObject("lblColor_RedEye.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_RedEye.ImageIndex = CType(resources.GetObject("lblColor_RedEye.ImageIndex"), Integer)
        Me.lblColor_RedEye.ImeMode = CType(resources.GetObject("lblColor_RedEye.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_RedEye.Location = CType(resources.GetObject("lblColor_RedEye.Location"), System.Drawing.Point)
        Me.lblColor_RedEye.Name = "lblColor_RedEye"
        Me.lblColor_RedEye.RightToLeft = CType(resources.GetObject("lblColor_RedEye.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_RedEye.Size = CType(resources.GetObject("lblColor_RedEye.Size"), System.Drawing.Size)
        Me.lblColor_RedEye.TabIndex = CType(resources.GetObject("lblColor_RedEye.TabIndex"), Integer)
        Me.lblColor_RedEye.Text = resources.GetString("lblColor_RedEye.Text")
        Me.lblColor_RedEye.TextAlign = CType(resources.GetObject("lblColor_RedEye.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_RedEye, resources.GetString("lblColor_RedEye.ToolTip"))
        Me.lblColor_RedEye.Visible = CType(resources.GetObject("lblColor_RedEye.Visible"), Boolean)
        '
        'grbColor_PurpleFringe
        '
        Me.grbColor_PurpleFringe.AccessibleDescription = resources.GetString("grbColor_PurpleFringe.AccessibleDescription")
        Me.grbColor_PurpleFringe.AccessibleName = resources.GetString("grbColor_PurpleFringe.AccessibleName")
        Me.grbColor_PurpleFringe.Anchor = CType(resources.GetObject("grbColor_PurpleFringe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbColor_PurpleFringe.BackgroundImage = CType(resources.GetObject("grbColor_PurpleFringe.BackgroundImage"), System.Drawing.Image)
        Me.grbColor_PurpleFringe.Controls.Add(Me.btnColor_PurpleFringe)
        Me.grbColor_PurpleFringe.Controls.Add(Me.lblColor_PurpleFringeDemo)
        Me.grbColor_PurpleFringe.Controls.Add(Me.lblColor_PurpleFringeTitle)
        Me.grbColor_PurpleFringe.Controls.Add(Me.lblColor_PurpleFringe)
        Me.grbColor_PurpleFringe.Dock = CType(resources.GetObject("grbColor_PurpleFringe.Dock"), System.Windows.Forms.DockStyle)
        Me.grbColor_PurpleFringe.Enabled = CType(resources.GetObject("grbColor_PurpleFringe.Enabled"), Boolean)
        Me.grbColor_PurpleFringe.Font = CType(resources.GetObject("grbColor_PurpleFringe.Font"), System.Drawing.Font)
        Me.grbColor_PurpleFringe.ImeMode = CType(resources.GetObject("grbColor_PurpleFringe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbColor_PurpleFringe.Location = CType(resources.GetObject("grbColor_PurpleFringe.Location"), System.Drawing.Point)
        Me.grbColor_PurpleFringe.Name = "grbColor_PurpleFringe"
        Me.grbColor_PurpleFringe.RightToLeft = CType(resources.GetObject("grbColor_PurpleFringe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbColor_PurpleFringe.Size = CType(resources.GetObject("grbColor_PurpleFringe.Size"), System.Drawing.Size)
        Me.grbColor_PurpleFringe.TabIndex = CType(resources.GetObject("grbColor_PurpleFringe.TabIndex"), Integer)
        Me.grbColor_PurpleFringe.TabStop = False
        Me.grbColor_PurpleFringe.Text = resources.GetString("grbColor_PurpleFringe.Text")
        Me.totGeneral.SetToolTip(Me.grbColor_PurpleFringe, resources.GetString("grbColor_PurpleFringe.ToolTip"))
        Me.grbColor_PurpleFringe.Visible = CType(resources.GetObject("grbColor_PurpleFringe.Visible"), Boolean)
        '
        'btnColor_PurpleFringe
        '
        Me.btnColor_PurpleFringe.AccessibleDescription = resources.GetString("btnColor_PurpleFringe.AccessibleDescription")
        Me.btnColor_PurpleFringe.AccessibleName = resources.GetString("btnColor_PurpleFringe.AccessibleName")
        Me.btnColor_PurpleFringe.Anchor = CType(resources.GetObject("btnColor_PurpleFringe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnColor_PurpleFringe.Appearance = CType(resources.GetObject("btnColor_PurpleFringe.Appearance"), System.Windows.Forms.Appearance)
        Me.btnColor_PurpleFringe.BackgroundImage = CType(resources.GetObject("btnColor_PurpleFringe.BackgroundImage"), System.Drawing.Image)
        Me.btnColor_PurpleFringe.CheckAlign = CType(resources.GetObject("btnColor_PurpleFringe.CheckAlign"), System.Drawing.ContentAlignment)
        Me.btnColor_PurpleFringe.Dock = CType(resources.GetObject("btnColor_PurpleFringe.Dock"), System.Windows.Forms.DockStyle)
        Me.btnColor_PurpleFringe.Enabled = CType(resources.GetObject("btnColor_PurpleFringe.Enabled"), Boolean)
        Me.btnColor_PurpleFringe.FlatStyle = CType(resources.GetObject("btnColor_PurpleFringe.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnColor_PurpleFringe.Font = CType(resources.GetObject("btnColor_PurpleFringe.Font"), System.Drawing.Font)
        Me.btnColor_PurpleFringe.Image = CType(resources.GetObject("btnColor_PurpleFringe.Image"), System.Drawing.Image)
        Me.btnColor_PurpleFringe.ImageAlign = CType(resources.GetObject("btnColor_PurpleFringe.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnColor_PurpleFringe.ImageIndex = CType(resources.GetObject("btnColor_PurpleFringe.ImageIndex"), Integer)
        Me.btnColor_PurpleFringe.ImeMode = CType(resources.GetObject("btnColor_PurpleFringe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnColor_PurpleFringe.Location = CType(resources.GetObject("btnColor_PurpleFringe.Location"), System.Drawing.Point)
        Me.btnColor_PurpleFringe.Name = "btnColor_PurpleFringe"
        Me.btnColor_PurpleFringe.RightToLeft = CType(resources.GetObject("btnColor_PurpleFringe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnColor_PurpleFringe.Size = CType(resources.GetObject("btnColor_PurpleFringe.Size"), System.Drawing.Size)
        Me.btnColor_PurpleFringe.TabIndex = CType(resources.GetObject("btnColor_PurpleFringe.TabIndex"), Integer)
        Me.btnColor_PurpleFringe.Text = resources.GetString("btnColor_PurpleFringe.Text")
        Me.btnColor_PurpleFringe.TextAlign = CType(resources.GetObject("btnColor_PurpleFringe.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnColor_PurpleFringe, resources.GetString("btnColor_PurpleFringe.ToolTip"))
        Me.btnColor_PurpleFringe.Visible = CType(resources.GetObject("btnColor_PurpleFringe.Visible"), Boolean)
        '
        'lblColor_PurpleFringeDemo
        '
        Me.lblColor_PurpleFringeDemo.AccessibleDescription = resources.GetString("lblColor_PurpleFringeDemo.AccessibleDescription")
        Me.lblColor_PurpleFringeDemo.AccessibleName = resources.GetString("lblColor_PurpleFringeDemo.AccessibleName")
        Me.lblColor_PurpleFringeDemo.Anchor = CType(resources.GetObject("lblColor_PurpleFringeDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_PurpleFringeDemo.AutoSize = CType(resources.GetObject("lblColor_PurpleFringeDemo.AutoSize"), Boolean)
        Me.lblColor_PurpleFringeDemo.Dock = CType(resources.GetObject("lblColor_PurpleFringeDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_PurpleFringeDemo.Enabled = CType(resources.GetObject("lblColor_PurpleFringeDemo.Enabled"), Boolean)
        Me.lblColor_PurpleFringeDemo.Font = CType(resources.GetObject("lblColor_PurpleFringeDemo.Font"), System.Drawing.Font)
        Me.lblColor_PurpleFringeDemo.Image = CType(resources.GetObject("lblColor_PurpleFringeDemo.Image"), System.Drawing.Image)
        Me.lblColor_PurpleFringeDemo.ImageAlign = CType(resources.GetObject("lblColor_PurpleFringeDemo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_PurpleFringeDemo.ImageIndex = CType(resources.GetObject("lblColor_PurpleFringeDemo.ImageIndex"), Integer)
        Me.lblColor_PurpleFringeDemo.ImeMode = CType(resources.GetObject("lblColor_PurpleFringeDemo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_PurpleFringeDemo.Location = CType(resources.GetObject("lblColor_PurpleFringeDemo.Location"), System.Drawing.Point)
        Me.lblColor_PurpleFringeDemo.Name = "lblColor_PurpleFringeDemo"
        Me.lblColor_PurpleFringeDemo.RightToLeft = CType(resources.GetObject("lblColor_PurpleFringeDemo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_PurpleFringeDemo.Size = CType(resources.GetObject("lblColor_PurpleFringeDemo.Size"), System.Drawing.Size)
        Me.lblColor_PurpleFringeDemo.TabIndex = CType(resources.GetObject("lblColor_PurpleFringeDemo.TabIndex"), Integer)
        Me.lblColor_PurpleFringeDemo.Text = resources.GetString("lblColor_PurpleFringeDemo.Text")
        Me.lblColor_PurpleFringeDemo.TextAlign = CType(resources.GetObject("lblColor_PurpleFringeDemo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_PurpleFringeDemo, resources.GetString("lblColor_PurpleFringeDemo.ToolTip"))
        Me.lblColor_PurpleFringeDemo.Visible = CType(resources.GetObject("lblColor_PurpleFringeDemo.Visible"), Boolean)
        '
        'lblColor_PurpleFringeTitle
        '
        Me.lblColor_PurpleFringeTitle.AccessibleDescription = resources.GetString("lblColor_PurpleFringeTitle.AccessibleDescription")
        Me.lblColor_PurpleFringeTitle.AccessibleName = resources.GetString("lblColor_PurpleFringeTitle.AccessibleName")
        Me.lblColor_PurpleFringeTitle.Anchor = CType(resources.GetObject("lblColor_PurpleFringeTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_PurpleFringeTitle.AutoSize = CType(resources.GetObject("lblColor_PurpleFringeTitle.AutoSize"), Boolean)
        Me.lblColor_PurpleFringeTitle.Dock = CType(resources.GetObject("lblColor_PurpleFringeTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_PurpleFringeTitle.Enabled = CType(resources.GetObject("lblColor_PurpleFringeTitle.Enabled"), Boolean)
        Me.lblColor_PurpleFringeTitle.Font = CType(resources.GetObject("lblColor_PurpleFringeTitle.Font"), System.Drawing.Font)
        Me.lblColor_PurpleFringeTitle.Image = CType(resources.GetObject("lblColor_PurpleFringeTitle.Image"), System.Drawing.Image)
        Me.lblColor_PurpleFringeTitle.ImageAlign = CType(resources.GetObject("lblColor_PurpleFringeTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_PurpleFringeTitle.ImageIndex = CType(resources.GetObject("lblColor_PurpleFringeTitle.ImageIndex"), Integer)
        Me.lblColor_PurpleFringeTitle.ImeMode = CType(resources.GetObject("lblColor_PurpleFringeTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_PurpleFringeTitle.Location = CType(resources.GetObject("lblColor_PurpleFringeTitle.Location"), System.Drawing.Point)
        Me.lblColor_PurpleFringeTitle.Name = "lblColor_PurpleFringeTitle"
        Me.lblColor_PurpleFringeTitle.RightToLeft = CType(resources.GetObject("lblColor_PurpleFringeTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_PurpleFringeTitle.Size = CType(resources.GetObject("lblColor_PurpleFringeTitle.Size"), System.Drawing.Size)
        Me.lblColor_PurpleFringeTitle.TabIndex = CType(resources.GetObject("lblColor_PurpleFringeTitle.TabIndex"), Integer)
        Me.lblColor_PurpleFringeTitle.Text = resources.GetString("lblColor_PurpleFringeTitle.Text")
        Me.lblColor_PurpleFringeTitle.TextAlign = CType(resources.GetObject("lblColor_PurpleFringeTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_PurpleFringeTitle, resources.GetString("lblColor_PurpleFringeTitle.ToolTip"))
        Me.lblColor_PurpleFringeTitle.Visible = CType(resources.GetObject("lblColor_PurpleFringeTitle.Visible"), Boolean)
        '
        'lblColor_PurpleFringe
        '
        Me.lblColor_PurpleFringe.AccessibleDescription = resources.GetString("lblColor_PurpleFringe.AccessibleDescription")
        Me.lblColor_PurpleFringe.AccessibleName = resources.GetString("lblColor_PurpleFringe.AccessibleName")
        Me.lblColor_PurpleFringe.Anchor = CType(resources.GetObject("lblColor_PurpleFringe.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_PurpleFringe.AutoSize = CType(resources.GetObject("lblColor_PurpleFringe.AutoSize"), Boolean)
        Me.lblColor_PurpleFringe.Dock = CType(resources.GetObject("lblColor_PurpleFringe.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_PurpleFringe.Enabled = CType(resources.GetObject("lblColor_PurpleFringe.Enabled"), Boolean)
        Me.lblColor_PurpleFringe.Font = CType(resources.GetObject("lblColor_PurpleFringe.Font"), System.Drawing.Font)
        Me.lblColor_PurpleFringe.Image = CType(resources.GetObject("lblColor_PurpleFringe.Image"), System.Drawing.Image)
        Me.lblColor_PurpleFringe.ImageAlign = CType(resources.GetObject("lblColor_PurpleFringe.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_PurpleFringe.ImageIndex = CType(resources.GetObject("lblColor_PurpleFringe.ImageIndex"), Integer)
        Me.lblColor_PurpleFringe.ImeMode = CType(resources.GetObject("lblColor_PurpleFringe.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_PurpleFringe.Location = CType(resources.GetObject("lblColor_PurpleFringe.Location"), System.Drawing.Point)
        Me.lblColor_PurpleFringe.Name = "lblColor_PurpleFringe"
        Me.lblColor_PurpleFringe.RightToLeft = CType(resources.GetObject("lblColor_PurpleFringe.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_PurpleFringe.Size = CType(resources.GetObject("lblColor_PurpleFringe.Size"), System.Drawing.Size)
        Me.lblColor_PurpleFringe.TabIndex = CType(resources.GetObject("lblColor_PurpleFringe.TabIndex"), Integer)
        Me.lblColor_PurpleFringe.Text = resources.GetString("lblColor_PurpleFringe.Text")
        Me.lblColor_PurpleFringe.TextAlign = CType(resources.GetObject("lblColor_PurpleFringe.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_PurpleFringe, resources.GetString("lblColor_PurpleFringe.ToolTip"))
        Me.lblColor_PurpleFringe.Visible = CType(resources.GetObject("lblColor_PurpleFringe.Visible"), Boolean)
        '
        'grbColor_Saturation
        '
        Me.grbColor_Saturation.AccessibleDescription = resources.GetString("grbColor_Saturation.AccessibleDescription")
        Me.grbColor_Saturation.AccessibleName = resources.GetString("grbColor_Saturation.AccessibleName")
        Me.grbColor_Saturation.Anchor = CType(resources.GetObject("grbColor_Saturation.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbColor_Saturation.BackgroundImage = CType(resources.GetObject("grbColor_Saturation.BackgroundImage"), System.Drawing.Image)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationDemo)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationHeader)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationZero)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationTitle)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_Saturation)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationDummy1)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationColorful)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationDull)
        Me.grbColor_Saturation.Controls.Add(Me.lblColor_SaturationDummy2)
        Me.grbColor_Saturation.Controls.Add(Me.trbTabColor_Saturation)
        Me.grbColor_Saturation.Dock = CType(resources.GetObject("grbColor_Saturation.Dock"), System.Windows.Forms.DockStyle)
        Me.grbColor_Saturation.Enabled = CType(resources.GetObject("grbColor_Saturation.Enabled"), Boolean)
        Me.grbColor_Saturation.Font = CType(resources.GetObject("grbColor_Saturation.Font"), System.Drawing.Font)
        Me.grbColor_Saturation.ImeMode = CType(resources.GetObject("grbColor_Saturation.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbColor_Saturation.Location = CType(resources.GetObject("grbColor_Saturation.Location"), System.Drawing.Point)
        Me.grbColor_Saturation.Name = "grbColor_Saturation"
        Me.grbColor_Saturation.RightToLeft = CType(resources.GetObject("grbColor_Saturation.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbColor_Saturation.Size = CType(resources.GetObject("grbColor_Saturation.Size"), System.Drawing.Size)
        Me.grbColor_Saturation.TabIndex = CType(resources.GetObject("grbColor_Saturation.TabIndex"), Integer)
        Me.grbColor_Saturation.TabStop = False
        Me.grbColor_Saturation.Text = resources.GetString("grbColor_Saturation.Text")
        Me.totGeneral.SetToolTip(Me.grbColor_Saturation, resources.GetString("grbColor_Saturation.ToolTip"))
        Me.grbColor_Saturation.Visible = CType(resources.GetObject("grbColor_Saturation.Visible"), Boolean)
        '
        'lblColor_SaturationDemo
        '
        Me.lblColor_SaturationDemo.AccessibleDescription = resources.GetString("lblColor_SaturationDemo.AccessibleDescription")
        Me.lblColor_SaturationDemo.AccessibleName = resources.GetString("lblColor_SaturationDemo.AccessibleName")
        Me.lblColor_SaturationDemo.Anchor = CType(resources.GetObject("lblColor_SaturationDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_SaturationDemo.AutoSize = CType(resources.GetObject("lblColor_SaturationDemo.AutoSize"), Boolean)
        Me.lblColor_SaturationDemo.Dock = CType(resources.GetObject("lblColor_SaturationDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_SaturationDemo.Enabled = CType(resources.GetObject("lblColor_SaturationDemo.Enabled"), Boolean)
        Me.lblColor_SaturationDemo.Font = CType(resources.GetObject("lblColor_SaturationDemo.Font"), System.Drawing.Font)
        Me.lblColor_SaturationDemo.Image = CType(resources.GetObject("lblColor_SaturationDemo.Image"), System.Drawing.Image)
        Me.lblColor_SaturationDemo.ImageAlign = CType(resources.GetObject("lblColor_SaturationDemo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_SaturationDemo.ImageIndex = CType(resources.GetObject("lblColor_SaturationDemo.ImageIndex"), Integer)
        Me.lblColor_SaturationDemo.ImeMode = CType(resources.GetObject("lblColor_SaturationDemo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_SaturationDemo.Location = CType(resources.GetObject("lblColor_SaturationDemo.Location"), System.Drawing.Point)
        Me.lblColor_SaturationDemo.Name = "lblColor_SaturationDemo"
        Me.lblColor_SaturationDemo.RightToLeft = CType(resources.GetObject("lblColor_SaturationDemo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_SaturationDemo.Size = CType(resources.GetObject("lblColor_SaturationDemo.Size"), System.Drawing.Size)
        Me.lblColor_SaturationDemo.TabIndex = CType(resources.GetObject("lblColor_SaturationDemo.TabIndex"), Integer)
        Me.lblColor_SaturationDemo.Text = resources.GetString("lblColor_SaturationDemo.Text")
        Me.lblColor_SaturationDemo.TextAlign = CType(resources.GetObject("lblColor_SaturationDemo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblColor_SaturationDemo, resources.GetString("lblColor_SaturationDemo.ToolTip"))
        Me.lblColor_SaturationDemo.Visible = CType(resources.GetObject("lblColor_SaturationDemo.Visible"), Boolean)
        '
        'lblColor_SaturationHeader
        '
        Me.lblColor_SaturationHeader.AccessibleDescription = resources.GetString("lblColor_SaturationHeader.AccessibleDescription")
        Me.lblColor_SaturationHeader.AccessibleName = resources.GetString("lblColor_SaturationHeader.AccessibleName")
        Me.lblColor_SaturationHeader.Anchor = CType(resources.GetObject("lblColor_SaturationHeader.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblColor_SaturationHeader.AutoSize = CType(resources.GetObject("lblColor_SaturationHeader.AutoSize"), Boolean)
        Me.lblColor_SaturationHeader.Dock = CType(resources.GetObject("lblColor_SaturationHeader.Dock"), System.Windows.Forms.DockStyle)
        Me.lblColor_SaturationHeader.Enabled = CType(resources.GetObject("lblColor_SaturationHeader.Enabled"), Boolean)
        Me.lblColor_SaturationHeader.Font = CType(resources.GetObject("lblColor_SaturationHeader.Font"), System.Drawing.Font)
        Me.lblColor_SaturationHeader.Image = CType(resources.GetObject("lblColor_SaturationHeader.Image"), System.Drawing.Image)
        Me.lblColor_SaturationHeader.ImageAlign = CType(resources.GetObject("lblColor_SaturationHeader.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblColor_SaturationHeader.ImageIndex = CType(resources.GetObject("lblColor_SaturationHeader.ImageIndex"), Integer)
        Me.lblColor_SaturationHeader.ImeMode = CType(resources.GetObject("lblColor_SaturationHeader.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblColor_SaturationHeader.Location = CType(resources.GetObject("lblColor_SaturationHeader.Location"), System.Drawing.Point)
        Me.lblColor_SaturationHeader.Name = "lblColor_SaturationHeader"
        Me.lblColor_SaturationHeader.RightToLeft = CType(resources.GetObject("lblColor_SaturationHeader.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblColor_SaturationHeader.Size = CType(resources.GetObject("lblColor_SaturationHeader.Size"), System.Drawing.Size)
        Me.lblColor_SaturationHeader.TabIndex = CType(resources.GetObject("lblColor_SaturationHeader.TabIndex"), Integer)
        Me.lblColor_SaturationHeader.Text = resources.GetString("lblColor_SaturationHeader.Text")
    End Sub
#End Region

End Class

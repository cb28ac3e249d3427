Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart20()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'lblSize_MainTitle
        '
        Me.lblSize_MainTitle.Name = "lblSize_MainTitle"
        Me.lblSize_MainTitle.RightToLeft = CType(resources.GetObject("lblSize_MainTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSize_MainTitle.Size = CType(resources.GetObject("lblSize_MainTitle.Size"), System.Drawing.Size)
        Me.lblSize_MainTitle.TabIndex = CType(resources.GetObject("lblSize_MainTitle.TabIndex"), Integer)
        Me.lblSize_MainTitle.Text = resources.GetString("lblSize_MainTitle.Text")
        Me.lblSize_MainTitle.TextAlign = CType(resources.GetObject("lblSize_MainTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblSize_MainTitle, resources.GetString("lblSize_MainTitle.ToolTip"))
        Me.lblSize_MainTitle.Visible = CType(resources.GetObject("lblSize_MainTitle.Visible"), Boolean)
        '
        'palLeftMain_EditMode_Effect
        '
        Me.palLeftMain_EditMode_Effect.AccessibleDescription = resources.GetString("palLeftMain_EditMode_Effect.AccessibleDescription")
        Me.palLeftMain_EditMode_Effect.AccessibleName = resources.GetString("palLeftMain_EditMode_Effect.AccessibleName")
        Me.palLeftMain_EditMode_Effect.Anchor = CType(resources.GetObject("palLeftMain_EditMode_Effect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palLeftMain_EditMode_Effect.AutoScroll = CType(resources.GetObject("palLeftMain_EditMode_Effect.AutoScroll"), Boolean)
        Me.palLeftMain_EditMode_Effect.AutoScrollMargin = CType(resources.GetObject("palLeftMain_EditMode_Effect.AutoScrollMargin"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Effect.AutoScrollMinSize = CType(resources.GetObject("palLeftMain_EditMode_Effect.AutoScrollMinSize"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Effect.BackgroundImage = CType(resources.GetObject("palLeftMain_EditMode_Effect.BackgroundImage"), System.Drawing.Image)
        Me.palLeftMain_EditMode_Effect.Controls.Add(Me.palEffect_Main)
        Me.palLeftMain_EditMode_Effect.Controls.Add(Me.palEffect_TabButtons)
        Me.palLeftMain_EditMode_Effect.Controls.Add(Me.lblEffect_Title)
        Me.palLeftMain_EditMode_Effect.Dock = CType(resources.GetObject("palLeftMain_EditMode_Effect.Dock"), System.Windows.Forms.DockStyle)
        Me.palLeftMain_EditMode_Effect.DockPadding.Top = 1
        Me.palLeftMain_EditMode_Effect.Enabled = CType(resources.GetObject("palLeftMain_EditMode_Effect.Enabled"), Boolean)
        Me.palLeftMain_EditMode_Effect.Font = CType(resources.GetObject("palLeftMain_EditMode_Effect.Font"), System.Drawing.Font)
        Me.palLeftMain_EditMode_Effect.ImeMode = CType(resources.GetObject("palLeftMain_EditMode_Effect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palLeftMain_EditMode_Effect.Location = CType(resources.GetObject("palLeftMain_EditMode_Effect.Location"), System.Drawing.Point)
        Me.palLeftMain_EditMode_Effect.Name = "palLeftMain_EditMode_Effect"
        Me.palLeftMain_EditMode_Effect.RightToLeft = CType(resources.GetObject("palLeftMain_EditMode_Effect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palLeftMain_EditMode_Effect.Size = CType(resources.GetObject("palLeftMain_EditMode_Effect.Size"), System.Drawing.Size)
        Me.palLeftMain_EditMode_Effect.TabIndex = CType(resources.GetObject("palLeftMain_EditMode_Effect.TabIndex"), Integer)
        Me.palLeftMain_EditMode_Effect.Text = resources.GetString("palLeftMain_EditMode_Effect.Text")
        Me.totGeneral.SetToolTip(Me.palLeftMain_EditMode_Effect, resources.GetString("palLeftMain_EditMode_Effect.ToolTip"))
        Me.palLeftMain_EditMode_Effect.Visible = CType(resources.GetObject("palLeftMain_EditMode_Effect.Visible"), Boolean)
        '
        'palEffect_Main
        '
        Me.palEffect_Main.AccessibleDescription = resources.GetString("palEffect_Main.AccessibleDescription")
        Me.palEffect_Main.AccessibleName = resources.GetString("palEffect_Main.AccessibleName")
        Me.palEffect_Main.Anchor = CType(resources.GetObject("palEffect_Main.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palEffect_Main.AutoScroll = CType(resources.GetObject("palEffect_Main.AutoScroll"), Boolean)
        Me.palEffect_Main.AutoScrollMargin = CType(resources.GetObject("palEffect_Main.AutoScrollMargin"), System.Drawing.Size)
        Me.palEffect_Main.AutoScrollMinSize = CType(resources.GetObject("palEffect_Main.AutoScrollMinSize"), System.Drawing.Size)
        Me.palEffect_Main.BackgroundImage = CType(resources.GetObject("palEffect_Main.BackgroundImage"), System.Drawing.Image)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_Invert)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_Sepia)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_SoftLensEffect)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_Gray)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_SkinCleaner)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_SlimUp)
        Me.palEffect_Main.Controls.Add(Me.grbEffect_MagicMirror)
        Me.palEffect_Main.Dock = CType(resources.GetObject("palEffect_Main.Dock"), System.Windows.Forms.DockStyle)
        Me.palEffect_Main.DockPadding.Bottom = 3
        Me.palEffect_Main.DockPadding.Left = 4
        Me.palEffect_Main.DockPadding.Right = 1
        Me.palEffect_Main.DockPadding.Top = 2
        Me.palEffect_Main.Enabled = CType(resources.GetObject("palEffect_Main.Enabled"), Boolean)
        Me.palEffect_Main.Font = CType(resources.GetObject("palEffect_Main.Font"), System.Drawing.Font)
        Me.palEffect_Main.ImeMode = CType(resources.GetObject("palEffect_Main.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palEffect_Main.Location = CType(resources.GetObject("palEffect_Main.Location"), System.Drawing.Point)
        Me.palEffect_Main.Name = "palEffect_Main"
        Me.palEffect_Main.RightToLeft = CType(resources.GetObject("palEffect_Main.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palEffect_Main.Size = CType(resources.GetObject("palEffect_Main.Size"), System.Drawing.Size)
        Me.palEffect_Main.TabIndex = CType(resources.GetObject("palEffect_Main.TabIndex"), Integer)
        Me.palEffect_Main.Text = resources.GetString("palEffect_Main.Text")
        Me.totGeneral.SetToolTip(Me.palEffect_Main, resources.GetString("palEffect_Main.ToolTip"))
        Me.palEffect_Main.Visible = CType(resources.GetObject("palEffect_Main.Visible"), Boolean)
        '
        'grbEffect_Invert
        '
        Me.grbEffect_Invert.AccessibleDescription = resources.GetString("grbEffect_Invert.AccessibleDescription")
        Me.grbEffect_Invert.AccessibleName = resources.GetString("grbEffect_Invert.AccessibleName")
        Me.grbEffect_Invert.Anchor = CType(resources.GetObject("grbEffect_Invert.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbEffect_Invert.BackgroundImage = CType(resources.GetObject("grbEffect_Invert.BackgroundImage"), System.Drawing.Image)
        Me.grbEffect_Invert.Controls.Add(Me.cobEffect_BodyReshape_Mode)
        Me.grbEffect_Invert.Controls.Add(Me.lblEffect_BodyReshape_Mode)
        Me.grbEffect_Invert.Controls.Add(Me.btnEffect_BodyReshape)
        Me.grbEffect_Invert.Controls.Add(Me.lblEffect_InvertDemo)
        Me.grbEffect_Invert.Controls.Add(Me.lblEffect_Invert)
        Me.grbEffect_Invert.Controls.Add(Me.lblEffect_InvertTitle)
        Me.grbEffect_Invert.Dock = CType(resources.GetObject("grbEffect_Invert.Dock"), System.Windows.Forms.DockStyle)
        Me.grbEffect_Invert.Enabled = CType(resources.GetObject("grbEffect_Invert.Enabled"), Boolean)
        Me.grbEffect_Invert.Font = CType(resources.GetObject("grbEffect_Invert.Font"), System.Drawing.Font)
        Me.grbEffect_Invert.ImeMode = CType(resources.GetObject("grbEffect_Invert.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbEffect_Invert.Location = CType(resources.GetObject("grbEffect_Invert.Location"), System.Drawing.Point)
        Me.grbEffect_Invert.Name = "grbEffect_Invert"
        Me.grbEffect_Invert.RightToLeft = CType(resources.GetObject("grbEffect_Invert.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbEffect_Invert.Size = CType(resources.GetObject("grbEffect_Invert.Size"), System.Drawing.Size)
        Me.grbEffect_Invert.TabIndex = CType(resources.GetObject("grbEffect_Invert.TabIndex"), Integer)
        Me.grbEffect_Invert.TabStop = False
        Me.grbEffect_Invert.Text = resources.GetString("grbEffect_Invert.Text")
        Me.totGeneral.SetToolTip(Me.grbEffect_Invert, resources.GetString("grbEffect_Invert.ToolTip"))
        Me.grbEffect_Invert.Visible = CType(resources.GetObject("grbEffect_Invert.Visible"), Boolean)
        '
        'cobEffect_BodyReshape_Mode
        '
        Me.cobEffect_BodyReshape_Mode.AccessibleDescription = resources.GetString("cobEffect_BodyReshape_Mode.AccessibleDescription")
        Me.cobEffect_BodyReshape_Mode.AccessibleName = resources.GetString("cobEffect_BodyReshape_Mode.AccessibleName")
        Me.cobEffect_BodyReshape_Mode.Anchor = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobEffect_BodyReshape_Mode.BackgroundImage = CType(resources.GetObject("cobEffect_BodyReshape_Mode.BackgroundImage"), System.Drawing.Image)
        Me.cobEffect_BodyReshape_Mode.Dock = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Dock"), System.Windows.Forms.DockStyle)
        Me.cobEffect_BodyReshape_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobEffect_BodyReshape_Mode.Enabled = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Enabled"), Boolean)
        Me.cobEffect_BodyReshape_Mode.Font = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Font"), System.Drawing.Font)
        Me.cobEffect_BodyReshape_Mode.ImeMode = CType(resources.GetObject("cobEffect_BodyReshape_Mode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cobEffect_BodyReshape_Mode.IntegralHeight = CType(resources.GetObject("cobEffect_BodyReshape_Mode.IntegralHeight"), Boolean)
        Me.cobEffect_BodyReshape_Mode.ItemHeight = CType(resources.GetObject("cobEffect_BodyReshape_Mode.ItemHeight"), Integer)
        Me.cobEffect_BodyReshape_Mode.Items.AddRange(New Object() {resources.GetString("cobEffect_BodyReshape_Mode.Items"), resources.GetString("cobEffect_BodyReshape_Mode.Items1"), resources.GetString("cobEffect_BodyReshape_Mode.Items2")})
        Me.cobEffect_BodyReshape_Mode.Location = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Location"), System.Drawing.Point)
        Me.cobEffect_BodyReshape_Mode.MaxDropDownItems = CType(resources.GetObject("cobEffect_BodyReshape_Mode.MaxDropDownItems"), Integer)
        Me.cobEffect_BodyReshape_Mode.MaxLength = CType(resources.GetObject("cobEffect_BodyReshape_Mode.MaxLength"), Integer)
        Me.cobEffect_BodyReshape_Mode.Name = "cobEffect_BodyReshape_Mode"
        Me.cobEffect_BodyReshape_Mode.RightToLeft = CType(resources.GetObject("cobEffect_BodyReshape_Mode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cobEffect_BodyReshape_Mode.Size = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Size"), System.Drawing.Size)
        Me.cobEffect_BodyReshape_Mode.TabIndex = CType(resources.GetObject("cobEffect_BodyReshape_Mode.TabIndex"), Integer)
        Me.cobEffect_BodyReshape_Mode.Text = resources.GetString("cobEffect_BodyReshape_Mode.Text")
        Me.totGeneral.SetToolTip(Me.cobEffect_BodyReshape_Mode, resources.GetString("cobEffect_BodyReshape_Mode.ToolTip"))
        Me.cobEffect_BodyReshape_Mode.Visible = CType(resources.GetObject("cobEffect_BodyReshape_Mode.Visible"), Boolean)
        '
        'lblEffect_BodyReshape_Mode
        '
        Me.lblEffect_BodyReshape_Mode.AccessibleDescription = resources.GetString("lblEffect_BodyReshape_Mode.AccessibleDescription")
        Me.lblEffect_BodyReshape_Mode.AccessibleName = resources.GetString("lblEffect_BodyReshape_Mode.AccessibleName")
        Me.lblEffect_BodyReshape_Mode.Anchor = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_BodyReshape_Mode.AutoSize = CType(resources.GetObject("lblEffect_BodyReshape_Mode.AutoSize"), Boolean)
        Me.lblEffect_BodyReshape_Mode.Dock = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_BodyReshape_Mode.Enabled = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Enabled"), Boolean)
        Me.lblEffect_BodyReshape_Mode.Font = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Font"), System.Drawing.Font)
        Me.lblEffect_BodyReshape_Mode.Image = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Image"), System.Drawing.Image)
        Me.lblEffect_BodyReshape_Mode.ImageAlign = CType(resources.GetObject("lblEffect_BodyReshape_Mode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_BodyReshape_Mode.ImageIndex = CType(resources.GetObject("lblEffect_BodyReshape_Mode.ImageIndex"), Integer)
        Me.lblEffect_BodyReshape_Mode.ImeMode = CType(resources.GetObject("lblEffect_BodyReshape_Mode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_BodyReshape_Mode.Location = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Location"), System.Drawing.Point)
        Me.lblEffect_BodyReshape_Mode.Name = "lblEffect_BodyReshape_Mode"
        Me.lblEffect_BodyReshape_Mode.RightToLeft = CType(resources.GetObject("lblEffect_BodyReshape_Mode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_BodyReshape_Mode.Size = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Size"), System.Drawing.Size)
        Me.lblEffect_BodyReshape_Mode.TabIndex = CType(resources.GetObject("lblEffect_BodyReshape_Mode.TabIndex"), Integer)
        Me.lblEffect_BodyReshape_Mode.Text = resources.GetString("lblEffect_BodyReshape_Mode.Text")
        Me.lblEffect_BodyReshape_Mode.TextAlign = CType(resources.GetObject("lblEffect_BodyReshape_Mode.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_BodyReshape_Mode, resources.GetString("lblEffect_BodyReshape_Mode.ToolTip"))
        Me.lblEffect_BodyReshape_Mode.Visible = CType(resources.GetObject("lblEffect_BodyReshape_Mode.Visible"), Boolean)
        '
        'btnEffect_BodyReshape
        '
        Me.btnEffect_BodyReshape.AccessibleDescription = resources.GetString("btnEffect_BodyReshape.AccessibleDescription")
        Me.btnEffect_BodyReshape.AccessibleName = resources.GetString("btnEffect_BodyReshape.AccessibleName")
        Me.btnEffect_BodyReshape.Anchor = CType(resources.GetObject("btnEffect_BodyReshape.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEffect_BodyReshape.Appearance = CType(resources.GetObject("btnEffect_BodyReshape.Appearance"), System.Windows.Forms.Appearance)
        Me.btnEffect_BodyReshape.BackgroundImage = CType(resources.GetObject("btnEffect_BodyReshape.BackgroundImage"), System.Drawing.Image)
        Me.btnEffect_BodyReshape.CheckAlign = CType(resources.GetObject("btnEffect_BodyReshape.CheckAlign"), System.Drawing.ContentAlignment)
        Me.btnEffect_BodyReshape.Dock = CType(resources.GetObject("btnEffect_BodyReshape.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEffect_BodyReshape.Enabled = CType(resources.GetObject("btnEffect_BodyReshape.Enabled"), Boolean)
        Me.btnEffect_BodyReshape.FlatStyle = CType(resources.GetObject("btnEffect_BodyReshape.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEffect_BodyReshape.Font = CType(resources.GetObject("btnEffect_BodyReshape.Font"), System.Drawing.Font)
        Me.btnEffect_BodyReshape.Image = CType(resources.GetObject("btnEffect_BodyReshape.Image"), System.Drawing.Image)
        Me.btnEffect_BodyReshape.ImageAlign = CType(resources.GetObject("btnEffect_BodyReshape.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEffect_BodyReshape.ImageIndex = CType(resources.GetObject("btnEffect_BodyReshape.ImageIndex"), Integer)
        Me.btnEffect_BodyReshape.ImeMode = CType(resources.GetObject("btnEffect_BodyReshape.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEffect_BodyReshape.Location = CType(resources.GetObject("btnEffect_BodyReshape.Location"), System.Drawing.Point)
        Me.btnEffect_BodyReshape.Name = "btnEffect_BodyReshape"
        Me.btnEffect_BodyReshape.RightToLeft = CType(resources.GetObject("btnEffect_BodyReshape.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEffect_BodyReshape.Size = CType(resources.GetObject("btnEffect_BodyReshape.Size"), System.Drawing.Size)
        Me.btnEffect_BodyReshape.TabIndex = CType(resources.GetObject("btnEffect_BodyReshape.TabIndex"), Integer)
        Me.btnEffect_BodyReshape.Text = resources.GetString("btnEffect_BodyReshape.Text")
        Me.btnEffect_BodyReshape.TextAlign = CType(resources.GetObject("btnEffect_BodyReshape.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnEffect_BodyReshape, resources.GetString("btnEffect_BodyReshape.ToolTip"))
        Me.btnEffect_BodyReshape.Visible = CType(resources.GetObject("btnEffect_BodyReshape.Visible"), Boolean)
        '
        'lblEffect_InvertDemo
        '
        Me.lblEffect_InvertDemo.AccessibleDescription = resources.GetString("lblEffect_InvertDemo.AccessibleDescription")
        Me.lblEffect_InvertDemo.AccessibleName = resources.GetString("lblEffect_InvertDemo.AccessibleName")
        Me.lblEffect_InvertDemo.Anchor = CType(resources.GetObject("lblEffect_InvertDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_InvertDemo.AutoSize = CType(resources.GetObject("lblEffect_InvertDemo.AutoSize"), Boolean)
        Me.lblEffect_InvertDemo.Dock = CType(resources.GetObject("lblEffect_InvertDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_InvertDemo.Enabled = CType(resources.GetObject("lblEffect_InvertDemo.Enabled"), Boolean)
        Me.lblEffect_InvertDemo.Font = CType(resources.GetObject("lblEffect_InvertDemo.Font"), System.Drawing.Font)
        Me.lblEffect_InvertDemo.Image = CType(resources.GetObject("lblEffect_InvertDemo.Image"), System.Drawing.Image)
        Me.lblEffect_InvertDemo.ImageAlign = CType(resources.GetObject("lblEffect_InvertDemo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_InvertDemo.ImageIndex = CType(resources.GetObject("lblEffect_InvertDemo.ImageIndex"), Integer)
        Me.lblEffect_InvertDemo.ImeMode = CType(resources.GetObject("lblEffect_InvertDemo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_InvertDemo.Location = CType(resources.GetObject("lblEffect_InvertDemo.Location"), System.Drawing.Point)
        Me.lblEffect_InvertDemo.Name = "lblEffect_InvertDemo"
        Me.lblEffect_InvertDemo.RightToLeft = CType(resources.GetObject("lblEffect_InvertDemo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_InvertDemo.Size = CType(resources.GetObject("lblEffect_InvertDemo.Size"), System.Drawing.Size)
        Me.lblEffect_InvertDemo.TabIndex = CType(resources.GetObject("lblEffect_InvertDemo.TabIndex"), Integer)
        Me.lblEffect_InvertDemo.Text = resources.GetString("lblEffect_InvertDemo.Text")
        Me.lblEffect_InvertDemo.TextAlign = CType(resources.GetObject("lblEffect_InvertDemo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_InvertDemo, resources.GetString("lblEffect_InvertDemo.ToolTip"))
        Me.lblEffect_InvertDemo.Visible = CType(resources.GetObject("lblEffect_InvertDemo.Visible"), Boolean)
        '
        'lblEffect_Invert
        '
        Me.lblEffect_Invert.AccessibleDescription = resources.GetString("lblEffect_Invert.AccessibleDescription")
        Me.lblEffect_Invert.AccessibleName = resources.GetString("lblEffect_Invert.AccessibleName")
        Me.lblEffect_Invert.Anchor = CType(resources.GetObject("lblEffect_Invert.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_Invert.AutoSize = CType(resources.GetObject("lblEffect_Invert.AutoSize"), Boolean)
        Me.lblEffect_Invert.Dock = CType(resources.GetObject("lblEffect_Invert.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_Invert.Enabled = CType(resources.GetObject("lblEffect_Invert.Enabled"), Boolean)
        Me.lblEffect_Invert.Font = CType(resources.GetObject("lblEffect_Invert.Font"), System.Drawing.Font)
        Me.lblEffect_Invert.Image = CType(resources.GetObject("lblEffect_Invert.Image"), System.Drawing.Image)
        Me.lblEffect_Invert.ImageAlign = CType(resources.GetObject("lblEffect_Invert.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_Invert.ImageIndex = CType(resources.GetObject("lblEffect_Invert.ImageIndex"), Integer)
        Me.lblEffect_Invert.ImeMode = CType(resources.GetObject("lblEffect_Invert.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_Invert.Location = CType(resources.GetObject("lblEffect_Invert.Location"), System.Drawing.Point)
        Me.lblEffect_Invert.Name = "lblEffect_Invert"
        Me.lblEffect_Invert.RightToLeft = CType(resources.GetObject("lblEffect_Invert.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_Invert.Size = CType(resources.GetObject("lblEffect_Invert.Size"), System.Drawing.Size)
        Me.lblEffect_Invert.TabIndex = CType(resources.GetObject("lblEffect_Invert.TabIndex"), Integer)
        Me.lblEffect_Invert.Text = resources.GetString("lblEffect_Invert.Text")
        Me.lblEffect_Invert.TextAlign = CType(resources.GetObject("lblEffect_Invert.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_Invert, resources.GetString("lblEffect_Invert.ToolTip"))
        Me.lblEffect_Invert.Visible = CType(resources.GetObject("lblEffect_Invert.Visible"), Boolean)
        '
        'lblEffect_InvertTitle
        '
        Me.lblEffect_InvertTitle.AccessibleDescription = resources.GetString("lblEffect_InvertTitle.AccessibleDescription")
        Me.lblEffect_InvertTitle.AccessibleName = resources.GetString("lblEffect_InvertTitle.AccessibleName")
        Me.lblEffect_InvertTitle.Anchor = CType(resources.GetObject("lblEffect_InvertTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_InvertTitle.AutoSize = CType(resources.GetObject("lblEffect_InvertTitle.AutoSize"), Boolean)
        Me.lblEffect_InvertTitle.Dock = CType(resources.GetObject("lblEffect_InvertTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_InvertTitle.Enabled = CType(resources.GetObject("lblEffect_InvertTitle.Enabled"), Boolean)
        Me.lblEffect_InvertTitle.Font = CType(resources.GetObject("lblEffect_InvertTitle.Font"), System.Drawing.Font)
        Me.lblEffect_InvertTitle.Image = CType(resources.GetObject("lblEffect_InvertTitle.Image"), System.Drawing.Image)
        Me.lblEffect_InvertTitle.ImageAlign = CType(resources.GetObject("lblEffect_InvertTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_InvertTitle.ImageIndex = CType(resources.GetObject("lblEffect_InvertTitle.ImageIndex"), Integer)
        Me.lblEffect_InvertTitle.ImeMode = CType(resources.GetObject("lblEffect_InvertTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_InvertTitle.Location = CType(resources.GetObject("lblEffect_InvertTitle.Location"), System.Drawing.Point)
        Me.lblEffect_InvertTitle.Name = "lblEffect_InvertTitle"
        Me.lblEffect_InvertTitle.RightToLeft = CType(resources.GetObject("lblEffect_InvertTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_InvertTitle.Size = CType(resources.GetObject("lblEffect_InvertTitle.Size"), System.Drawing.Size)
        Me.lblEffect_InvertTitle.TabIndex = CType(resources.GetObject("lblEffect_InvertTitle.TabIndex"), Integer)
        Me.lblEffect_InvertTitle.Text = resources.GetString("lblEffect_InvertTitle.Text")
        Me.lblEffect_InvertTitle.TextAlign = CType(resources.GetObject("lblEffect_InvertTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_InvertTitle, resources.GetString("lblEffect_InvertTitle.ToolTip"))
        Me.lblEffect_InvertTitle.Visible = CType(resources.GetObject("lblEffect_InvertTitle.Visible"), Boolean)
        '
        'grbEffect_Sepia
        '
        Me.grbEffect_Sepia.AccessibleDescription = resources.GetString("grbEffect_Sepia.AccessibleDescription")
        Me.grbEffect_Sepia.AccessibleName = resources.GetString("grbEffect_Sepia.AccessibleName")
        Me.grbEffect_Sepia.Anchor = CType(resources.GetObject("grbEffect_Sepia.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbEffect_Sepia.BackgroundImage = CType(resources.GetObject("grbEffect_Sepia.BackgroundImage"), System.Drawing.Image)
        Me.grbEffect_Sepia.Controls.Add(Me.lblEffect_SepiaDemo)
        Me.grbEffect_Sepia.Controls.Add(Me.lblEffect_SepiaTitle)
        Me.grbEffect_Sepia.Controls.Add(Me.btnEffect_Sepia)
        Me.grbEffect_Sepia.Controls.Add(Me.lblEffect_Sepia)
        Me.grbEffect_Sepia.Dock = CType(resources.GetObject("grbEffect_Sepia.Dock"), System.Windows.Forms.DockStyle)
        Me.grbEffect_Sepia.Enabled = CType(resources.GetObject("grbEffect_Sepia.Enabled"), Boolean)
        Me.grbEffect_Sepia.Font = CType(resources.GetObject("grbEffect_Sepia.Font"), System.Drawing.Font)
        Me.grbEffect_Sepia.ImeMode = CType(resources.GetObject("grbEffect_Sepia.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbEffect_Sepia.Location = CType(resources.GetObject("grbEffect_Sepia.Location"), System.Drawing.Point)
        Me.grbEffect_Sepia.Name = "grbEffect_Sepia"
        Me.grbEffect_Sepia.RightToLeft = CType(resources.GetObject("grbEffect_Sepia.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbEffect_Sepia.Size = CType(resources.GetObject("grbEffect_Sepia.Size"), System.Drawing.Size)
        Me.grbEffect_Sepia.TabIndex = CType(resources.GetObject("grbEffect_Sepia.TabIndex"), Integer)
        Me.grbEffect_Sepia.TabStop = False
        Me.grbEffect_Sepia.Text = resources.GetString("grbEffect_Sepia.Text")
        Me.totGeneral.SetToolTip(Me.grbEffect_Sepia, resources.GetString("grbEffect_Sepia.ToolTip"))
        Me.grbEffect_Sepia.Visible = CType(resources.GetObject("grbEffect_Sepia.Visible"), Boolean)
        '
        'lblEffect_SepiaDemo
        '
        Me.lblEffect_SepiaDemo.AccessibleDescription = resources.GetString("lblEffect_SepiaDemo.AccessibleDescription")
        Me.lblEffect_SepiaDemo.AccessibleName = resources.GetString("lblEffect_SepiaDemo.AccessibleName")
        Me.lblEffect_SepiaDemo.Anchor = CType(resources.GetObject("lblEffect_SepiaDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SepiaDemo.AutoSize = CType(resources.GetObject("lblEffect_SepiaDemo.AutoSize"), Boolean)
        Me.lblEffect_SepiaDemo.Dock = CType(resources.GetObject("lblEffect_SepiaDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SepiaDemo.Enabled = CType(resources.GetObject("lblEffect_SepiaDemo.Enabled"), Boolean)
        Me.lblEffect_SepiaDemo.Font = CType(resources.GetObject("lblEffect_SepiaDemo.Font"), System.Drawing.Font)
        Me.lblEffect_SepiaDemo.Image = CType(resources.GetObject("lblEffect_SepiaDemo.Image"), System.Drawing.Image)
        Me.lblEffect_SepiaDemo.ImageAlign = CType(resources.GetObject("lblEffect_SepiaDemo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SepiaDemo.ImageIndex = CType(resources.GetObject("lblEffect_SepiaDemo.ImageIndex"), Integer)
        Me.lblEffect_SepiaDemo.ImeMode = CType(resources.GetObject("lblEffect_SepiaDemo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SepiaDemo.Location = CType(resources.GetObject("lblEffect_SepiaDemo.Location"), System.Drawing.Point)
        Me.lblEffect_SepiaDemo.Name = "lblEffect_SepiaDemo"
        Me.lblEffect_SepiaDemo.RightToLeft = CType(resources.GetObject("lblEffect_SepiaDemo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SepiaDemo.Size = CType(resources.GetObject("lblEffect_SepiaDemo.Size"), System.Drawing.Size)
        Me.lblEffect_SepiaDemo.TabIndex = CType(resources.GetObject("lblEffect_SepiaDemo.TabIndex"), Integer)
        Me.lblEffect_SepiaDemo.Text = resources.GetString("lblEffect_SepiaDemo.Text")
        Me.lblEffect_SepiaDemo.TextAlign = CType(resources.GetObject("lblEffect_SepiaDemo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SepiaDemo, resources.GetString("lblEffect_SepiaDemo.ToolTip"))
        Me.lblEffect_SepiaDemo.Visible = CType(resources.GetObject("lblEffect_SepiaDemo.Visible"), Boolean)
        '
        'lblEffect_SepiaTitle
        '
        Me.lblEffect_SepiaTitle.AccessibleDescription = resources.GetString("lblEffect_SepiaTitle.AccessibleDescription")
        Me.lblEffect_SepiaTitle.AccessibleName = resources.GetString("lblEffect_SepiaTitle.AccessibleName")
        Me.lblEffect_SepiaTitle.Anchor = CType(resources.GetObject("lblEffect_SepiaTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SepiaTitle.AutoSize = CType(resources.GetObject("lblEffect_SepiaTitle.AutoSize"), Boolean)
        Me.lblEffect_SepiaTitle.Dock = CType(resources.GetObject("lblEffect_SepiaTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SepiaTitle.Enabled = CType(resources.GetObject("lblEffect_SepiaTitle.Enabled"), Boolean)
        Me.lblEffect_SepiaTitle.Font = CType(resources.GetObject("lblEffect_SepiaTitle.Font"), System.Drawing.Font)
        Me.lblEffect_SepiaTitle.Image = CType(resources.GetObject("lblEffect_SepiaTitle.Image"), System.Drawing.Image)
        Me.lblEffect_SepiaTitle.ImageAlign = CType(resources.GetObject("lblEffect_SepiaTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SepiaTitle.ImageIndex = CType(resources.GetObject("lblEffect_SepiaTitle.ImageIndex"), Integer)
        Me.lblEffect_SepiaTitle.ImeMode = CType(resources.GetObject("lblEffect_SepiaTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SepiaTitle.Location = CType(resources.GetObject("lblEffect_SepiaTitle.Location"), System.Drawing.Point)
        Me.lblEffect_SepiaTitle.Name = "lblEffect_SepiaTitle"
        Me.lblEffect_SepiaTitle.RightToLeft = CType(resources.GetObject("lblEffect_SepiaTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SepiaTitle.Size = CType(resources.GetObject("lblEffect_SepiaTitle.Size"), System.Drawing.Size)
        Me.lblEffect_SepiaTitle.TabIndex = CType(resources.GetObject("lblEffect_SepiaTitle.TabIndex"), Integer)
        Me.lblEffect_SepiaTitle.Text = resources.GetString("lblEffect_SepiaTitle.Text")
        Me.lblEffect_SepiaTitle.TextAlign = CType(resources.GetObject("lblEffect_SepiaTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SepiaTitle, resources.GetString("lblEffect_SepiaTitle.ToolTip"))
        Me.lblEffect_SepiaTitle.Visible = CType(resources.GetObject("lblEffect_SepiaTitle.Visible"), Boolean)
        '
        'btnEffect_Sepia
        '
        Me.btnEffect_Sepia.AccessibleDescription = resources.GetString("btnEffect_Sepia.AccessibleDescription")
        Me.btnEffect_Sepia.AccessibleName = resources.GetString("btnEffect_Sepia.AccessibleName")
        Me.btnEffect_Sepia.Anchor = CType(resources.GetObject("btnEffect_Sepia.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEffect_Sepia.BackgroundImage = CType(resources.GetObject("btnEffect_Sepia.BackgroundImage"), System.Drawing.Image)
        Me.btnEffect_Sepia.Dock = CType(resources.GetObject("btnEffect_Sepia.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEffect_Sepia.Enabled = CType(resources.GetObject("btnEffect_Sepia.Enabled"), Boolean)
        Me.btnEffect_Sepia.FlatStyle = CType(resources.GetObject("btnEffect_Sepia.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEffect_Sepia.Font = CType(resources.GetObject("btnEffect_Sepia.Font"), System.Drawing.Font)
        Me.btnEffect_Sepia.Image = CType(resources.GetObject("btnEffect_Sepia.Image"), System.Drawing.Image)
        Me.btnEffect_Sepia.ImageAlign = CType(resources.GetObject("btnEffect_Sepia.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEffect_Sepia.ImageIndex = CType(resources.GetObject("btnEffect_Sepia.ImageIndex"), Integer)
        Me.btnEffect_Sepia.ImeMode = CType(resources.GetObject("btnEffect_Sepia.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEffect_Sepia.Location = CType(resources.GetObject("btnEffect_Sepia.Location"), System.Drawing.Point)
        Me.btnEffect_Sepia.Name = "btnEffect_Sepia"
        Me.btnEffect_Sepia.RightToLeft = CType(resources.GetObject("btnEffect_Sepia.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEffect_Sepia.Size = CType(resources.GetObject("btnEffect_Sepia.Size"), System.Drawing.Size)
        Me.btnEffect_Sepia.TabIndex = CType(resources.GetObject("btnEffect_Sepia.TabIndex"), Integer)
        Me.btnEffect_Sepia.Text = resources.GetString("btnEffect_Sepia.Text")
        Me.btnEffect_Sepia.TextAlign = CType(resources.GetObject("btnEffect_Sepia.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnEffect_Sepia, resources.GetString("btnEffect_Sepia.ToolTip"))
        Me.btnEffect_Sepia.Visible = CType(resources.GetObject("btnEffect_Sepia.Visible"), Boolean)
        '
        'lblEffect_Sepia
        '
        Me.lblEffect_Sepia.AccessibleDescription = resources.GetString("lblEffect_Sepia.AccessibleDescription")
        Me.lblEffect_Sepia.AccessibleName = resources.GetString("lblEffect_Sepia.AccessibleName")
        Me.lblEffect_Sepia.Anchor = CType(resources.GetObject("lblEffect_Sepia.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_Sepia.AutoSize = CType(resources.GetObject("lblEffect_Sepia.AutoSize"), Boolean)
        Me.lblEffect_Sepia.Dock = CType(resources.GetObject("lblEffect_Sepia.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_Sepia.Enabled = CType(resources.GetObject("lblEffect_Sepia.Enabled"), Boolean)
        Me.lblEffect_Sepia.Font = CType(resources.GetObject("lblEffect_Sepia.Font"), System.Drawing.Font)
        Me.lblEffect_Sepia.Image = CType(resources.GetObject("lblEffect_Sepia.Image"), System.Drawing.Image)
        Me.lblEffect_Sepia.ImageAlign = CType(resources.GetObject("lblEffect_Sepia.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_Sepia.ImageIndex = CType(resources.GetObject("lblEffect_Sepia.ImageIndex"), Integer)
        Me.lblEffect_Sepia.ImeMode = CType(resources.GetObject("lblEffect_Sepia.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_Sepia.Location = CType(resources.GetObject("lblEffect_Sepia.Location"), System.Drawing.Point)
        Me.lblEffect_Sepia.Name = "lblEffect_Sepia"
        Me.lblEffect_Sepia.RightToLeft = CType(resources.GetObject("lblEffect_Sepia.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_Sepia.Size = CType(resources.GetObject("lblEffect_Sepia.Size"), System.Drawing.Size)
        Me.lblEffect_Sepia.TabIndex = CType(resources.GetObject("lblEffect_Sepia.TabIndex"), Integer)
        Me.lblEffect_Sepia.Text = resources.GetString("lblEffect_Sepia.Text")
        Me.lblEffect_Sepia.TextAlign = CType(resources.GetObject("lblEffect_Sepia.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_Sepia, resources.GetString("lblEffect_Sepia.ToolTip"))
        Me.lblEffect_Sepia.Visible = CType(resources.GetObject("lblEffect_Sepia.Visible"), Boolean)
        '
        'grbEffect_SoftLensEffect
        '
        Me.grbEffect_SoftLensEffect.AccessibleDescription = resources.GetString("grbEffect_SoftLensEffect.AccessibleDescription")
        Me.grbEffect_SoftLensEffect.AccessibleName = resources.GetString("grbEffect_SoftLensEffect.AccessibleName")
        Me.grbEffect_SoftLensEffect.Anchor = CType(resources.GetObject("grbEffect_SoftLensEffect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbEffect_SoftLensEffect.BackgroundImage = CType(resources.GetObject("grbEffect_SoftLensEffect.BackgroundImage"), System.Drawing.Image)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensDemo)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensEffectHeader)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensEffectTitle)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensEffect)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLens_Dummy1)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensEffectSoft)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLensEffectNoEffect)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.lblEffect_SoftLens_Dummy2)
        Me.grbEffect_SoftLensEffect.Controls.Add(Me.trbTabEffect_SoftLensEffect)
        Me.grbEffect_SoftLensEffect.Dock = CType(resources.GetObject("grbEffect_SoftLensEffect.Dock"), System.Windows.Forms.DockStyle)
        Me.grbEffect_SoftLensEffect.Enabled = CType(resources.GetObject("grbEffect_SoftLensEffect.Enabled"), Boolean)
        Me.grbEffect_SoftLensEffect.Font = CType(resources.GetObject("grbEffect_SoftLensEffect.Font"), System.Drawing.Font)
        Me.grbEffect_SoftLensEffect.ImeMode = CType(resources.GetObject("grbEffect_SoftLensEffect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbEffect_SoftLensEffect.Location = CType(resources.GetObject("grbEffect_SoftLensEffect.Location"), System.Drawing.Point)
        Me.grbEffect_SoftLensEffect.Name = "grbEffect_SoftLensEffect"
        Me.grbEffect_SoftLensEffect.RightToLeft = CType(resources.GetObject("grbEffect_SoftLensEffect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbEffect_SoftLensEffect.Size = CType(resources.GetObject("grbEffect_SoftLensEffect.Size"), System.Drawing.Size)
        Me.grbEffect_SoftLensEffect.TabIndex = CType(resources.GetObject("grbEffect_SoftLensEffect.TabIndex"), Integer)
        Me.grbEffect_SoftLensEffect.TabStop = False
        Me.grbEffect_SoftLensEffect.Text = resources.GetString("grbEffect_SoftLensEffect.Text")
        Me.totGeneral.SetToolTip(Me.grbEffect_SoftLensEffect, resources.GetString("grbEffect_SoftLensEffect.ToolTip"))
        Me.grbEffect_SoftLensEffect.Visible = CType(resources.GetObject("grbEffect_SoftLensEffect.Visible"), Boolean)
        '
        'lblEffect_SoftLensDemo
        '
        Me.lblEffect_SoftLensDemo.AccessibleDescription = resources.GetString("lblEffect_SoftLensDemo.AccessibleDescription")
        Me.lblEffect_SoftLensDemo.AccessibleName = resources.GetString("lblEffect_SoftLensDemo.AccessibleName")
        Me.lblEffect_SoftLensDemo.Anchor = CType(resources.GetObject("lblEffect_SoftLensDemo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SoftLensDemo.AutoSize = CType(resources.GetObject("lblEffect_SoftLensDemo.AutoSize"), Boolean)
        Me.lblEffect_SoftLensDemo.Dock = CType(resources.GetObject("lblEffect_SoftLensDemo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SoftLensDemo.Enabled = CType(resources.GetObject("lblEffect_SoftLensDemo.Enabled"), Boolean)
        Me.lblEffect_SoftLensDemo.Font = CType(resources.GetObject("lblEffect_SoftLensDemo.Font"), System.Drawing.Font)
    End Sub

End Class

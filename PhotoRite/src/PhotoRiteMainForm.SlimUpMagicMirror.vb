Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Form Controls Declaration"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart22()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'lblEffect_SkinCleaner_Demo
        '
        Me.lblEffect_SkinCleaner_Demo.Location = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.Location"), System.Drawing.Point)
        Me.lblEffect_SkinCleaner_Demo.Name = "lblEffect_SkinCleaner_Demo"
        Me.lblEffect_SkinCleaner_Demo.RightToLeft = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SkinCleaner_Demo.Size = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.Size"), System.Drawing.Size)
        Me.lblEffect_SkinCleaner_Demo.TabIndex = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.TabIndex"), Integer)
        Me.lblEffect_SkinCleaner_Demo.Text = resources.GetString("lblEffect_SkinCleaner_Demo.Text")
        Me.lblEffect_SkinCleaner_Demo.TextAlign = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SkinCleaner_Demo, resources.GetString("lblEffect_SkinCleaner_Demo.ToolTip"))
        Me.lblEffect_SkinCleaner_Demo.Visible = CType(resources.GetObject("lblEffect_SkinCleaner_Demo.Visible"), Boolean)
        '
        'lblEffect_SkinCleaner_Title
        '
        Me.lblEffect_SkinCleaner_Title.AccessibleDescription = resources.GetString("lblEffect_SkinCleaner_Title.AccessibleDescription")
        Me.lblEffect_SkinCleaner_Title.AccessibleName = resources.GetString("lblEffect_SkinCleaner_Title.AccessibleName")
        Me.lblEffect_SkinCleaner_Title.Anchor = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SkinCleaner_Title.AutoSize = CType(resources.GetObject("lblEffect_SkinCleaner_Title.AutoSize"), Boolean)
        Me.lblEffect_SkinCleaner_Title.Dock = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SkinCleaner_Title.Enabled = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Enabled"), Boolean)
        Me.lblEffect_SkinCleaner_Title.Font = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Font"), System.Drawing.Font)
        Me.lblEffect_SkinCleaner_Title.Image = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Image"), System.Drawing.Image)
        Me.lblEffect_SkinCleaner_Title.ImageAlign = CType(resources.GetObject("lblEffect_SkinCleaner_Title.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SkinCleaner_Title.ImageIndex = CType(resources.GetObject("lblEffect_SkinCleaner_Title.ImageIndex"), Integer)
        Me.lblEffect_SkinCleaner_Title.ImeMode = CType(resources.GetObject("lblEffect_SkinCleaner_Title.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SkinCleaner_Title.Location = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Location"), System.Drawing.Point)
        Me.lblEffect_SkinCleaner_Title.Name = "lblEffect_SkinCleaner_Title"
        Me.lblEffect_SkinCleaner_Title.RightToLeft = CType(resources.GetObject("lblEffect_SkinCleaner_Title.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SkinCleaner_Title.Size = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Size"), System.Drawing.Size)
        Me.lblEffect_SkinCleaner_Title.TabIndex = CType(resources.GetObject("lblEffect_SkinCleaner_Title.TabIndex"), Integer)
        Me.lblEffect_SkinCleaner_Title.Text = resources.GetString("lblEffect_SkinCleaner_Title.Text")
        Me.lblEffect_SkinCleaner_Title.TextAlign = CType(resources.GetObject("lblEffect_SkinCleaner_Title.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SkinCleaner_Title, resources.GetString("lblEffect_SkinCleaner_Title.ToolTip"))
        Me.lblEffect_SkinCleaner_Title.Visible = CType(resources.GetObject("lblEffect_SkinCleaner_Title.Visible"), Boolean)
        '
        'lblEffect_SkinCleaner_Text
        '
        Me.lblEffect_SkinCleaner_Text.AccessibleDescription = resources.GetString("lblEffect_SkinCleaner_Text.AccessibleDescription")
        Me.lblEffect_SkinCleaner_Text.AccessibleName = resources.GetString("lblEffect_SkinCleaner_Text.AccessibleName")
        Me.lblEffect_SkinCleaner_Text.Anchor = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SkinCleaner_Text.AutoSize = CType(resources.GetObject("lblEffect_SkinCleaner_Text.AutoSize"), Boolean)
        Me.lblEffect_SkinCleaner_Text.Dock = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SkinCleaner_Text.Enabled = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Enabled"), Boolean)
        Me.lblEffect_SkinCleaner_Text.Font = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Font"), System.Drawing.Font)
        Me.lblEffect_SkinCleaner_Text.Image = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Image"), System.Drawing.Image)
        Me.lblEffect_SkinCleaner_Text.ImageAlign = CType(resources.GetObject("lblEffect_SkinCleaner_Text.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SkinCleaner_Text.ImageIndex = CType(resources.GetObject("lblEffect_SkinCleaner_Text.ImageIndex"), Integer)
        Me.lblEffect_SkinCleaner_Text.ImeMode = CType(resources.GetObject("lblEffect_SkinCleaner_Text.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SkinCleaner_Text.Location = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Location"), System.Drawing.Point)
        Me.lblEffect_SkinCleaner_Text.Name = "lblEffect_SkinCleaner_Text"
        Me.lblEffect_SkinCleaner_Text.RightToLeft = CType(resources.GetObject("lblEffect_SkinCleaner_Text.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SkinCleaner_Text.Size = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Size"), System.Drawing.Size)
        Me.lblEffect_SkinCleaner_Text.TabIndex = CType(resources.GetObject("lblEffect_SkinCleaner_Text.TabIndex"), Integer)
        Me.lblEffect_SkinCleaner_Text.Text = resources.GetString("lblEffect_SkinCleaner_Text.Text")
        Me.lblEffect_SkinCleaner_Text.TextAlign = CType(resources.GetObject("lblEffect_SkinCleaner_Text.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SkinCleaner_Text, resources.GetString("lblEffect_SkinCleaner_Text.ToolTip"))
        Me.lblEffect_SkinCleaner_Text.Visible = CType(resources.GetObject("lblEffect_SkinCleaner_Text.Visible"), Boolean)
        '
        'grbEffect_SlimUp
        '
        Me.grbEffect_SlimUp.AccessibleDescription = resources.GetString("grbEffect_SlimUp.AccessibleDescription")
        Me.grbEffect_SlimUp.AccessibleName = resources.GetString("grbEffect_SlimUp.AccessibleName")
        Me.grbEffect_SlimUp.Anchor = CType(resources.GetObject("grbEffect_SlimUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbEffect_SlimUp.BackgroundImage = CType(resources.GetObject("grbEffect_SlimUp.BackgroundImage"), System.Drawing.Image)
        Me.grbEffect_SlimUp.Controls.Add(Me.cobEffect_SlimUp_Mode)
        Me.grbEffect_SlimUp.Controls.Add(Me.lblEffect_SlimUp_Mode)
        Me.grbEffect_SlimUp.Controls.Add(Me.btnEffect_SlimUp)
        Me.grbEffect_SlimUp.Controls.Add(Me.lblEffect_SlimUp_Demo)
        Me.grbEffect_SlimUp.Controls.Add(Me.lblEffect_SlimUpTitle)
        Me.grbEffect_SlimUp.Controls.Add(Me.lblEffect_SlimUp_Descript)
        Me.grbEffect_SlimUp.Dock = CType(resources.GetObject("grbEffect_SlimUp.Dock"), System.Windows.Forms.DockStyle)
        Me.grbEffect_SlimUp.Enabled = CType(resources.GetObject("grbEffect_SlimUp.Enabled"), Boolean)
        Me.grbEffect_SlimUp.Font = CType(resources.GetObject("grbEffect_SlimUp.Font"), System.Drawing.Font)
        Me.grbEffect_SlimUp.ImeMode = CType(resources.GetObject("grbEffect_SlimUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbEffect_SlimUp.Location = CType(resources.GetObject("grbEffect_SlimUp.Location"), System.Drawing.Point)
        Me.grbEffect_SlimUp.Name = "grbEffect_SlimUp"
        Me.grbEffect_SlimUp.RightToLeft = CType(resources.GetObject("grbEffect_SlimUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbEffect_SlimUp.Size = CType(resources.GetObject("grbEffect_SlimUp.Size"), System.Drawing.Size)
        Me.grbEffect_SlimUp.TabIndex = CType(resources.GetObject("grbEffect_SlimUp.TabIndex"), Integer)
        Me.grbEffect_SlimUp.TabStop = False
        Me.grbEffect_SlimUp.Text = resources.GetString("grbEffect_SlimUp.Text")
        Me.totGeneral.SetToolTip(Me.grbEffect_SlimUp, resources.GetString("grbEffect_SlimUp.ToolTip"))
        Me.grbEffect_SlimUp.Visible = CType(resources.GetObject("grbEffect_SlimUp.Visible"), Boolean)
        '
        'cobEffect_SlimUp_Mode
        '
        Me.cobEffect_SlimUp_Mode.AccessibleDescription = resources.GetString("cobEffect_SlimUp_Mode.AccessibleDescription")
        Me.cobEffect_SlimUp_Mode.AccessibleName = resources.GetString("cobEffect_SlimUp_Mode.AccessibleName")
        Me.cobEffect_SlimUp_Mode.Anchor = CType(resources.GetObject("cobEffect_SlimUp_Mode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobEffect_SlimUp_Mode.BackgroundImage = CType(resources.GetObject("cobEffect_SlimUp_Mode.BackgroundImage"), System.Drawing.Image)
        Me.cobEffect_SlimUp_Mode.Dock = CType(resources.GetObject("cobEffect_SlimUp_Mode.Dock"), System.Windows.Forms.DockStyle)
        Me.cobEffect_SlimUp_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobEffect_SlimUp_Mode.Enabled = CType(resources.GetObject("cobEffect_SlimUp_Mode.Enabled"), Boolean)
        Me.cobEffect_SlimUp_Mode.Font = CType(resources.GetObject("cobEffect_SlimUp_Mode.Font"), System.Drawing.Font)
        Me.cobEffect_SlimUp_Mode.ImeMode = CType(resources.GetObject("cobEffect_SlimUp_Mode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cobEffect_SlimUp_Mode.IntegralHeight = CType(resources.GetObject("cobEffect_SlimUp_Mode.IntegralHeight"), Boolean)
        Me.cobEffect_SlimUp_Mode.ItemHeight = CType(resources.GetObject("cobEffect_SlimUp_Mode.ItemHeight"), Integer)
        Me.cobEffect_SlimUp_Mode.Items.AddRange(New Object() {resources.GetString("cobEffect_SlimUp_Mode.Items"), resources.GetString("cobEffect_SlimUp_Mode.Items1"), resources.GetString("cobEffect_SlimUp_Mode.Items2")})
        Me.cobEffect_SlimUp_Mode.Location = CType(resources.GetObject("cobEffect_SlimUp_Mode.Location"), System.Drawing.Point)
        Me.cobEffect_SlimUp_Mode.MaxDropDownItems = CType(resources.GetObject("cobEffect_SlimUp_Mode.MaxDropDownItems"), Integer)
        Me.cobEffect_SlimUp_Mode.MaxLength = CType(resources.GetObject("cobEffect_SlimUp_Mode.MaxLength"), Integer)
        Me.cobEffect_SlimUp_Mode.Name = "cobEffect_SlimUp_Mode"
        Me.cobEffect_SlimUp_Mode.RightToLeft = CType(resources.GetObject("cobEffect_SlimUp_Mode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cobEffect_SlimUp_Mode.Size = CType(resources.GetObject("cobEffect_SlimUp_Mode.Size"), System.Drawing.Size)
        Me.cobEffect_SlimUp_Mode.TabIndex = CType(resources.GetObject("cobEffect_SlimUp_Mode.TabIndex"), Integer)
        Me.cobEffect_SlimUp_Mode.Text = resources.GetString("cobEffect_SlimUp_Mode.Text")
        Me.totGeneral.SetToolTip(Me.cobEffect_SlimUp_Mode, resources.GetString("cobEffect_SlimUp_Mode.ToolTip"))
        Me.cobEffect_SlimUp_Mode.Visible = CType(resources.GetObject("cobEffect_SlimUp_Mode.Visible"), Boolean)
        '
        'lblEffect_SlimUp_Mode
        '
        Me.lblEffect_SlimUp_Mode.AccessibleDescription = resources.GetString("lblEffect_SlimUp_Mode.AccessibleDescription")
        Me.lblEffect_SlimUp_Mode.AccessibleName = resources.GetString("lblEffect_SlimUp_Mode.AccessibleName")
        Me.lblEffect_SlimUp_Mode.Anchor = CType(resources.GetObject("lblEffect_SlimUp_Mode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SlimUp_Mode.AutoSize = CType(resources.GetObject("lblEffect_SlimUp_Mode.AutoSize"), Boolean)
        Me.lblEffect_SlimUp_Mode.Dock = CType(resources.GetObject("lblEffect_SlimUp_Mode.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SlimUp_Mode.Enabled = CType(resources.GetObject("lblEffect_SlimUp_Mode.Enabled"), Boolean)
        Me.lblEffect_SlimUp_Mode.Font = CType(resources.GetObject("lblEffect_SlimUp_Mode.Font"), System.Drawing.Font)
        Me.lblEffect_SlimUp_Mode.Image = CType(resources.GetObject("lblEffect_SlimUp_Mode.Image"), System.Drawing.Image)
        Me.lblEffect_SlimUp_Mode.ImageAlign = CType(resources.GetObject("lblEffect_SlimUp_Mode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SlimUp_Mode.ImageIndex = CType(resources.GetObject("lblEffect_SlimUp_Mode.ImageIndex"), Integer)
        Me.lblEffect_SlimUp_Mode.ImeMode = CType(resources.GetObject("lblEffect_SlimUp_Mode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SlimUp_Mode.Location = CType(resources.GetObject("lblEffect_SlimUp_Mode.Location"), System.Drawing.Point)
        Me.lblEffect_SlimUp_Mode.Name = "lblEffect_SlimUp_Mode"
        Me.lblEffect_SlimUp_Mode.RightToLeft = CType(resources.GetObject("lblEffect_SlimUp_Mode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SlimUp_Mode.Size = CType(resources.GetObject("lblEffect_SlimUp_Mode.Size"), System.Drawing.Size)
        Me.lblEffect_SlimUp_Mode.TabIndex = CType(resources.GetObject("lblEffect_SlimUp_Mode.TabIndex"), Integer)
        Me.lblEffect_SlimUp_Mode.Text = resources.GetString("lblEffect_SlimUp_Mode.Text")
        Me.lblEffect_SlimUp_Mode.TextAlign = CType(resources.GetObject("lblEffect_SlimUp_Mode.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SlimUp_Mode, resources.GetString("lblEffect_SlimUp_Mode.ToolTip"))
        Me.lblEffect_SlimUp_Mode.Visible = CType(resources.GetObject("lblEffect_SlimUp_Mode.Visible"), Boolean)
        '
        'btnEffect_SlimUp
        '
        Me.btnEffect_SlimUp.AccessibleDescription = resources.GetString("btnEffect_SlimUp.AccessibleDescription")
        Me.btnEffect_SlimUp.AccessibleName = resources.GetString("btnEffect_SlimUp.AccessibleName")
        Me.btnEffect_SlimUp.Anchor = CType(resources.GetObject("btnEffect_SlimUp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEffect_SlimUp.Appearance = CType(resources.GetObject("btnEffect_SlimUp.Appearance"), System.Windows.Forms.Appearance)
        Me.btnEffect_SlimUp.BackgroundImage = CType(resources.GetObject("btnEffect_SlimUp.BackgroundImage"), System.Drawing.Image)
        Me.btnEffect_SlimUp.CheckAlign = CType(resources.GetObject("btnEffect_SlimUp.CheckAlign"), System.Drawing.ContentAlignment)
        Me.btnEffect_SlimUp.Dock = CType(resources.GetObject("btnEffect_SlimUp.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEffect_SlimUp.Enabled = CType(resources.GetObject("btnEffect_SlimUp.Enabled"), Boolean)
        Me.btnEffect_SlimUp.FlatStyle = CType(resources.GetObject("btnEffect_SlimUp.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEffect_SlimUp.Font = CType(resources.GetObject("btnEffect_SlimUp.Font"), System.Drawing.Font)
        Me.btnEffect_SlimUp.Image = CType(resources.GetObject("btnEffect_SlimUp.Image"), System.Drawing.Image)
        Me.btnEffect_SlimUp.ImageAlign = CType(resources.GetObject("btnEffect_SlimUp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEffect_SlimUp.ImageIndex = CType(resources.GetObject("btnEffect_SlimUp.ImageIndex"), Integer)
        Me.btnEffect_SlimUp.ImeMode = CType(resources.GetObject("btnEffect_SlimUp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEffect_SlimUp.Location = CType(resources.GetObject("btnEffect_SlimUp.Location"), System.Drawing.Point)
        Me.btnEffect_SlimUp.Name = "btnEffect_SlimUp"
        Me.btnEffect_SlimUp.RightToLeft = CType(resources.GetObject("btnEffect_SlimUp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEffect_SlimUp.Size = CType(resources.GetObject("btnEffect_SlimUp.Size"), System.Drawing.Size)
        Me.btnEffect_SlimUp.TabIndex = CType(resources.GetObject("btnEffect_SlimUp.TabIndex"), Integer)
        Me.btnEffect_SlimUp.Text = resources.GetString("btnEffect_SlimUp.Text")
        Me.btnEffect_SlimUp.TextAlign = CType(resources.GetObject("btnEffect_SlimUp.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.btnEffect_SlimUp, resources.GetString("btnEffect_SlimUp.ToolTip"))
        Me.btnEffect_SlimUp.Visible = CType(resources.GetObject("btnEffect_SlimUp.Visible"), Boolean)
        '
        'lblEffect_SlimUp_Demo
        '
        Me.lblEffect_SlimUp_Demo.AccessibleDescription = resources.GetString("lblEffect_SlimUp_Demo.AccessibleDescription")
        Me.lblEffect_SlimUp_Demo.AccessibleName = resources.GetString("lblEffect_SlimUp_Demo.AccessibleName")
        Me.lblEffect_SlimUp_Demo.Anchor = CType(resources.GetObject("lblEffect_SlimUp_Demo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SlimUp_Demo.AutoSize = CType(resources.GetObject("lblEffect_SlimUp_Demo.AutoSize"), Boolean)
        Me.lblEffect_SlimUp_Demo.Dock = CType(resources.GetObject("lblEffect_SlimUp_Demo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SlimUp_Demo.Enabled = CType(resources.GetObject("lblEffect_SlimUp_Demo.Enabled"), Boolean)
        Me.lblEffect_SlimUp_Demo.Font = CType(resources.GetObject("lblEffect_SlimUp_Demo.Font"), System.Drawing.Font)
        Me.lblEffect_SlimUp_Demo.Image = CType(resources.GetObject("lblEffect_SlimUp_Demo.Image"), System.Drawing.Image)
        Me.lblEffect_SlimUp_Demo.ImageAlign = CType(resources.GetObject("lblEffect_SlimUp_Demo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SlimUp_Demo.ImageIndex = CType(resources.GetObject("lblEffect_SlimUp_Demo.ImageIndex"), Integer)
        Me.lblEffect_SlimUp_Demo.ImeMode = CType(resources.GetObject("lblEffect_SlimUp_Demo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SlimUp_Demo.Location = CType(resources.GetObject("lblEffect_SlimUp_Demo.Location"), System.Drawing.Point)
        Me.lblEffect_SlimUp_Demo.Name = "lblEffect_SlimUp_Demo"
        Me.lblEffect_SlimUp_Demo.RightToLeft = CType(resources.GetObject("lblEffect_SlimUp_Demo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SlimUp_Demo.Size = CType(resources.GetObject("lblEffect_SlimUp_Demo.Size"), System.Drawing.Size)
        Me.lblEffect_SlimUp_Demo.TabIndex = CType(resources.GetObject("lblEffect_SlimUp_Demo.TabIndex"), Integer)
        Me.lblEffect_SlimUp_Demo.Text = resources.GetString("lblEffect_SlimUp_Demo.Text")
        Me.lblEffect_SlimUp_Demo.TextAlign = CType(resources.GetObject("lblEffect_SlimUp_Demo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SlimUp_Demo, resources.GetString("lblEffect_SlimUp_Demo.ToolTip"))
        Me.lblEffect_SlimUp_Demo.Visible = CType(resources.GetObject("lblEffect_SlimUp_Demo.Visible"), Boolean)
        '
        'lblEffect_SlimUpTitle
        '
        Me.lblEffect_SlimUpTitle.AccessibleDescription = resources.GetString("lblEffect_SlimUpTitle.AccessibleDescription")
        Me.lblEffect_SlimUpTitle.AccessibleName = resources.GetString("lblEffect_SlimUpTitle.AccessibleName")
        Me.lblEffect_SlimUpTitle.Anchor = CType(resources.GetObject("lblEffect_SlimUpTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SlimUpTitle.AutoSize = CType(resources.GetObject("lblEffect_SlimUpTitle.AutoSize"), Boolean)
        Me.lblEffect_SlimUpTitle.Dock = CType(resources.GetObject("lblEffect_SlimUpTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SlimUpTitle.Enabled = CType(resources.GetObject("lblEffect_SlimUpTitle.Enabled"), Boolean)
        Me.lblEffect_SlimUpTitle.Font = CType(resources.GetObject("lblEffect_SlimUpTitle.Font"), System.Drawing.Font)
        Me.lblEffect_SlimUpTitle.Image = CType(resources.GetObject("lblEffect_SlimUpTitle.Image"), System.Drawing.Image)
        Me.lblEffect_SlimUpTitle.ImageAlign = CType(resources.GetObject("lblEffect_SlimUpTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SlimUpTitle.ImageIndex = CType(resources.GetObject("lblEffect_SlimUpTitle.ImageIndex"), Integer)
        Me.lblEffect_SlimUpTitle.ImeMode = CType(resources.GetObject("lblEffect_SlimUpTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SlimUpTitle.Location = CType(resources.GetObject("lblEffect_SlimUpTitle.Location"), System.Drawing.Point)
        Me.lblEffect_SlimUpTitle.Name = "lblEffect_SlimUpTitle"
        Me.lblEffect_SlimUpTitle.RightToLeft = CType(resources.GetObject("lblEffect_SlimUpTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SlimUpTitle.Size = CType(resources.GetObject("lblEffect_SlimUpTitle.Size"), System.Drawing.Size)
        Me.lblEffect_SlimUpTitle.TabIndex = CType(resources.GetObject("lblEffect_SlimUpTitle.TabIndex"), Integer)
        Me.lblEffect_SlimUpTitle.Text = resources.GetString("lblEffect_SlimUpTitle.Text")
        Me.lblEffect_SlimUpTitle.TextAlign = CType(resources.GetObject("lblEffect_SlimUpTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SlimUpTitle, resources.GetString("lblEffect_SlimUpTitle.ToolTip"))
        Me.lblEffect_SlimUpTitle.Visible = CType(resources.GetObject("lblEffect_SlimUpTitle.Visible"), Boolean)
        '
        'lblEffect_SlimUp_Descript
        '
        Me.lblEffect_SlimUp_Descript.AccessibleDescription = resources.GetString("lblEffect_SlimUp_Descript.AccessibleDescription")
        Me.lblEffect_SlimUp_Descript.AccessibleName = resources.GetString("lblEffect_SlimUp_Descript.AccessibleName")
        Me.lblEffect_SlimUp_Descript.Anchor = CType(resources.GetObject("lblEffect_SlimUp_Descript.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_SlimUp_Descript.AutoSize = CType(resources.GetObject("lblEffect_SlimUp_Descript.AutoSize"), Boolean)
        Me.lblEffect_SlimUp_Descript.Dock = CType(resources.GetObject("lblEffect_SlimUp_Descript.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_SlimUp_Descript.Enabled = CType(resources.GetObject("lblEffect_SlimUp_Descript.Enabled"), Boolean)
        Me.lblEffect_SlimUp_Descript.Font = CType(resources.GetObject("lblEffect_SlimUp_Descript.Font"), System.Drawing.Font)
        Me.lblEffect_SlimUp_Descript.Image = CType(resources.GetObject("lblEffect_SlimUp_Descript.Image"), System.Drawing.Image)
        Me.lblEffect_SlimUp_Descript.ImageAlign = CType(resources.GetObject("lblEffect_SlimUp_Descript.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_SlimUp_Descript.ImageIndex = CType(resources.GetObject("lblEffect_SlimUp_Descript.ImageIndex"), Integer)
        Me.lblEffect_SlimUp_Descript.ImeMode = CType(resources.GetObject("lblEffect_SlimUp_Descript.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_SlimUp_Descript.Location = CType(resources.GetObject("lblEffect_SlimUp_Descript.Location"), System.Drawing.Point)
        Me.lblEffect_SlimUp_Descript.Name = "lblEffect_SlimUp_Descript"
        Me.lblEffect_SlimUp_Descript.RightToLeft = CType(resources.GetObject("lblEffect_SlimUp_Descript.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_SlimUp_Descript.Size = CType(resources.GetObject("lblEffect_SlimUp_Descript.Size"), System.Drawing.Size)
        Me.lblEffect_SlimUp_Descript.TabIndex = CType(resources.GetObject("lblEffect_SlimUp_Descript.TabIndex"), Integer)
        Me.lblEffect_SlimUp_Descript.Text = resources.GetString("lblEffect_SlimUp_Descript.Text")
        Me.lblEffect_SlimUp_Descript.TextAlign = CType(resources.GetObject("lblEffect_SlimUp_Descript.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_SlimUp_Descript, resources.GetString("lblEffect_SlimUp_Descript.ToolTip"))
        Me.lblEffect_SlimUp_Descript.Visible = CType(resources.GetObject("lblEffect_SlimUp_Descript.Visible"), Boolean)
        '
        'grbEffect_MagicMirror
        '
        Me.grbEffect_MagicMirror.AccessibleDescription = resources.GetString("grbEffect_MagicMirror.AccessibleDescription")
        Me.grbEffect_MagicMirror.AccessibleName = resources.GetString("grbEffect_MagicMirror.AccessibleName")
        Me.grbEffect_MagicMirror.Anchor = CType(resources.GetObject("grbEffect_MagicMirror.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbEffect_MagicMirror.BackgroundImage = CType(resources.GetObject("grbEffect_MagicMirror.BackgroundImage"), System.Drawing.Image)
        Me.grbEffect_MagicMirror.Controls.Add(Me.cobEffect_MagicMirror)
        Me.grbEffect_MagicMirror.Controls.Add(Me.lblEffect_MagicMirror_Text1)
        Me.grbEffect_MagicMirror.Controls.Add(Me.lblEffect_MagicMirror_Demo)
        Me.grbEffect_MagicMirror.Controls.Add(Me.lblEffect_MagicMirror_Title)
        Me.grbEffect_MagicMirror.Controls.Add(Me.lblEffect_MagicMirror_Desc)
        Me.grbEffect_MagicMirror.Dock = CType(resources.GetObject("grbEffect_MagicMirror.Dock"), System.Windows.Forms.DockStyle)
        Me.grbEffect_MagicMirror.Enabled = CType(resources.GetObject("grbEffect_MagicMirror.Enabled"), Boolean)
        Me.grbEffect_MagicMirror.Font = CType(resources.GetObject("grbEffect_MagicMirror.Font"), System.Drawing.Font)
        Me.grbEffect_MagicMirror.ImeMode = CType(resources.GetObject("grbEffect_MagicMirror.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbEffect_MagicMirror.Location = CType(resources.GetObject("grbEffect_MagicMirror.Location"), System.Drawing.Point)
        Me.grbEffect_MagicMirror.Name = "grbEffect_MagicMirror"
        Me.grbEffect_MagicMirror.RightToLeft = CType(resources.GetObject("grbEffect_MagicMirror.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbEffect_MagicMirror.Size = CType(resources.GetObject("grbEffect_MagicMirror.Size"), System.Drawing.Size)
        Me.grbEffect_MagicMirror.TabIndex = CType(resources.GetObject("grbEffect_MagicMirror.TabIndex"), Integer)
        Me.grbEffect_MagicMirror.TabStop = False
        Me.grbEffect_MagicMirror.Text = resources.GetString("grbEffect_MagicMirror.Text")
        Me.totGeneral.SetToolTip(Me.grbEffect_MagicMirror, resources.GetString("grbEffect_MagicMirror.ToolTip"))
        Me.grbEffect_MagicMirror.Visible = CType(resources.GetObject("grbEffect_MagicMirror.Visible"), Boolean)
        '
        'cobEffect_MagicMirror
        '
        Me.cobEffect_MagicMirror.AccessibleDescription = resources.GetString("cobEffect_MagicMirror.AccessibleDescription")
        Me.cobEffect_MagicMirror.AccessibleName = resources.GetString("cobEffect_MagicMirror.AccessibleName")
        Me.cobEffect_MagicMirror.Anchor = CType(resources.GetObject("cobEffect_MagicMirror.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cobEffect_MagicMirror.BackgroundImage = CType(resources.GetObject("cobEffect_MagicMirror.BackgroundImage"), System.Drawing.Image)
        Me.cobEffect_MagicMirror.Dock = CType(resources.GetObject("cobEffect_MagicMirror.Dock"), System.Windows.Forms.DockStyle)
        Me.cobEffect_MagicMirror.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobEffect_MagicMirror.Enabled = CType(resources.GetObject("cobEffect_MagicMirror.Enabled"), Boolean)
        Me.cobEffect_MagicMirror.Font = CType(resources.GetObject("cobEffect_MagicMirror.Font"), System.Drawing.Font)
        Me.cobEffect_MagicMirror.ImeMode = CType(resources.GetObject("cobEffect_MagicMirror.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cobEffect_MagicMirror.IntegralHeight = CType(resources.GetObject("cobEffect_MagicMirror.IntegralHeight"), Boolean)
        Me.cobEffect_MagicMirror.ItemHeight = CType(resources.GetObject("cobEffect_MagicMirror.ItemHeight"), Integer)
        Me.cobEffect_MagicMirror.Items.AddRange(New Object() {resources.GetString("cobEffect_MagicMirror.Items"), resources.GetString("cobEffect_MagicMirror.Items1"), resources.GetString("cobEffect_MagicMirror.Items2"), resources.GetString("cobEffect_MagicMirror.Items3"), resources.GetString("cobEffect_MagicMirror.Items4"), resources.GetString("cobEffect_MagicMirror.Items5"), resources.GetString("cobEffect_MagicMirror.Items6"), resources.GetString("cobEffect_MagicMirror.Items7"), resources.GetString("cobEffect_MagicMirror.Items8"), resources.GetString("cobEffect_MagicMirror.Items9")})
        Me.cobEffect_MagicMirror.Location = CType(resources.GetObject("cobEffect_MagicMirror.Location"), System.Drawing.Point)
        Me.cobEffect_MagicMirror.MaxDropDownItems = CType(resources.GetObject("cobEffect_MagicMirror.MaxDropDownItems"), Integer)
        Me.cobEffect_MagicMirror.MaxLength = CType(resources.GetObject("cobEffect_MagicMirror.MaxLength"), Integer)
        Me.cobEffect_MagicMirror.Name = "cobEffect_MagicMirror"
        Me.cobEffect_MagicMirror.RightToLeft = CType(resources.GetObject("cobEffect_MagicMirror.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cobEffect_MagicMirror.Size = CType(resources.GetObject("cobEffect_MagicMirror.Size"), System.Drawing.Size)
        Me.cobEffect_MagicMirror.TabIndex = CType(resources.GetObject("cobEffect_MagicMirror.TabIndex"), Integer)
        Me.cobEffect_MagicMirror.Text = resources.GetString("cobEffect_MagicMirror.Text")
        Me.totGeneral.SetToolTip(Me.cobEffect_MagicMirror, resources.GetString("cobEffect_MagicMirror.ToolTip"))
        Me.cobEffect_MagicMirror.Visible = CType(resources.GetObject("cobEffect_MagicMirror.Visible"), Boolean)
        '
        'lblEffect_MagicMirror_Text1
        '
        Me.lblEffect_MagicMirror_Text1.AccessibleDescription = resources.GetString("lblEffect_MagicMirror_Text1.AccessibleDescription")
        Me.lblEffect_MagicMirror_Text1.AccessibleName = resources.GetString("lblEffect_MagicMirror_Text1.AccessibleName")
        Me.lblEffect_MagicMirror_Text1.Anchor = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_MagicMirror_Text1.AutoSize = CType(resources.GetObject("lblEffect_MagicMirror_Text1.AutoSize"), Boolean)
        Me.lblEffect_MagicMirror_Text1.Dock = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_MagicMirror_Text1.Enabled = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Enabled"), Boolean)
        Me.lblEffect_MagicMirror_Text1.Font = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Font"), System.Drawing.Font)
        Me.lblEffect_MagicMirror_Text1.Image = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Image"), System.Drawing.Image)
        Me.lblEffect_MagicMirror_Text1.ImageAlign = CType(resources.GetObject("lblEffect_MagicMirror_Text1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_MagicMirror_Text1.ImageIndex = CType(resources.GetObject("lblEffect_MagicMirror_Text1.ImageIndex"), Integer)
        Me.lblEffect_MagicMirror_Text1.ImeMode = CType(resources.GetObject("lblEffect_MagicMirror_Text1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_MagicMirror_Text1.Location = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Location"), System.Drawing.Point)
        Me.lblEffect_MagicMirror_Text1.Name = "lblEffect_MagicMirror_Text1"
        Me.lblEffect_MagicMirror_Text1.RightToLeft = CType(resources.GetObject("lblEffect_MagicMirror_Text1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_MagicMirror_Text1.Size = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Size"), System.Drawing.Size)
        Me.lblEffect_MagicMirror_Text1.TabIndex = CType(resources.GetObject("lblEffect_MagicMirror_Text1.TabIndex"), Integer)
        Me.lblEffect_MagicMirror_Text1.Text = resources.GetString("lblEffect_MagicMirror_Text1.Text")
        Me.lblEffect_MagicMirror_Text1.TextAlign = CType(resources.GetObject("lblEffect_MagicMirror_Text1.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_MagicMirror_Text1, resources.GetString("lblEffect_MagicMirror_Text1.ToolTip"))
        Me.lblEffect_MagicMirror_Text1.Visible = CType(resources.GetObject("lblEffect_MagicMirror_Text1.Visible"), Boolean)
        '
        'lblEffect_MagicMirror_Demo
        '
        Me.lblEffect_MagicMirror_Demo.AccessibleDescription = resources.GetString("lblEffect_MagicMirror_Demo.AccessibleDescription")
        Me.lblEffect_MagicMirror_Demo.AccessibleName = resources.GetString("lblEffect_MagicMirror_Demo.AccessibleName")
        Me.lblEffect_MagicMirror_Demo.Anchor = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_MagicMirror_Demo.AutoSize = CType(resources.GetObject("lblEffect_MagicMirror_Demo.AutoSize"), Boolean)
        Me.lblEffect_MagicMirror_Demo.Dock = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_MagicMirror_Demo.Enabled = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Enabled"), Boolean)
        Me.lblEffect_MagicMirror_Demo.Font = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Font"), System.Drawing.Font)
        Me.lblEffect_MagicMirror_Demo.Image = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Image"), System.Drawing.Image)
        Me.lblEffect_MagicMirror_Demo.ImageAlign = CType(resources.GetObject("lblEffect_MagicMirror_Demo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_MagicMirror_Demo.ImageIndex = CType(resources.GetObject("lblEffect_MagicMirror_Demo.ImageIndex"), Integer)
        Me.lblEffect_MagicMirror_Demo.ImeMode = CType(resources.GetObject("lblEffect_MagicMirror_Demo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_MagicMirror_Demo.Location = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Location"), System.Drawing.Point)
        Me.lblEffect_MagicMirror_Demo.Name = "lblEffect_MagicMirror_Demo"
        Me.lblEffect_MagicMirror_Demo.RightToLeft = CType(resources.GetObject("lblEffect_MagicMirror_Demo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_MagicMirror_Demo.Size = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Size"), System.Drawing.Size)
        Me.lblEffect_MagicMirror_Demo.TabIndex = CType(resources.GetObject("lblEffect_MagicMirror_Demo.TabIndex"), Integer)
        Me.lblEffect_MagicMirror_Demo.Text = resources.GetString("lblEffect_MagicMirror_Demo.Text")
        Me.lblEffect_MagicMirror_Demo.TextAlign = CType(resources.GetObject("lblEffect_MagicMirror_Demo.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_MagicMirror_Demo, resources.GetString("lblEffect_MagicMirror_Demo.ToolTip"))
        Me.lblEffect_MagicMirror_Demo.Visible = CType(resources.GetObject("lblEffect_MagicMirror_Demo.Visible"), Boolean)
        '
        'lblEffect_MagicMirror_Title
        '
        Me.lblEffect_MagicMirror_Title.AccessibleDescription = resources.GetString("lblEffect_MagicMirror_Title.AccessibleDescription")
        Me.lblEffect_MagicMirror_Title.AccessibleName = resources.GetString("lblEffect_MagicMirror_Title.AccessibleName")
        Me.lblEffect_MagicMirror_Title.Anchor = CType(resources.GetObject("lblEffect_MagicMirror_Title.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_MagicMirror_Title.AutoSize = CType(resources.GetObject("lblEffect_MagicMirror_Title.AutoSize"), Boolean)
        Me.lblEffect_MagicMirror_Title.Dock = CType(resources.GetObject("lblEffect_MagicMirror_Title.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_MagicMirror_Title.Enabled = CType(resources.GetObject("lblEffect_MagicMirror_Title.Enabled"), Boolean)
        Me.lblEffect_MagicMirror_Title.Font = CType(resources.GetObject("lblEffect_MagicMirror_Title.Font"), System.Drawing.Font)
        Me.lblEffect_MagicMirror_Title.Image = CType(resources.GetObject("lblEffect_MagicMirror_Title.Image"), System.Drawing.Image)
        Me.lblEffect_MagicMirror_Title.ImageAlign = CType(resources.GetObject("lblEffect_MagicMirror_Title.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_MagicMirror_Title.ImageIndex = CType(resources.GetObject("lblEffect_MagicMirror_Title.ImageIndex"), Integer)
        Me.lblEffect_MagicMirror_Title.ImeMode = CType(resources.GetObject("lblEffect_MagicMirror_Title.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_MagicMirror_Title.Location = CType(resources.GetObject("lblEffect_MagicMirror_Title.Location"), System.Drawing.Point)
        Me.lblEffect_MagicMirror_Title.Name = "lblEffect_MagicMirror_Title"
        Me.lblEffect_MagicMirror_Title.RightToLeft = CType(resources.GetObject("lblEffect_MagicMirror_Title.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_MagicMirror_Title.Size = CType(resources.GetObject("lblEffect_MagicMirror_Title.Size"), System.Drawing.Size)
        Me.lblEffect_MagicMirror_Title.TabIndex = CType(resources.GetObject("lblEffect_MagicMirror_Title.TabIndex"), Integer)
        Me.lblEffect_MagicMirror_Title.Text = resources.GetString("lblEffect_MagicMirror_Title.Text")
        Me.lblEffect_MagicMirror_Title.TextAlign = CType(resources.GetObject("lblEffect_MagicMirror_Title.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_MagicMirror_Title, resources.GetString("lblEffect_MagicMirror_Title.ToolTip"))
        Me.lblEffect_MagicMirror_Title.Visible = CType(resources.GetObject("lblEffect_MagicMirror_Title.Visible"), Boolean)
        '
        'lblEffect_MagicMirror_Desc
        '
        Me.lblEffect_MagicMirror_Desc.AccessibleDescription = resources.GetString("lblEffect_MagicMirror_Desc.AccessibleDescription")
        Me.lblEffect_MagicMirror_Desc.AccessibleName = resources.GetString("lblEffect_MagicMirror_Desc.AccessibleName")
        Me.lblEffect_MagicMirror_Desc.Anchor = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEffect_MagicMirror_Desc.AutoSize = CType(resources.GetObject("lblEffect_MagicMirror_Desc.AutoSize"), Boolean)
        Me.lblEffect_MagicMirror_Desc.Dock = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEffect_MagicMirror_Desc.Enabled = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Enabled"), Boolean)
        Me.lblEffect_MagicMirror_Desc.Font = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Font"), System.Drawing.Font)
        Me.lblEffect_MagicMirror_Desc.Image = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Image"), System.Drawing.Image)
        Me.lblEffect_MagicMirror_Desc.ImageAlign = CType(resources.GetObject("lblEffect_MagicMirror_Desc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEffect_MagicMirror_Desc.ImageIndex = CType(resources.GetObject("lblEffect_MagicMirror_Desc.ImageIndex"), Integer)
        Me.lblEffect_MagicMirror_Desc.ImeMode = CType(resources.GetObject("lblEffect_MagicMirror_Desc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEffect_MagicMirror_Desc.Location = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Location"), System.Drawing.Point)
        Me.lblEffect_MagicMirror_Desc.Name = "lblEffect_MagicMirror_Desc"
        Me.lblEffect_MagicMirror_Desc.RightToLeft = CType(resources.GetObject("lblEffect_MagicMirror_Desc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEffect_MagicMirror_Desc.Size = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Size"), System.Drawing.Size)
        Me.lblEffect_MagicMirror_Desc.TabIndex = CType(resources.GetObject("lblEffect_MagicMirror_Desc.TabIndex"), Integer)
        Me.lblEffect_MagicMirror_Desc.Text = resources.GetString("lblEffect_MagicMirror_Desc.Text")
        Me.lblEffect_MagicMirror_Desc.TextAlign = CType(resources.GetObject("lblEffect_MagicMirror_Desc.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblEffect_MagicMirror_Desc, resources.GetString("lblEffect_MagicMirror_Desc.ToolTip"))
        Me.lblEffect_MagicMirror_Desc.Visible = CType(resources.GetObject("lblEffect_MagicMirror_Desc.Visible"), Boolean)
        '
        'palEffect_TabButtons
        '
        Me.palEffect_TabButtons.AccessibleDescription = resources.GetString("palEffect_TabButtons.AccessibleDescription")
        Me.palEffect_TabButtons.AccessibleName = resources.GetString("palEffect_TabButtons.AccessibleName")
        Me.palEffect_TabButtons.Anchor = CType(resources.GetObject("palEffect_TabButtons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palEffect_TabButtons.AutoScroll = CType(resources.GetObject("palEffect_TabButtons.AutoScroll"), Boolean)
        Me.palEffect_TabButtons.AutoScrollMargin = CType(resources.GetObject("palEffect_TabButtons.AutoScrollMargin"), System.Drawing.Size)
    End Sub

#End Region
End Class

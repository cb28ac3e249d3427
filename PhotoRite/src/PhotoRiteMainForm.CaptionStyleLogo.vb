Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
		'
		'txtDecorate_Caption_Text
		'
		Me.txtDecorate_Caption_Text.MaxLength = (CType(resources.GetObject("txtDecorate_Caption_Text.MaxLength"), Integer))
		Me.txtDecorate_Caption_Text.Multiline = (CType(resources.GetObject("txtDecorate_Caption_Text.Multiline"), Boolean))
		Me.txtDecorate_Caption_Text.Name = "txtDecorate_Caption_Text"
		Me.txtDecorate_Caption_Text.PasswordChar = (CType(resources.GetObject("txtDecorate_Caption_Text.PasswordChar"), Char))
		Me.txtDecorate_Caption_Text.RightToLeft = (CType(resources.GetObject("txtDecorate_Caption_Text.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.txtDecorate_Caption_Text.ScrollBars = (CType(resources.GetObject("txtDecorate_Caption_Text.ScrollBars"), System.Windows.Forms.ScrollBars))
		Me.txtDecorate_Caption_Text.Size = (CType(resources.GetObject("txtDecorate_Caption_Text.Size"), System.Drawing.Size))
		Me.txtDecorate_Caption_Text.TabIndex = (CType(resources.GetObject("txtDecorate_Caption_Text.TabIndex"), Integer))
		Me.txtDecorate_Caption_Text.Text = resources.GetString("txtDecorate_Caption_Text.Text")
		Me.txtDecorate_Caption_Text.TextAlign = (CType(resources.GetObject("txtDecorate_Caption_Text.TextAlign"), System.Windows.Forms.HorizontalAlignment))
		Me.totGeneral.SetToolTip(Me.txtDecorate_Caption_Text, resources.GetString("txtDecorate_Caption_Text.ToolTip"))
		Me.txtDecorate_Caption_Text.Visible = (CType(resources.GetObject("txtDecorate_Caption_Text.Visible"), Boolean))
		Me.txtDecorate_Caption_Text.WordWrap = (CType(resources.GetObject("txtDecorate_Caption_Text.WordWrap"), Boolean))
		'
		'nudTabLCCaptionTransparency
		'
		Me.nudTabLCCaptionTransparency.AccessibleDescription = resources.GetString("nudTabLCCaptionTransparency.AccessibleDescription")
		Me.nudTabLCCaptionTransparency.AccessibleName = resources.GetString("nudTabLCCaptionTransparency.AccessibleName")
		Me.nudTabLCCaptionTransparency.Anchor = (CType(resources.GetObject("nudTabLCCaptionTransparency.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.nudTabLCCaptionTransparency.Dock = (CType(resources.GetObject("nudTabLCCaptionTransparency.Dock"), System.Windows.Forms.DockStyle))
		Me.nudTabLCCaptionTransparency.Enabled = (CType(resources.GetObject("nudTabLCCaptionTransparency.Enabled"), Boolean))
		Me.nudTabLCCaptionTransparency.Font = CType(resources.GetObject("nudTabLCCaptionTransparency.Font"), System.Drawing.Font)
		Me.nudTabLCCaptionTransparency.ImeMode = (CType(resources.GetObject("nudTabLCCaptionTransparency.ImeMode"), System.Windows.Forms.ImeMode))
		Me.nudTabLCCaptionTransparency.Location = (CType(resources.GetObject("nudTabLCCaptionTransparency.Location"), System.Drawing.Point))
		Me.nudTabLCCaptionTransparency.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nudTabLCCaptionTransparency.Name = "nudTabLCCaptionTransparency"
		Me.nudTabLCCaptionTransparency.RightToLeft = (CType(resources.GetObject("nudTabLCCaptionTransparency.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.nudTabLCCaptionTransparency.Size = (CType(resources.GetObject("nudTabLCCaptionTransparency.Size"), System.Drawing.Size))
		Me.nudTabLCCaptionTransparency.TabIndex = (CType(resources.GetObject("nudTabLCCaptionTransparency.TabIndex"), Integer))
		Me.nudTabLCCaptionTransparency.TextAlign = (CType(resources.GetObject("nudTabLCCaptionTransparency.TextAlign"), System.Windows.Forms.HorizontalAlignment))
		Me.nudTabLCCaptionTransparency.ThousandsSeparator = (CType(resources.GetObject("nudTabLCCaptionTransparency.ThousandsSeparator"), Boolean))
		Me.totGeneral.SetToolTip(Me.nudTabLCCaptionTransparency, resources.GetString("nudTabLCCaptionTransparency.ToolTip"))
		Me.nudTabLCCaptionTransparency.UpDownAlign = (CType(resources.GetObject("nudTabLCCaptionTransparency.UpDownAlign"), System.Windows.Forms.LeftRightAlignment))
		Me.nudTabLCCaptionTransparency.Value = New Decimal(New Integer() {smallThumbnailH, 0, 0, 0})
		Me.nudTabLCCaptionTransparency.Visible = (CType(resources.GetObject("nudTabLCCaptionTransparency.Visible"), Boolean))
		'
		'btnTabLCDropShadowMore
		'
		Me.btnTabLCDropShadowMore.AccessibleDescription = resources.GetString("btnTabLCDropShadowMore.AccessibleDescription")
		Me.btnTabLCDropShadowMore.AccessibleName = resources.GetString("btnTabLCDropShadowMore.AccessibleName")
		Me.btnTabLCDropShadowMore.Anchor = (CType(resources.GetObject("btnTabLCDropShadowMore.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.btnTabLCDropShadowMore.BackgroundImage = CType(resources.GetObject("btnTabLCDropShadowMore.BackgroundImage"), System.Drawing.Image)
		Me.btnTabLCDropShadowMore.Dock = (CType(resources.GetObject("btnTabLCDropShadowMore.Dock"), System.Windows.Forms.DockStyle))
		Me.btnTabLCDropShadowMore.Enabled = (CType(resources.GetObject("btnTabLCDropShadowMore.Enabled"), Boolean))
		Me.btnTabLCDropShadowMore.FlatStyle = (CType(resources.GetObject("btnTabLCDropShadowMore.FlatStyle"), System.Windows.Forms.FlatStyle))
		Me.btnTabLCDropShadowMore.Font = CType(resources.GetObject("btnTabLCDropShadowMore.Font"), System.Drawing.Font)
		Me.btnTabLCDropShadowMore.Image = CType(resources.GetObject("btnTabLCDropShadowMore.Image"), System.Drawing.Image)
		Me.btnTabLCDropShadowMore.ImageAlign = (CType(resources.GetObject("btnTabLCDropShadowMore.ImageAlign"), System.Drawing.ContentAlignment))
		Me.btnTabLCDropShadowMore.ImageIndex = (CType(resources.GetObject("btnTabLCDropShadowMore.ImageIndex"), Integer))
		Me.btnTabLCDropShadowMore.ImeMode = (CType(resources.GetObject("btnTabLCDropShadowMore.ImeMode"), System.Windows.Forms.ImeMode))
		Me.btnTabLCDropShadowMore.Location = (CType(resources.GetObject("btnTabLCDropShadowMore.Location"), System.Drawing.Point))
		Me.btnTabLCDropShadowMore.Name = "btnTabLCDropShadowMore"
		Me.btnTabLCDropShadowMore.RightToLeft = (CType(resources.GetObject("btnTabLCDropShadowMore.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.btnTabLCDropShadowMore.Size = (CType(resources.GetObject("btnTabLCDropShadowMore.Size"), System.Drawing.Size))
		Me.btnTabLCDropShadowMore.TabIndex = (CType(resources.GetObject("btnTabLCDropShadowMore.TabIndex"), Integer))
		Me.btnTabLCDropShadowMore.Text = resources.GetString("btnTabLCDropShadowMore.Text")
		Me.btnTabLCDropShadowMore.TextAlign = (CType(resources.GetObject("btnTabLCDropShadowMore.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.btnTabLCDropShadowMore, resources.GetString("btnTabLCDropShadowMore.ToolTip"))
		Me.btnTabLCDropShadowMore.Visible = (CType(resources.GetObject("btnTabLCDropShadowMore.Visible"), Boolean))
		'
		'chkTabLCDropShadow
		'
		Me.chkTabLCDropShadow.AccessibleDescription = resources.GetString("chkTabLCDropShadow.AccessibleDescription")
		Me.chkTabLCDropShadow.AccessibleName = resources.GetString("chkTabLCDropShadow.AccessibleName")
		Me.chkTabLCDropShadow.Anchor = (CType(resources.GetObject("chkTabLCDropShadow.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.chkTabLCDropShadow.Appearance = (CType(resources.GetObject("chkTabLCDropShadow.Appearance"), System.Windows.Forms.Appearance))
		Me.chkTabLCDropShadow.BackgroundImage = CType(resources.GetObject("chkTabLCDropShadow.BackgroundImage"), System.Drawing.Image)
		Me.chkTabLCDropShadow.CheckAlign = (CType(resources.GetObject("chkTabLCDropShadow.CheckAlign"), System.Drawing.ContentAlignment))
		Me.chkTabLCDropShadow.Checked = True
		Me.chkTabLCDropShadow.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkTabLCDropShadow.Dock = (CType(resources.GetObject("chkTabLCDropShadow.Dock"), System.Windows.Forms.DockStyle))
		Me.chkTabLCDropShadow.Enabled = (CType(resources.GetObject("chkTabLCDropShadow.Enabled"), Boolean))
		Me.chkTabLCDropShadow.FlatStyle = (CType(resources.GetObject("chkTabLCDropShadow.FlatStyle"), System.Windows.Forms.FlatStyle))
		Me.chkTabLCDropShadow.Font = CType(resources.GetObject("chkTabLCDropShadow.Font"), System.Drawing.Font)
		Me.chkTabLCDropShadow.Image = CType(resources.GetObject("chkTabLCDropShadow.Image"), System.Drawing.Image)
		Me.chkTabLCDropShadow.ImageAlign = (CType(resources.GetObject("chkTabLCDropShadow.ImageAlign"), System.Drawing.ContentAlignment))
		Me.chkTabLCDropShadow.ImageIndex = (CType(resources.GetObject("chkTabLCDropShadow.ImageIndex"), Integer))
		Me.chkTabLCDropShadow.ImeMode = (CType(resources.GetObject("chkTabLCDropShadow.ImeMode"), System.Windows.Forms.ImeMode))
		Me.chkTabLCDropShadow.Location = (CType(resources.GetObject("chkTabLCDropShadow.Location"), System.Drawing.Point))
		Me.chkTabLCDropShadow.Name = "chkTabLCDropShadow"
		Me.chkTabLCDropShadow.RightToLeft = (CType(resources.GetObject("chkTabLCDropShadow.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.chkTabLCDropShadow.Size = (CType(resources.GetObject("chkTabLCDropShadow.Size"), System.Drawing.Size))
		Me.chkTabLCDropShadow.TabIndex = (CType(resources.GetObject("chkTabLCDropShadow.TabIndex"), Integer))
		Me.chkTabLCDropShadow.Text = resources.GetString("chkTabLCDropShadow.Text")
		Me.chkTabLCDropShadow.TextAlign = (CType(resources.GetObject("chkTabLCDropShadow.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.chkTabLCDropShadow, resources.GetString("chkTabLCDropShadow.ToolTip"))
		Me.chkTabLCDropShadow.Visible = (CType(resources.GetObject("chkTabLCDropShadow.Visible"), Boolean))
		'
		'lblTabLCCaptionTransparency
		'
		Me.lblTabLCCaptionTransparency.AccessibleDescription = resources.GetString("lblTabLCCaptionTransparency.AccessibleDescription")
		Me.lblTabLCCaptionTransparency.AccessibleName = resources.GetString("lblTabLCCaptionTransparency.AccessibleName")
		Me.lblTabLCCaptionTransparency.Anchor = (CType(resources.GetObject("lblTabLCCaptionTransparency.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.lblTabLCCaptionTransparency.AutoSize = (CType(resources.GetObject("lblTabLCCaptionTransparency.AutoSize"), Boolean))
		Me.lblTabLCCaptionTransparency.Dock = (CType(resources.GetObject("lblTabLCCaptionTransparency.Dock"), System.Windows.Forms.DockStyle))
		Me.lblTabLCCaptionTransparency.Enabled = (CType(resources.GetObject("lblTabLCCaptionTransparency.Enabled"), Boolean))
		Me.lblTabLCCaptionTransparency.Font = CType(resources.GetObject("lblTabLCCaptionTransparency.Font"), System.Drawing.Font)
		Me.lblTabLCCaptionTransparency.Image = CType(resources.GetObject("lblTabLCCaptionTransparency.Image"), System.Drawing.Image)
		Me.lblTabLCCaptionTransparency.ImageAlign = (CType(resources.GetObject("lblTabLCCaptionTransparency.ImageAlign"), System.Drawing.ContentAlignment))
		Me.lblTabLCCaptionTransparency.ImageIndex = (CType(resources.GetObject("lblTabLCCaptionTransparency.ImageIndex"), Integer))
		Me.lblTabLCCaptionTransparency.ImeMode = (CType(resources.GetObject("lblTabLCCaptionTransparency.ImeMode"), System.Windows.Forms.ImeMode))
		Me.lblTabLCCaptionTransparency.Location = (CType(resources.GetObject("lblTabLCCaptionTransparency.Location"), System.Drawing.Point))
		Me.lblTabLCCaptionTransparency.Name = "lblTabLCCaptionTransparency"
		Me.lblTabLCCaptionTransparency.RightToLeft = (CType(resources.GetObject("lblTabLCCaptionTransparency.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.lblTabLCCaptionTransparency.Size = (CType(resources.GetObject("lblTabLCCaptionTransparency.Size"), System.Drawing.Size))
		Me.lblTabLCCaptionTransparency.TabIndex = (CType(resources.GetObject("lblTabLCCaptionTransparency.TabIndex"), Integer))
		Me.lblTabLCCaptionTransparency.Text = resources.GetString("lblTabLCCaptionTransparency.Text")
		Me.lblTabLCCaptionTransparency.TextAlign = (CType(resources.GetObject("lblTabLCCaptionTransparency.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.lblTabLCCaptionTransparency, resources.GetString("lblTabLCCaptionTransparency.ToolTip"))
		Me.lblTabLCCaptionTransparency.Visible = (CType(resources.GetObject("lblTabLCCaptionTransparency.Visible"), Boolean))
		'
		'lblTabLCFont
		'
		Me.lblTabLCFont.AccessibleDescription = resources.GetString("lblTabLCFont.AccessibleDescription")
		Me.lblTabLCFont.AccessibleName = resources.GetString("lblTabLCFont.AccessibleName")
		Me.lblTabLCFont.Anchor = (CType(resources.GetObject("lblTabLCFont.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.lblTabLCFont.AutoSize = (CType(resources.GetObject("lblTabLCFont.AutoSize"), Boolean))
		Me.lblTabLCFont.Dock = (CType(resources.GetObject("lblTabLCFont.Dock"), System.Windows.Forms.DockStyle))
		Me.lblTabLCFont.Enabled = (CType(resources.GetObject("lblTabLCFont.Enabled"), Boolean))
		Me.lblTabLCFont.Font = CType(resources.GetObject("lblTabLCFont.Font"), System.Drawing.Font)
		Me.lblTabLCFont.Image = CType(resources.GetObject("lblTabLCFont.Image"), System.Drawing.Image)
		Me.lblTabLCFont.ImageAlign = (CType(resources.GetObject("lblTabLCFont.ImageAlign"), System.Drawing.ContentAlignment))
		Me.lblTabLCFont.ImageIndex = (CType(resources.GetObject("lblTabLCFont.ImageIndex"), Integer))
		Me.lblTabLCFont.ImeMode = (CType(resources.GetObject("lblTabLCFont.ImeMode"), System.Windows.Forms.ImeMode))
		Me.lblTabLCFont.Location = (CType(resources.GetObject("lblTabLCFont.Location"), System.Drawing.Point))
		Me.lblTabLCFont.Name = "lblTabLCFont"
		Me.lblTabLCFont.RightToLeft = (CType(resources.GetObject("lblTabLCFont.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.lblTabLCFont.Size = (CType(resources.GetObject("lblTabLCFont.Size"), System.Drawing.Size))
		Me.lblTabLCFont.TabIndex = (CType(resources.GetObject("lblTabLCFont.TabIndex"), Integer))
		Me.lblTabLCFont.Text = resources.GetString("lblTabLCFont.Text")
		Me.lblTabLCFont.TextAlign = (CType(resources.GetObject("lblTabLCFont.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.lblTabLCFont, resources.GetString("lblTabLCFont.ToolTip"))
		Me.lblTabLCFont.Visible = (CType(resources.GetObject("lblTabLCFont.Visible"), Boolean))
		'
		'txtTabLCFont
		'
		Me.txtTabLCFont.AccessibleDescription = resources.GetString("txtTabLCFont.AccessibleDescription")
		Me.txtTabLCFont.AccessibleName = resources.GetString("txtTabLCFont.AccessibleName")
		Me.txtTabLCFont.Anchor = (CType(resources.GetObject("txtTabLCFont.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.txtTabLCFont.AutoSize = (CType(resources.GetObject("txtTabLCFont.AutoSize"), Boolean))
		Me.txtTabLCFont.BackgroundImage = CType(resources.GetObject("txtTabLCFont.BackgroundImage"), System.Drawing.Image)
		Me.txtTabLCFont.Dock = (CType(resources.GetObject("txtTabLCFont.Dock"), System.Windows.Forms.DockStyle))
		Me.txtTabLCFont.Enabled = (CType(resources.GetObject("txtTabLCFont.Enabled"), Boolean))
		Me.txtTabLCFont.Font = CType(resources.GetObject("txtTabLCFont.Font"), System.Drawing.Font)
		Me.txtTabLCFont.ImeMode = (CType(resources.GetObject("txtTabLCFont.ImeMode"), System.Windows.Forms.ImeMode))
		Me.txtTabLCFont.Location = (CType(resources.GetObject("txtTabLCFont.Location"), System.Drawing.Point))
		Me.txtTabLCFont.MaxLength = (CType(resources.GetObject("txtTabLCFont.MaxLength"), Integer))
		Me.txtTabLCFont.Multiline = (CType(resources.GetObject("txtTabLCFont.Multiline"), Boolean))
		Me.txtTabLCFont.Name = "txtTabLCFont"
		Me.txtTabLCFont.PasswordChar = (CType(resources.GetObject("txtTabLCFont.PasswordChar"), Char))
		Me.txtTabLCFont.ReadOnly = True
		Me.txtTabLCFont.RightToLeft = (CType(resources.GetObject("txtTabLCFont.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.txtTabLCFont.ScrollBars = (CType(resources.GetObject("txtTabLCFont.ScrollBars"), System.Windows.Forms.ScrollBars))
		Me.txtTabLCFont.Size = (CType(resources.GetObject("txtTabLCFont.Size"), System.Drawing.Size))
		Me.txtTabLCFont.TabIndex = (CType(resources.GetObject("txtTabLCFont.TabIndex"), Integer))
		Me.txtTabLCFont.Text = resources.GetString("txtTabLCFont.Text")
		Me.txtTabLCFont.TextAlign = (CType(resources.GetObject("txtTabLCFont.TextAlign"), System.Windows.Forms.HorizontalAlignment))
		Me.totGeneral.SetToolTip(Me.txtTabLCFont, resources.GetString("txtTabLCFont.ToolTip"))
		Me.txtTabLCFont.Visible = (CType(resources.GetObject("txtTabLCFont.Visible"), Boolean))
		Me.txtTabLCFont.WordWrap = (CType(resources.GetObject("txtTabLCFont.WordWrap"), Boolean))
		'
		'btnDecorate_Caption_Font
		'
		Me.btnDecorate_Caption_Font.AccessibleDescription = resources.GetString("btnDecorate_Caption_Font.AccessibleDescription")
		Me.btnDecorate_Caption_Font.AccessibleName = resources.GetString("btnDecorate_Caption_Font.AccessibleName")
		Me.btnDecorate_Caption_Font.Anchor = (CType(resources.GetObject("btnDecorate_Caption_Font.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.btnDecorate_Caption_Font.BackgroundImage = CType(resources.GetObject("btnDecorate_Caption_Font.BackgroundImage"), System.Drawing.Image)
		Me.btnDecorate_Caption_Font.Dock = (CType(resources.GetObject("btnDecorate_Caption_Font.Dock"), System.Windows.Forms.DockStyle))
		Me.btnDecorate_Caption_Font.Enabled = (CType(resources.GetObject("btnDecorate_Caption_Font.Enabled"), Boolean))
		Me.btnDecorate_Caption_Font.FlatStyle = (CType(resources.GetObject("btnDecorate_Caption_Font.FlatStyle"), System.Windows.Forms.FlatStyle))
		Me.btnDecorate_Caption_Font.Font = CType(resources.GetObject("btnDecorate_Caption_Font.Font"), System.Drawing.Font)
		Me.btnDecorate_Caption_Font.Image = CType(resources.GetObject("btnDecorate_Caption_Font.Image"), System.Drawing.Image)
		Me.btnDecorate_Caption_Font.ImageAlign = (CType(resources.GetObject("btnDecorate_Caption_Font.ImageAlign"), System.Drawing.ContentAlignment))
		Me.btnDecorate_Caption_Font.ImageIndex = (CType(resources.GetObject("btnDecorate_Caption_Font.ImageIndex"), Integer))
		Me.btnDecorate_Caption_Font.ImeMode = (CType(resources.GetObject("btnDecorate_Caption_Font.ImeMode"), System.Windows.Forms.ImeMode))
		Me.btnDecorate_Caption_Font.Location = (CType(resources.GetObject("btnDecorate_Caption_Font.Location"), System.Drawing.Point))
		Me.btnDecorate_Caption_Font.Name = "btnDecorate_Caption_Font"
		Me.btnDecorate_Caption_Font.RightToLeft = (CType(resources.GetObject("btnDecorate_Caption_Font.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.btnDecorate_Caption_Font.Size = (CType(resources.GetObject("btnDecorate_Caption_Font.Size"), System.Drawing.Size))
		Me.btnDecorate_Caption_Font.TabIndex = (CType(resources.GetObject("btnDecorate_Caption_Font.TabIndex"), Integer))
		Me.btnDecorate_Caption_Font.Text = resources.GetString("btnDecorate_Caption_Font.Text")
		Me.btnDecorate_Caption_Font.TextAlign = (CType(resources.GetObject("btnDecorate_Caption_Font.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.btnDecorate_Caption_Font, resources.GetString("btnDecorate_Caption_Font.ToolTip"))
		Me.btnDecorate_Caption_Font.Visible = (CType(resources.GetObject("btnDecorate_Caption_Font.Visible"), Boolean))
		'
		'palDecorate_Logo
		'
		Me.palDecorate_Logo.AccessibleDescription = resources.GetString("palDecorate_Logo.AccessibleDescription")
		Me.palDecorate_Logo.AccessibleName = resources.GetString("palDecorate_Logo.AccessibleName")
		Me.palDecorate_Logo.Anchor = (CType(resources.GetObject("palDecorate_Logo.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.palDecorate_Logo.AutoScroll = (CType(resources.GetObject("palDecorate_Logo.AutoScroll"), Boolean))
		Me.palDecorate_Logo.AutoScrollMargin = CType(resources.GetObject("palDecorate_Logo.AutoScrollMargin"), System.Drawing.Size)
		Me.palDecorate_Logo.AutoScrollMinSize = CType(resources.GetObject("palDecorate_Logo.AutoScrollMinSize"), System.Drawing.Size)
		Me.palDecorate_Logo.BackgroundImage = CType(resources.GetObject("palDecorate_Logo.BackgroundImage"), System.Drawing.Image)
		Me.palDecorate_Logo.Controls.Add(Me.palDecorate_Logo_Apply)
		Me.palDecorate_Logo.Controls.Add(Me.grbTabLCLocation)
		Me.palDecorate_Logo.Controls.Add(Me.grbTabLCLogo)
		Me.palDecorate_Logo.Dock = (CType(resources.GetObject("palDecorate_Logo.Dock"), System.Windows.Forms.DockStyle))
		Me.palDecorate_Logo.Enabled = (CType(resources.GetObject("palDecorate_Logo.Enabled"), Boolean))
		Me.palDecorate_Logo.Font = CType(resources.GetObject("palDecorate_Logo.Font"), System.Drawing.Font)
		Me.palDecorate_Logo.ImeMode = (CType(resources.GetObject("palDecorate_Logo.ImeMode"), System.Windows.Forms.ImeMode))
		Me.palDecorate_Logo.Location = (CType(resources.GetObject("palDecorate_Logo.Location"), System.Drawing.Point))
		Me.palDecorate_Logo.Name = "palDecorate_Logo"
		Me.palDecorate_Logo.RightToLeft = (CType(resources.GetObject("palDecorate_Logo.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.palDecorate_Logo.Size = (CType(resources.GetObject("palDecorate_Logo.Size"), System.Drawing.Size))
		Me.palDecorate_Logo.TabIndex = (CType(resources.GetObject("palDecorate_Logo.TabIndex"), Integer))
		Me.palDecorate_Logo.Text = resources.GetString("palDecorate_Logo.Text")
		Me.totGeneral.SetToolTip(Me.palDecorate_Logo, resources.GetString("palDecorate_Logo.ToolTip"))
		Me.palDecorate_Logo.Visible = (CType(resources.GetObject("palDecorate_Logo.Visible"), Boolean))
		'
		'palDecorate_Logo_Apply
		'
		Me.palDecorate_Logo_Apply.AccessibleDescription = resources.GetString("palDecorate_Logo_Apply.AccessibleDescription")
		Me.palDecorate_Logo_Apply.AccessibleName = resources.GetString("palDecorate_Logo_Apply.AccessibleName")
		Me.palDecorate_Logo_Apply.Anchor = (CType(resources.GetObject("palDecorate_Logo_Apply.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.palDecorate_Logo_Apply.AutoScroll = (CType(resources.GetObject("palDecorate_Logo_Apply.AutoScroll"), Boolean))
		Me.palDecorate_Logo_Apply.AutoScrollMargin = CType(resources.GetObject("palDecorate_Logo_Apply.AutoScrollMargin"), System.Drawing.Size)
		Me.palDecorate_Logo_Apply.AutoScrollMinSize = CType(resources.GetObject("palDecorate_Logo_Apply.AutoScrollMinSize"), System.Drawing.Size)
		Me.palDecorate_Logo_Apply.BackgroundImage = CType(resources.GetObject("palDecorate_Logo_Apply.BackgroundImage"), System.Drawing.Image)
		Me.palDecorate_Logo_Apply.Controls.Add(Me.btnDecorate_Logo_OK)
		Me.palDecorate_Logo_Apply.Dock = (CType(resources.GetObject("palDecorate_Logo_Apply.Dock"), System.Windows.Forms.DockStyle))
		Me.palDecorate_Logo_Apply.Enabled = (CType(resources.GetObject("palDecorate_Logo_Apply.Enabled"), Boolean))
		Me.palDecorate_Logo_Apply.Font = CType(resources.GetObject("palDecorate_Logo_Apply.Font"), System.Drawing.Font)
		Me.palDecorate_Logo_Apply.ImeMode = (CType(resources.GetObject("palDecorate_Logo_Apply.ImeMode"), System.Windows.Forms.ImeMode))
		Me.palDecorate_Logo_Apply.Location = (CType(resources.GetObject("palDecorate_Logo_Apply.Location"), System.Drawing.Point))
		Me.palDecorate_Logo_Apply.Name = "palDecorate_Logo_Apply"
		Me.palDecorate_Logo_Apply.RightToLeft = (CType(resources.GetObject("palDecorate_Logo_Apply.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.palDecorate_Logo_Apply.Size = (CType(resources.GetObject("palDecorate_Logo_Apply.Size"), System.Drawing.Size))
		Me.palDecorate_Logo_Apply.TabIndex = (CType(resources.GetObject("palDecorate_Logo_Apply.TabIndex"), Integer))
		Me.palDecorate_Logo_Apply.Text = resources.GetString("palDecorate_Logo_Apply.Text")
		Me.totGeneral.SetToolTip(Me.palDecorate_Logo_Apply, resources.GetString("palDecorate_Logo_Apply.ToolTip"))
		Me.palDecorate_Logo_Apply.Visible = (CType(resources.GetObject("palDecorate_Logo_Apply.Visible"), Boolean))
		'
		'btnDecorate_Logo_OK
		'
		Me.btnDecorate_Logo_OK.AccessibleDescription = resources.GetString("btnDecorate_Logo_OK.AccessibleDescription")
		Me.btnDecorate_Logo_OK.AccessibleName = resources.GetString("btnDecorate_Logo_OK.AccessibleName")
		Me.btnDecorate_Logo_OK.Anchor = (CType(resources.GetObject("btnDecorate_Logo_OK.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.btnDecorate_Logo_OK.BackgroundImage = CType(resources.GetObject("btnDecorate_Logo_OK.BackgroundImage"), System.Drawing.Image)
		Me.btnDecorate_Logo_OK.Dock = (CType(resources.GetObject("btnDecorate_Logo_OK.Dock"), System.Windows.Forms.DockStyle))
		Me.btnDecorate_Logo_OK.Enabled = (CType(resources.GetObject("btnDecorate_Logo_OK.Enabled"), Boolean))
		Me.btnDecorate_Logo_OK.FlatStyle = (CType(resources.GetObject("btnDecorate_Logo_OK.FlatStyle"), System.Windows.Forms.FlatStyle))
		Me.btnDecorate_Logo_OK.Font = CType(resources.GetObject("btnDecorate_Logo_OK.Font"), System.Drawing.Font)
		Me.btnDecorate_Logo_OK.Image = CType(resources.GetObject("btnDecorate_Logo_OK.Image"), System.Drawing.Image)
		Me.btnDecorate_Logo_OK.ImageAlign = (CType(resources.GetObject("btnDecorate_Logo_OK.ImageAlign"), System.Drawing.ContentAlignment))
		Me.btnDecorate_Logo_OK.ImageIndex = (CType(resources.GetObject("btnDecorate_Logo_OK.ImageIndex"), Integer))
		Me.btnDecorate_Logo_OK.ImeMode = (CType(resources.GetObject("btnDecorate_Logo_OK.ImeMode"), System.Windows.Forms.ImeMode))
		Me.btnDecorate_Logo_OK.Location = (CType(resources.GetObject("btnDecorate_Logo_OK.Location"), System.Drawing.Point))
		Me.btnDecorate_Logo_OK.Name = "btnDecorate_Logo_OK"
		Me.btnDecorate_Logo_OK.RightToLeft = (CType(resources.GetObject("btnDecorate_Logo_OK.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.btnDecorate_Logo_OK.Size = (CType(resources.GetObject("btnDecorate_Logo_OK.Size"), System.Drawing.Size))
		Me.btnDecorate_Logo_OK.TabIndex = (CType(resources.GetObject("btnDecorate_Logo_OK.TabIndex"), Integer))
		Me.btnDecorate_Logo_OK.Text = resources.GetString("btnDecorate_Logo_OK.Text")
		Me.btnDecorate_Logo_OK.TextAlign = (CType(resources.GetObject("btnDecorate_Logo_OK.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.btnDecorate_Logo_OK, resources.GetString("btnDecorate_Logo_OK.ToolTip"))
		Me.btnDecorate_Logo_OK.Visible = (CType(resources.GetObject("btnDecorate_Logo_OK.Visible"), Boolean))
		'
		'grbTabLCLocation
		'
		Me.grbTabLCLocation.AccessibleDescription = resources.GetString("grbTabLCLocation.AccessibleDescription")
		Me.grbTabLCLocation.AccessibleName = resources.GetString("grbTabLCLocation.AccessibleName")
		Me.grbTabLCLocation.Anchor = (CType(resources.GetObject("grbTabLCLocation.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.grbTabLCLocation.BackgroundImage = CType(resources.GetObject("grbTabLCLocation.BackgroundImage"), System.Drawing.Image)
		Me.grbTabLCLocation.Controls.Add(Me.lblDecorate_Logo_YOffsetImg)
		Me.grbTabLCLocation.Controls.Add(Me.lblDecorate_Logo_XOffsetImg)
		Me.grbTabLCLocation.Controls.Add(Me.cobDecorate_Logo_Orientation)
		Me.grbTabLCLocation.Controls.Add(Me.lblTabLCOrientation)
		Me.grbTabLCLocation.Controls.Add(Me.nudDecorate_Logo_YOffset)
		Me.grbTabLCLocation.Controls.Add(Me.lblTabLCYOffset)
		Me.grbTabLCLocation.Controls.Add(Me.nudDecorate_Logo_XOffset)
		Me.grbTabLCLocation.Controls.Add(Me.lblTabLCXOffset)
		Me.grbTabLCLocation.Controls.Add(Me.btnTabLCOK)
		Me.grbTabLCLocation.Controls.Add(Me.cobDecorate_Logo_Position)
		Me.grbTabLCLocation.Controls.Add(Me.lblTabLCPosition)
		Me.grbTabLCLocation.Dock = (CType(resources.GetObject("grbTabLCLocation.Dock"), System.Windows.Forms.DockStyle))
		Me.grbTabLCLocation.Enabled = (CType(resources.GetObject("grbTabLCLocation.Enabled"), Boolean))
		Me.grbTabLCLocation.Font = CType(resources.GetObject("grbTabLCLocation.Font"), System.Drawing.Font)
		Me.grbTabLCLocation.ImeMode = (CType(resources.GetObject("grbTabLCLocation.ImeMode"), System.Windows.Forms.ImeMode))
		Me.grbTabLCLocation.Location = (CType(resources.GetObject("grbTabLCLocation.Location"), System.Drawing.Point))
		Me.grbTabLCLocation.Name = "grbTabLCLocation"
		Me.grbTabLCLocation.RightToLeft = (CType(resources.GetObject("grbTabLCLocation.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.grbTabLCLocation.Size = (CType(resources.GetObject("grbTabLCLocation.Size"), System.Drawing.Size))
		Me.grbTabLCLocation.TabIndex = (CType(resources.GetObject("grbTabLCLocation.TabIndex"), Integer))
		Me.grbTabLCLocation.TabStop = False
		Me.grbTabLCLocation.Text = resources.GetString("grbTabLCLocation.Text")
		Me.totGeneral.SetToolTip(Me.grbTabLCLocation, resources.GetString("grbTabLCLocation.ToolTip"))
		Me.grbTabLCLocation.Visible = (CType(resources.GetObject("grbTabLCLocation.Visible"), Boolean))
		'
		'lblDecorate_Logo_YOffsetImg
		'
		Me.lblDecorate_Logo_YOffsetImg.AccessibleDescription = resources.GetString("lblDecorate_Logo_YOffsetImg.AccessibleDescription")
		Me.lblDecorate_Logo_YOffsetImg.AccessibleName = resources.GetString("lblDecorate_Logo_YOffsetImg.AccessibleName")
		Me.lblDecorate_Logo_YOffsetImg.Anchor = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.lblDecorate_Logo_YOffsetImg.AutoSize = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.AutoSize"), Boolean))
		Me.lblDecorate_Logo_YOffsetImg.Dock = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Dock"), System.Windows.Forms.DockStyle))
		Me.lblDecorate_Logo_YOffsetImg.Enabled = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Enabled"), Boolean))
		Me.lblDecorate_Logo_YOffsetImg.Font = CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Font"), System.Drawing.Font)
		Me.lblDecorate_Logo_YOffsetImg.Image = CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Image"), System.Drawing.Image)
		Me.lblDecorate_Logo_YOffsetImg.ImageAlign = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.ImageAlign"), System.Drawing.ContentAlignment))
		Me.lblDecorate_Logo_YOffsetImg.ImageIndex = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.ImageIndex"), Integer))
		Me.lblDecorate_Logo_YOffsetImg.ImageList = Me.imlImage
		Me.lblDecorate_Logo_YOffsetImg.ImeMode = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.ImeMode"), System.Windows.Forms.ImeMode))
		Me.lblDecorate_Logo_YOffsetImg.Location = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Location"), System.Drawing.Point))
		Me.lblDecorate_Logo_YOffsetImg.Name = "lblDecorate_Logo_YOffsetImg"
		Me.lblDecorate_Logo_YOffsetImg.RightToLeft = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.lblDecorate_Logo_YOffsetImg.Size = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Size"), System.Drawing.Size))
		Me.lblDecorate_Logo_YOffsetImg.TabIndex = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.TabIndex"), Integer))
		Me.lblDecorate_Logo_YOffsetImg.Text = resources.GetString("lblDecorate_Logo_YOffsetImg.Text")
		Me.lblDecorate_Logo_YOffsetImg.TextAlign = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.lblDecorate_Logo_YOffsetImg, resources.GetString("lblDecorate_Logo_YOffsetImg.ToolTip"))
		Me.lblDecorate_Logo_YOffsetImg.Visible = (CType(resources.GetObject("lblDecorate_Logo_YOffsetImg.Visible"), Boolean))
		'
		'lblDecorate_Logo_XOffsetImg
		'
		Me.lblDecorate_Logo_XOffsetImg.AccessibleDescription = resources.GetString("lblDecorate_Logo_XOffsetImg.AccessibleDescription")
		Me.lblDecorate_Logo_XOffsetImg.AccessibleName = resources.GetString("lblDecorate_Logo_XOffsetImg.AccessibleName")
		Me.lblDecorate_Logo_XOffsetImg.Anchor = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.lblDecorate_Logo_XOffsetImg.AutoSize = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.AutoSize"), Boolean))
		Me.lblDecorate_Logo_XOffsetImg.Dock = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Dock"), System.Windows.Forms.DockStyle))
		Me.lblDecorate_Logo_XOffsetImg.Enabled = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Enabled"), Boolean))
		Me.lblDecorate_Logo_XOffsetImg.Font = CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Font"), System.Drawing.Font)
		Me.lblDecorate_Logo_XOffsetImg.Image = CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Image"), System.Drawing.Image)
		Me.lblDecorate_Logo_XOffsetImg.ImageAlign = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.ImageAlign"), System.Drawing.ContentAlignment))
		Me.lblDecorate_Logo_XOffsetImg.ImageIndex = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.ImageIndex"), Integer))
		Me.lblDecorate_Logo_XOffsetImg.ImageList = Me.imlImage
		Me.lblDecorate_Logo_XOffsetImg.ImeMode = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.ImeMode"), System.Windows.Forms.ImeMode))
		Me.lblDecorate_Logo_XOffsetImg.Location = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Location"), System.Drawing.Point))
		Me.lblDecorate_Logo_XOffsetImg.Name = "lblDecorate_Logo_XOffsetImg"
		Me.lblDecorate_Logo_XOffsetImg.RightToLeft = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.lblDecorate_Logo_XOffsetImg.Size = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Size"), System.Drawing.Size))
		Me.lblDecorate_Logo_XOffsetImg.TabIndex = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.TabIndex"), Integer))
		Me.lblDecorate_Logo_XOffsetImg.Text = resources.GetString("lblDecorate_Logo_XOffsetImg.Text")
		Me.lblDecorate_Logo_XOffsetImg.TextAlign = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.TextAlign"), System.Drawing.ContentAlignment))
		Me.totGeneral.SetToolTip(Me.lblDecorate_Logo_XOffsetImg, resources.GetString("lblDecorate_Logo_XOffsetImg.ToolTip"))
		Me.lblDecorate_Logo_XOffsetImg.Visible = (CType(resources.GetObject("lblDecorate_Logo_XOffsetImg.Visible"), Boolean))
		'
		'cobDecorate_Logo_Orientation
		'
		Me.cobDecorate_Logo_Orientation.AccessibleDescription = resources.GetString("cobDecorate_Logo_Orientation.AccessibleDescription")
		Me.cobDecorate_Logo_Orientation.AccessibleName = resources.GetString("cobDecorate_Logo_Orientation.AccessibleName")
		Me.cobDecorate_Logo_Orientation.Anchor = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.cobDecorate_Logo_Orientation.BackgroundImage = CType(resources.GetObject("cobDecorate_Logo_Orientation.BackgroundImage"), System.Drawing.Image)
		Me.cobDecorate_Logo_Orientation.Dock = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Dock"), System.Windows.Forms.DockStyle))
		Me.cobDecorate_Logo_Orientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cobDecorate_Logo_Orientation.Enabled = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Enabled"), Boolean))
		Me.cobDecorate_Logo_Orientation.Font = CType(resources.GetObject("cobDecorate_Logo_Orientation.Font"), System.Drawing.Font)
		Me.cobDecorate_Logo_Orientation.ImeMode = (CType(resources.GetObject("cobDecorate_Logo_Orientation.ImeMode"), System.Windows.Forms.ImeMode))
		Me.cobDecorate_Logo_Orientation.IntegralHeight = (CType(resources.GetObject("cobDecorate_Logo_Orientation.IntegralHeight"), Boolean))
		Me.cobDecorate_Logo_Orientation.ItemHeight = (CType(resources.GetObject("cobDecorate_Logo_Orientation.ItemHeight"), Integer))
		Me.cobDecorate_Logo_Orientation.Items.AddRange(New Object() {resources.GetString("cobDecorate_Logo_Orientation.Items"), resources.GetString("cobDecorate_Logo_Orientation.Items1"), resources.GetString("cobDecorate_Logo_Orientation.Items2"), resources.GetString("cobDecorate_Logo_Orientation.Items3")})
		Me.cobDecorate_Logo_Orientation.Location = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Location"), System.Drawing.Point))
		Me.cobDecorate_Logo_Orientation.MaxDropDownItems = (CType(resources.GetObject("cobDecorate_Logo_Orientation.MaxDropDownItems"), Integer))
		Me.cobDecorate_Logo_Orientation.MaxLength = (CType(resources.GetObject("cobDecorate_Logo_Orientation.MaxLength"), Integer))
		Me.cobDecorate_Logo_Orientation.Name = "cobDecorate_Logo_Orientation"
		Me.cobDecorate_Logo_Orientation.RightToLeft = (CType(resources.GetObject("cobDecorate_Logo_Orientation.RightToLeft"), System.Windows.Forms.RightToLeft))
		Me.cobDecorate_Logo_Orientation.Size = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Size"), System.Drawing.Size))
		Me.cobDecorate_Logo_Orientation.TabIndex = (CType(resources.GetObject("cobDecorate_Logo_Orientation.TabIndex"), Integer))
		Me.cobDecorate_Logo_Orientation.Text = resources.GetString("cobDecorate_Logo_Orientation.Text")
		Me.totGeneral.SetToolTip(Me.cobDecorate_Logo_Orientation, resources.GetString("cobDecorate_Logo_Orientation.ToolTip"))
		Me.cobDecorate_Logo_Orientation.Visible = (CType(resources.GetObject("cobDecorate_Logo_Orientation.Visible"), Boolean))
		'
		'lblTabLCOrientation
		'
		Me.lblTabLCOrientation.AccessibleDescription = resources.GetString("lblTabLCOrientation.AccessibleDescription")
		Me.lblTabLCOrientation.AccessibleName = resources.GetString("lblTabLCOrientation.AccessibleName")
		Me.lblTabLCOrientation.Anchor = (CType(resources.GetObject("lblTabLCOrientation.Anchor"), System.Windows.Forms.AnchorStyles))
		Me.lblTabLCOrientation.AutoSize = (CType(resources.GetObject("lblTabLCOrientation.AutoSize"), Boolean))
		Me.lblTabLCOrientation.Dock = (CType(resources.GetObject("lblTabLCOrientation.Dock"), System.Windows.Forms.DockStyle))
		Me.lblTabLCOrientation.Enabled = (CType(resources.GetObject("lblTabLCOrientation.Enabled"), Boolean))
		Me.lblTabLCOrientation.Font = CType(resources.GetObject("lblTabLCOrientation.Font"), System.Drawing.Font)
		Me.lblTabLCOrientation.Image = CType(resources.GetObject("lblTabLCOrientation.Image"), System.Drawing.Image)
		Me.lblTabLCOrientation.ImageAlign = (CType(resources.GetObject("lblTabLCOrientation.ImageAlign"), System.Drawing.ContentAlignment))
		Me.lblTabLCOrientation.ImageIndex = (CType(resources.GetObject("lblTabLCOrientation.ImageIndex"), Integer))
		Me.lblTabLCOrientation.ImeMode = (CType(resources.GetObject("lblTabLCOrientation.ImeMode"), System.Windows.Forms.ImeMode))

	End Sub

#End Region

End Class

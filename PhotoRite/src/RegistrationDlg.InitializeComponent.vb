Partial Public Class RegistrationDlg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegistrationDlg))
        Me.lblRegGuide = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Online = New System.Windows.Forms.TabPage
        Me.txtRefID4 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRefID3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRefID2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRefID1 = New System.Windows.Forms.TextBox
        Me.lblRefererID = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtSerialNo4 = New System.Windows.Forms.TextBox
        Me.lbl_s3 = New System.Windows.Forms.Label
        Me.txtSerialNo3 = New System.Windows.Forms.TextBox
        Me.lbl_s2 = New System.Windows.Forms.Label
        Me.txtSerialNo2 = New System.Windows.Forms.TextBox
        Me.lbl_s1 = New System.Windows.Forms.Label
        Me.txtSerialNo1 = New System.Windows.Forms.TextBox
        Me.lblSerialNo = New System.Windows.Forms.Label
        Me.lblNote = New System.Windows.Forms.Label
        Me.Hotline = New System.Windows.Forms.TabPage
        Me.lblRandomKey = New System.Windows.Forms.Label
        Me.lblIdCode = New System.Windows.Forms.Label
        Me.txtNameh = New System.Windows.Forms.TextBox
        Me.lblNameh = New System.Windows.Forms.Label
        Me.txtEmailh = New System.Windows.Forms.TextBox
        Me.lblEmailh = New System.Windows.Forms.Label
        Me.txtSerialNo4h = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtSerialNo3h = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSerialNo2h = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSerialNo1h = New System.Windows.Forms.TextBox
        Me.lblSerialNoh = New System.Windows.Forms.Label
        Me.txtRegCode = New System.Windows.Forms.TextBox
        Me.lblRegCode = New System.Windows.Forms.Label
        Me.btnRegisterh = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.Online.SuspendLayout()
        Me.Hotline.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRegGuide
        '
        Me.lblRegGuide.AccessibleDescription = resources.GetString("lblRegGuide.AccessibleDescription")
        Me.lblRegGuide.AccessibleName = resources.GetString("lblRegGuide.AccessibleName")
        Me.lblRegGuide.Anchor = CType(resources.GetObject("lblRegGuide.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegGuide.AutoSize = CType(resources.GetObject("lblRegGuide.AutoSize"), Boolean)
        Me.lblRegGuide.Dock = CType(resources.GetObject("lblRegGuide.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegGuide.Enabled = CType(resources.GetObject("lblRegGuide.Enabled"), Boolean)
        Me.lblRegGuide.Font = CType(resources.GetObject("lblRegGuide.Font"), System.Drawing.Font)
        Me.lblRegGuide.Image = CType(resources.GetObject("lblRegGuide.Image"), System.Drawing.Image)
        Me.lblRegGuide.ImageAlign = CType(resources.GetObject("lblRegGuide.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegGuide.ImageIndex = CType(resources.GetObject("lblRegGuide.ImageIndex"), Integer)
        Me.lblRegGuide.ImeMode = CType(resources.GetObject("lblRegGuide.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegGuide.Location = CType(resources.GetObject("lblRegGuide.Location"), System.Drawing.Point)
        Me.lblRegGuide.Name = "lblRegGuide"
        Me.lblRegGuide.RightToLeft = CType(resources.GetObject("lblRegGuide.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegGuide.Size = CType(resources.GetObject("lblRegGuide.Size"), System.Drawing.Size)
        Me.lblRegGuide.TabIndex = CType(resources.GetObject("lblRegGuide.TabIndex"), Integer)
        Me.lblRegGuide.Text = resources.GetString("lblRegGuide.Text")
        Me.lblRegGuide.TextAlign = CType(resources.GetObject("lblRegGuide.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegGuide.Visible = CType(resources.GetObject("lblRegGuide.Visible"), Boolean)
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = resources.GetString("Label9.AccessibleDescription")
        Me.Label9.AccessibleName = resources.GetString("Label9.AccessibleName")
        Me.Label9.Anchor = CType(resources.GetObject("Label9.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = CType(resources.GetObject("Label9.AutoSize"), Boolean)
        Me.Label9.Dock = CType(resources.GetObject("Label9.Dock"), System.Windows.Forms.DockStyle)
        Me.Label9.Enabled = CType(resources.GetObject("Label9.Enabled"), Boolean)
        Me.Label9.Font = CType(resources.GetObject("Label9.Font"), System.Drawing.Font)
        Me.Label9.Image = CType(resources.GetObject("Label9.Image"), System.Drawing.Image)
        Me.Label9.ImageAlign = CType(resources.GetObject("Label9.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label9.ImageIndex = CType(resources.GetObject("Label9.ImageIndex"), Integer)
        Me.Label9.ImeMode = CType(resources.GetObject("Label9.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.Point)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = CType(resources.GetObject("Label9.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label9.Size = CType(resources.GetObject("Label9.Size"), System.Drawing.Size)
        Me.Label9.TabIndex = CType(resources.GetObject("Label9.TabIndex"), Integer)
        Me.Label9.Text = resources.GetString("Label9.Text")
        Me.Label9.TextAlign = CType(resources.GetObject("Label9.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label9.Visible = CType(resources.GetObject("Label9.Visible"), Boolean)
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Silver
        '
        'TabControl1
        '
        Me.TabControl1.AccessibleDescription = resources.GetString("TabControl1.AccessibleDescription")
        Me.TabControl1.AccessibleName = resources.GetString("TabControl1.AccessibleName")
        Me.TabControl1.Alignment = CType(resources.GetObject("TabControl1.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl1.Anchor = CType(resources.GetObject("TabControl1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = CType(resources.GetObject("TabControl1.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl1.BackgroundImage = CType(resources.GetObject("TabControl1.BackgroundImage"), System.Drawing.Image)
        Me.TabControl1.Controls.Add(Me.Online)
        Me.TabControl1.Controls.Add(Me.Hotline)
        Me.TabControl1.Dock = CType(resources.GetObject("TabControl1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl1.Enabled = CType(resources.GetObject("TabControl1.Enabled"), Boolean)
        Me.TabControl1.Font = CType(resources.GetObject("TabControl1.Font"), System.Drawing.Font)
        Me.TabControl1.ImeMode = CType(resources.GetObject("TabControl1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl1.ItemSize = CType(resources.GetObject("TabControl1.ItemSize"), System.Drawing.Size)
        Me.TabControl1.Location = CType(resources.GetObject("TabControl1.Location"), System.Drawing.Point)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = CType(resources.GetObject("TabControl1.Padding"), System.Drawing.Point)
        Me.TabControl1.RightToLeft = CType(resources.GetObject("TabControl1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.ShowToolTips = CType(resources.GetObject("TabControl1.ShowToolTips"), Boolean)
        Me.TabControl1.Size = CType(resources.GetObject("TabControl1.Size"), System.Drawing.Size)
        Me.TabControl1.TabIndex = CType(resources.GetObject("TabControl1.TabIndex"), Integer)
        Me.TabControl1.Text = resources.GetString("TabControl1.Text")
        Me.TabControl1.Visible = CType(resources.GetObject("TabControl1.Visible"), Boolean)
        '
        'Online
        '
        Me.Online.AccessibleDescription = resources.GetString("Online.AccessibleDescription")
        Me.Online.AccessibleName = resources.GetString("Online.AccessibleName")
        Me.Online.Anchor = CType(resources.GetObject("Online.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Online.AutoScroll = CType(resources.GetObject("Online.AutoScroll"), Boolean)
        Me.Online.AutoScrollMargin = CType(resources.GetObject("Online.AutoScrollMargin"), System.Drawing.Size)
        Me.Online.AutoScrollMinSize = CType(resources.GetObject("Online.AutoScrollMinSize"), System.Drawing.Size)
        Me.Online.BackgroundImage = CType(resources.GetObject("Online.BackgroundImage"), System.Drawing.Image)
        Me.Online.Controls.Add(Me.txtRefID4)
        Me.Online.Controls.Add(Me.Label1)
        Me.Online.Controls.Add(Me.txtRefID3)
        Me.Online.Controls.Add(Me.Label2)
        Me.Online.Controls.Add(Me.txtRefID2)
        Me.Online.Controls.Add(Me.Label3)
        Me.Online.Controls.Add(Me.txtRefID1)
        Me.Online.Controls.Add(Me.lblRefererID)
        Me.Online.Controls.Add(Me.btnRegister)
        Me.Online.Controls.Add(Me.txtName)
        Me.Online.Controls.Add(Me.lblName)
        Me.Online.Controls.Add(Me.txtEmail)
        Me.Online.Controls.Add(Me.lblEmail)
        Me.Online.Controls.Add(Me.txtSerialNo4)
        Me.Online.Controls.Add(Me.lbl_s3)
        Me.Online.Controls.Add(Me.txtSerialNo3)
        Me.Online.Controls.Add(Me.lbl_s2)
        Me.Online.Controls.Add(Me.txtSerialNo2)
        Me.Online.Controls.Add(Me.lbl_s1)
        Me.Online.Controls.Add(Me.txtSerialNo1)
        Me.Online.Controls.Add(Me.lblSerialNo)
        Me.Online.Controls.Add(Me.lblNote)
        Me.Online.Dock = CType(resources.GetObject("Online.Dock"), System.Windows.Forms.DockStyle)
        Me.Online.Enabled = CType(resources.GetObject("Online.Enabled"), Boolean)
        Me.Online.Font = CType(resources.GetObject("Online.Font"), System.Drawing.Font)
        Me.Online.ImageIndex = CType(resources.GetObject("Online.ImageIndex"), Integer)
        Me.Online.ImeMode = CType(resources.GetObject("Online.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Online.Location = CType(resources.GetObject("Online.Location"), System.Drawing.Point)
        Me.Online.Name = "Online"
        Me.Online.RightToLeft = CType(resources.GetObject("Online.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Online.Size = CType(resources.GetObject("Online.Size"), System.Drawing.Size)
        Me.Online.TabIndex = CType(resources.GetObject("Online.TabIndex"), Integer)
        Me.Online.Text = resources.GetString("Online.Text")
        Me.Online.ToolTipText = resources.GetString("Online.ToolTipText")
        Me.Online.Visible = CType(resources.GetObject("Online.Visible"), Boolean)
        '
        'txtRefID4
        '
        Me.txtRefID4.AccessibleDescription = resources.GetString("txtRefID4.AccessibleDescription")
        Me.txtRefID4.AccessibleName = resources.GetString("txtRefID4.AccessibleName")
        Me.txtRefID4.Anchor = CType(resources.GetObject("txtRefID4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRefID4.AutoSize = CType(resources.GetObject("txtRefID4.AutoSize"), Boolean)
        Me.txtRefID4.BackgroundImage = CType(resources.GetObject("txtRefID4.BackgroundImage"), System.Drawing.Image)
        Me.txtRefID4.Dock = CType(resources.GetObject("txtRefID4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRefID4.Enabled = CType(resources.GetObject("txtRefID4.Enabled"), Boolean)
        Me.txtRefID4.Font = CType(resources.GetObject("txtRefID4.Font"), System.Drawing.Font)
        Me.txtRefID4.ImeMode = CType(resources.GetObject("txtRefID4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRefID4.Location = CType(resources.GetObject("txtRefID4.Location"), System.Drawing.Point)
        Me.txtRefID4.MaxLength = CType(resources.GetObject("txtRefID4.MaxLength"), Integer)
        Me.txtRefID4.Multiline = CType(resources.GetObject("txtRefID4.Multiline"), Boolean)
        Me.txtRefID4.Name = "txtRefID4"
        Me.txtRefID4.PasswordChar = CType(resources.GetObject("txtRefID4.PasswordChar"), Char)
        Me.txtRefID4.RightToLeft = CType(resources.GetObject("txtRefID4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRefID4.ScrollBars = CType(resources.GetObject("txtRefID4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRefID4.Size = CType(resources.GetObject("txtRefID4.Size"), System.Drawing.Size)
        Me.txtRefID4.TabIndex = CType(resources.GetObject("txtRefID4.TabIndex"), Integer)
        Me.txtRefID4.Text = resources.GetString("txtRefID4.Text")
        Me.txtRefID4.TextAlign = CType(resources.GetObject("txtRefID4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRefID4.Visible = CType(resources.GetObject("txtRefID4.Visible"), Boolean)
        Me.txtRefID4.WordWrap = CType(resources.GetObject("txtRefID4.WordWrap"), Boolean)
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
        'txtRefID3
        '
        Me.txtRefID3.AccessibleDescription = resources.GetString("txtRefID3.AccessibleDescription")
        Me.txtRefID3.AccessibleName = resources.GetString("txtRefID3.AccessibleName")
        Me.txtRefID3.Anchor = CType(resources.GetObject("txtRefID3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRefID3.AutoSize = CType(resources.GetObject("txtRefID3.AutoSize"), Boolean)
        Me.txtRefID3.BackgroundImage = CType(resources.GetObject("txtRefID3.BackgroundImage"), System.Drawing.Image)
        Me.txtRefID3.Dock = CType(resources.GetObject("txtRefID3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRefID3.Enabled = CType(resources.GetObject("txtRefID3.Enabled"), Boolean)
        Me.txtRefID3.Font = CType(resources.GetObject("txtRefID3.Font"), System.Drawing.Font)
        Me.txtRefID3.ImeMode = CType(resources.GetObject("txtRefID3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRefID3.Location = CType(resources.GetObject("txtRefID3.Location"), System.Drawing.Point)
        Me.txtRefID3.MaxLength = CType(resources.GetObject("txtRefID3.MaxLength"), Integer)
        Me.txtRefID3.Multiline = CType(resources.GetObject("txtRefID3.Multiline"), Boolean)
        Me.txtRefID3.Name = "txtRefID3"
        Me.txtRefID3.PasswordChar = CType(resources.GetObject("txtRefID3.PasswordChar"), Char)
        Me.txtRefID3.RightToLeft = CType(resources.GetObject("txtRefID3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRefID3.ScrollBars = CType(resources.GetObject("txtRefID3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRefID3.Size = CType(resources.GetObject("txtRefID3.Size"), System.Drawing.Size)
        Me.txtRefID3.TabIndex = CType(resources.GetObject("txtRefID3.TabIndex"), Integer)
        Me.txtRefID3.Text = resources.GetString("txtRefID3.Text")
        Me.txtRefID3.TextAlign = CType(resources.GetObject("txtRefID3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRefID3.Visible = CType(resources.GetObject("txtRefID3.Visible"), Boolean)
        Me.txtRefID3.WordWrap = CType(resources.GetObject("txtRefID3.WordWrap"), Boolean)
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
        'txtRefID2
        '
        Me.txtRefID2.AccessibleDescription = resources.GetString("txtRefID2.AccessibleDescription")
        Me.txtRefID2.AccessibleName = resources.GetString("txtRefID2.AccessibleName")
        Me.txtRefID2.Anchor = CType(resources.GetObject("txtRefID2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRefID2.AutoSize = CType(resources.GetObject("txtRefID2.AutoSize"), Boolean)
        Me.txtRefID2.BackgroundImage = CType(resources.GetObject("txtRefID2.BackgroundImage"), System.Drawing.Image)
        Me.txtRefID2.Dock = CType(resources.GetObject("txtRefID2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRefID2.Enabled = CType(resources.GetObject("txtRefID2.Enabled"), Boolean)
        Me.txtRefID2.Font = CType(resources.GetObject("txtRefID2.Font"), System.Drawing.Font)
        Me.txtRefID2.ImeMode = CType(resources.GetObject("txtRefID2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRefID2.Location = CType(resources.GetObject("txtRefID2.Location"), System.Drawing.Point)
        Me.txtRefID2.MaxLength = CType(resources.GetObject("txtRefID2.MaxLength"), Integer)
        Me.txtRefID2.Multiline = CType(resources.GetObject("txtRefID2.Multiline"), Boolean)
        Me.txtRefID2.Name = "txtRefID2"
        Me.txtRefID2.PasswordChar = CType(resources.GetObject("txtRefID2.PasswordChar"), Char)
        Me.txtRefID2.RightToLeft = CType(resources.GetObject("txtRefID2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRefID2.ScrollBars = CType(resources.GetObject("txtRefID2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRefID2.Size = CType(resources.GetObject("txtRefID2.Size"), System.Drawing.Size)
        Me.txtRefID2.TabIndex = CType(resources.GetObject("txtRefID2.TabIndex"), Integer)
        Me.txtRefID2.Text = resources.GetString("txtRefID2.Text")
        Me.txtRefID2.TextAlign = CType(resources.GetObject("txtRefID2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRefID2.Visible = CType(resources.GetObject("txtRefID2.Visible"), Boolean)
        Me.txtRefID2.WordWrap = CType(resources.GetObject("txtRefID2.WordWrap"), Boolean)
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
        'txtRefID1
        '
        Me.txtRefID1.AccessibleDescription = resources.GetString("txtRefID1.AccessibleDescription")
        Me.txtRefID1.AccessibleName = resources.GetString("txtRefID1.AccessibleName")
        Me.txtRefID1.Anchor = CType(resources.GetObject("txtRefID1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRefID1.AutoSize = CType(resources.GetObject("txtRefID1.AutoSize"), Boolean)
        Me.txtRefID1.BackgroundImage = CType(resources.GetObject("txtRefID1.BackgroundImage"), System.Drawing.Image)
        Me.txtRefID1.Dock = CType(resources.GetObject("txtRefID1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRefID1.Enabled = CType(resources.GetObject("txtRefID1.Enabled"), Boolean)
        Me.txtRefID1.Font = CType(resources.GetObject("txtRefID1.Font"), System.Drawing.Font)
        Me.txtRefID1.ImeMode = CType(resources.GetObject("txtRefID1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRefID1.Location = CType(resources.GetObject("txtRefID1.Location"), System.Drawing.Point)
        Me.txtRefID1.MaxLength = CType(resources.GetObject("txtRefID1.MaxLength"), Integer)
        Me.txtRefID1.Multiline = CType(resources.GetObject("txtRefID1.Multiline"), Boolean)
        Me.txtRefID1.Name = "txtRefID1"
        Me.txtRefID1.PasswordChar = CType(resources.GetObject("txtRefID1.PasswordChar"), Char)
        Me.txtRefID1.RightToLeft = CType(resources.GetObject("txtRefID1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRefID1.ScrollBars = CType(resources.GetObject("txtRefID1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRefID1.Size = CType(resources.GetObject("txtRefID1.Size"), System.Drawing.Size)
        Me.txtRefID1.TabIndex = CType(resources.GetObject("txtRefID1.TabIndex"), Integer)
        Me.txtRefID1.Text = resources.GetString("txtRefID1.Text")
        Me.txtRefID1.TextAlign = CType(resources.GetObject("txtRefID1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRefID1.Visible = CType(resources.GetObject("txtRefID1.Visible"), Boolean)
        Me.txtRefID1.WordWrap = CType(resources.GetObject("txtRefID1.WordWrap"), Boolean)
        '
        'lblRefererID
        '
        Me.lblRefererID.AccessibleDescription = resources.GetString("lblRefererID.AccessibleDescription")
        Me.lblRefererID.AccessibleName = resources.GetString("lblRefererID.AccessibleName")
        Me.lblRefererID.Anchor = CType(resources.GetObject("lblRefererID.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRefererID.AutoSize = CType(resources.GetObject("lblRefererID.AutoSize"), Boolean)
        Me.lblRefererID.Dock = CType(resources.GetObject("lblRefererID.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRefererID.Enabled = CType(resources.GetObject("lblRefererID.Enabled"), Boolean)
        Me.lblRefererID.Font = CType(resources.GetObject("lblRefererID.Font"), System.Drawing.Font)
        Me.lblRefererID.Image = CType(resources.GetObject("lblRefererID.Image"), System.Drawing.Image)
        Me.lblRefererID.ImageAlign = CType(resources.GetObject("lblRefererID.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRefererID.ImageIndex = CType(resources.GetObject("lblRefererID.ImageIndex"), Integer)
        Me.lblRefererID.ImeMode = CType(resources.GetObject("lblRefererID.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRefererID.Location = CType(resources.GetObject("lblRefererID.Location"), System.Drawing.Point)
        Me.lblRefererID.Name = "lblRefererID"
        Me.lblRefererID.RightToLeft = CType(resources.GetObject("lblRefererID.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRefererID.Size = CType(resources.GetObject("lblRefererID.Size"), System.Drawing.Size)
        Me.lblRefererID.TabIndex = CType(resources.GetObject("lblRefererID.TabIndex"), Integer)
        Me.lblRefererID.Text = resources.GetString("lblRefererID.Text")
        Me.lblRefererID.TextAlign = CType(resources.GetObject("lblRefererID.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRefererID.Visible = CType(resources.GetObject("lblRefererID.Visible"), Boolean)
        '
        'btnRegister
        '
        Me.btnRegister.AccessibleDescription = resources.GetString("btnRegister.AccessibleDescription")
        Me.btnRegister.AccessibleName = resources.GetString("btnRegister.AccessibleName")
        Me.btnRegister.Anchor = CType(resources.GetObject("btnRegister.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRegister.BackgroundImage = CType(resources.GetObject("btnRegister.BackgroundImage"), System.Drawing.Image)
        Me.btnRegister.Dock = CType(resources.GetObject("btnRegister.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRegister.Enabled = CType(resources.GetObject("btnRegister.Enabled"), Boolean)
        Me.btnRegister.FlatStyle = CType(resources.GetObject("btnRegister.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnRegister.Font = CType(resources.GetObject("btnRegister.Font"), System.Drawing.Font)
        Me.btnRegister.Image = CType(resources.GetObject("btnRegister.Image"), System.Drawing.Image)
        Me.btnRegister.ImageAlign = CType(resources.GetObject("btnRegister.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRegister.ImageIndex = CType(resources.GetObject("btnRegister.ImageIndex"), Integer)
        Me.btnRegister.ImeMode = CType(resources.GetObject("btnRegister.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRegister.Location = CType(resources.GetObject("btnRegister.Location"), System.Drawing.Point)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.RightToLeft = CType(resources.GetObject("btnRegister.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRegister.Size = CType(resources.GetObject("btnRegister.Size"), System.Drawing.Size)
        Me.btnRegister.TabIndex = CType(resources.GetObject("btnRegister.TabIndex"), Integer)
        Me.btnRegister.Text = resources.GetString("btnRegister.Text")
        Me.btnRegister.TextAlign = CType(resources.GetObject("btnRegister.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnRegister.Visible = CType(resources.GetObject("btnRegister.Visible"), Boolean)
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = resources.GetString("txtName.AccessibleDescription")
        Me.txtName.AccessibleName = resources.GetString("txtName.AccessibleName")
        Me.txtName.Anchor = CType(resources.GetObject("txtName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtName.AutoSize = CType(resources.GetObject("txtName.AutoSize"), Boolean)
        Me.txtName.BackgroundImage = CType(resources.GetObject("txtName.BackgroundImage"), System.Drawing.Image)
        Me.txtName.Dock = CType(resources.GetObject("txtName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtName.Enabled = CType(resources.GetObject("txtName.Enabled"), Boolean)
        Me.txtName.Font = CType(resources.GetObject("txtName.Font"), System.Drawing.Font)
        Me.txtName.ImeMode = CType(resources.GetObject("txtName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.Point)
        Me.txtName.MaxLength = CType(resources.GetObject("txtName.MaxLength"), Integer)
        Me.txtName.Multiline = CType(resources.GetObject("txtName.Multiline"), Boolean)
        Me.txtName.Name = "txtName"
        Me.txtName.PasswordChar = CType(resources.GetObject("txtName.PasswordChar"), Char)
        Me.txtName.RightToLeft = CType(resources.GetObject("txtName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtName.ScrollBars = CType(resources.GetObject("txtName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtName.Size = CType(resources.GetObject("txtName.Size"), System.Drawing.Size)
        Me.txtName.TabIndex = CType(resources.GetObject("txtName.TabIndex"), Integer)
        Me.txtName.Text = resources.GetString("txtName.Text")
        Me.txtName.TextAlign = CType(resources.GetObject("txtName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtName.Visible = CType(resources.GetObject("txtName.Visible"), Boolean)
        Me.txtName.WordWrap = CType(resources.GetObject("txtName.WordWrap"), Boolean)
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = resources.GetString("lblName.AccessibleName")
        Me.lblName.Anchor = CType(resources.GetObject("lblName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = CType(resources.GetObject("lblName.AutoSize"), Boolean)
        Me.lblName.Dock = CType(resources.GetObject("lblName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblName.Enabled = CType(resources.GetObject("lblName.Enabled"), Boolean)
        Me.lblName.Font = CType(resources.GetObject("lblName.Font"), System.Drawing.Font)
        Me.lblName.Image = CType(resources.GetObject("lblName.Image"), System.Drawing.Image)
        Me.lblName.ImageAlign = CType(resources.GetObject("lblName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblName.ImageIndex = CType(resources.GetObject("lblName.ImageIndex"), Integer)
        Me.lblName.ImeMode = CType(resources.GetObject("lblName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = CType(resources.GetObject("lblName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblName.Size = CType(resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblName.Visible = CType(resources.GetObject("lblName.Visible"), Boolean)
        '
        'txtEmail
        '
        Me.txtEmail.AccessibleDescription = resources.GetString("txtEmail.AccessibleDescription")
        Me.txtEmail.AccessibleName = resources.GetString("txtEmail.AccessibleName")
        Me.txtEmail.Anchor = CType(resources.GetObject("txtEmail.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail.AutoSize = CType(resources.GetObject("txtEmail.AutoSize"), Boolean)
        Me.txtEmail.BackgroundImage = CType(resources.GetObject("txtEmail.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail.Dock = CType(resources.GetObject("txtEmail.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail.Enabled = CType(resources.GetObject("txtEmail.Enabled"), Boolean)
        Me.txtEmail.Font = CType(resources.GetObject("txtEmail.Font"), System.Drawing.Font)
        Me.txtEmail.ImeMode = CType(resources.GetObject("txtEmail.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail.Location = CType(resources.GetObject("txtEmail.Location"), System.Drawing.Point)
        Me.txtEmail.MaxLength = CType(resources.GetObject("txtEmail.MaxLength"), Integer)
        Me.txtEmail.Multiline = CType(resources.GetObject("txtEmail.Multiline"), Boolean)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.PasswordChar = CType(resources.GetObject("txtEmail.PasswordChar"), Char)
        Me.txtEmail.RightToLeft = CType(resources.GetObject("txtEmail.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail.ScrollBars = CType(resources.GetObject("txtEmail.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail.Size = CType(resources.GetObject("txtEmail.Size"), System.Drawing.Size)
        Me.txtEmail.TabIndex = CType(resources.GetObject("txtEmail.TabIndex"), Integer)
        Me.txtEmail.Text = resources.GetString("txtEmail.Text")
        Me.txtEmail.TextAlign = CType(resources.GetObject("txtEmail.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail.Visible = CType(resources.GetObject("txtEmail.Visible"), Boolean)
        Me.txtEmail.WordWrap = CType(resources.GetObject("txtEmail.WordWrap"), Boolean)
        '
        'lblEmail
        '
        Me.lblEmail.AccessibleDescription = resources.GetString("lblEmail.AccessibleDescription")
        Me.lblEmail.AccessibleName = resources.GetString("lblEmail.AccessibleName")
        Me.lblEmail.Anchor = CType(resources.GetObject("lblEmail.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEmail.AutoSize = CType(resources.GetObject("lblEmail.AutoSize"), Boolean)
        Me.lblEmail.Dock = CType(resources.GetObject("lblEmail.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEmail.Enabled = CType(resources.GetObject("lblEmail.Enabled"), Boolean)
        Me.lblEmail.Font = CType(resources.GetObject("lblEmail.Font"), System.Drawing.Font)
        Me.lblEmail.Image = CType(resources.GetObject("lblEmail.Image"), System.Drawing.Image)
        Me.lblEmail.ImageAlign = CType(resources.GetObject("lblEmail.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEmail.ImageIndex = CType(resources.GetObject("lblEmail.ImageIndex"), Integer)
        Me.lblEmail.ImeMode = CType(resources.GetObject("lblEmail.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEmail.Location = CType(resources.GetObject("lblEmail.Location"), System.Drawing.Point)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.RightToLeft = CType(resources.GetObject("lblEmail.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEmail.Size = CType(resources.GetObject("lblEmail.Size"), System.Drawing.Size)
        Me.lblEmail.TabIndex = CType(resources.GetObject("lblEmail.TabIndex"), Integer)
        Me.lblEmail.Text = resources.GetString("lblEmail.Text")
        Me.lblEmail.TextAlign = CType(resources.GetObject("lblEmail.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEmail.Visible = CType(resources.GetObject("lblEmail.Visible"), Boolean)
        '
        'txtSerialNo4
        '
        Me.txtSerialNo4.AccessibleDescription = resources.GetString("txtSerialNo4.AccessibleDescription")
        Me.txtSerialNo4.AccessibleName = resources.GetString("txtSerialNo4.AccessibleName")
        Me.txtSerialNo4.Anchor = CType(resources.GetObject("txtSerialNo4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo4.AutoSize = CType(resources.GetObject("txtSerialNo4.AutoSize"), Boolean)
        Me.txtSerialNo4.BackgroundImage = CType(resources.GetObject("txtSerialNo4.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo4.Dock = CType(resources.GetObject("txtSerialNo4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo4.Enabled = CType(resources.GetObject("txtSerialNo4.Enabled"), Boolean)
        Me.txtSerialNo4.Font = CType(resources.GetObject("txtSerialNo4.Font"), System.Drawing.Font)
        Me.txtSerialNo4.ImeMode = CType(resources.GetObject("txtSerialNo4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo4.Location = CType(resources.GetObject("txtSerialNo4.Location"), System.Drawing.Point)
        Me.txtSerialNo4.MaxLength = CType(resources.GetObject("txtSerialNo4.MaxLength"), Integer)
        Me.txtSerialNo4.Multiline = CType(resources.GetObject("txtSerialNo4.Multiline"), Boolean)
        Me.txtSerialNo4.Name = "txtSerialNo4"
        Me.txtSerialNo4.PasswordChar = CType(resources.GetObject("txtSerialNo4.PasswordChar"), Char)
        Me.txtSerialNo4.RightToLeft = CType(resources.GetObject("txtSerialNo4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo4.ScrollBars = CType(resources.GetObject("txtSerialNo4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo4.Size = CType(resources.GetObject("txtSerialNo4.Size"), System.Drawing.Size)
        Me.txtSerialNo4.TabIndex = CType(resources.GetObject("txtSerialNo4.TabIndex"), Integer)
        Me.txtSerialNo4.Text = resources.GetString("txtSerialNo4.Text")
        Me.txtSerialNo4.TextAlign = CType(resources.GetObject("txtSerialNo4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo4.Visible = CType(resources.GetObject("txtSerialNo4.Visible"), Boolean)
        Me.txtSerialNo4.WordWrap = CType(resources.GetObject("txtSerialNo4.WordWrap"), Boolean)
        '
        'lbl_s3
        '
        Me.lbl_s3.AccessibleDescription = resources.GetString("lbl_s3.AccessibleDescription")
        Me.lbl_s3.AccessibleName = resources.GetString("lbl_s3.AccessibleName")
        Me.lbl_s3.Anchor = CType(resources.GetObject("lbl_s3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_s3.AutoSize = CType(resources.GetObject("lbl_s3.AutoSize"), Boolean)
        Me.lbl_s3.Dock = CType(resources.GetObject("lbl_s3.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_s3.Enabled = CType(resources.GetObject("lbl_s3.Enabled"), Boolean)
        Me.lbl_s3.Font = CType(resources.GetObject("lbl_s3.Font"), System.Drawing.Font)
        Me.lbl_s3.Image = CType(resources.GetObject("lbl_s3.Image"), System.Drawing.Image)
        Me.lbl_s3.ImageAlign = CType(resources.GetObject("lbl_s3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s3.ImageIndex = CType(resources.GetObject("lbl_s3.ImageIndex"), Integer)
        Me.lbl_s3.ImeMode = CType(resources.GetObject("lbl_s3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_s3.Location = CType(resources.GetObject("lbl_s3.Location"), System.Drawing.Point)
        Me.lbl_s3.Name = "lbl_s3"
        Me.lbl_s3.RightToLeft = CType(resources.GetObject("lbl_s3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_s3.Size = CType(resources.GetObject("lbl_s3.Size"), System.Drawing.Size)
        Me.lbl_s3.TabIndex = CType(resources.GetObject("lbl_s3.TabIndex"), Integer)
        Me.lbl_s3.Text = resources.GetString("lbl_s3.Text")
        Me.lbl_s3.TextAlign = CType(resources.GetObject("lbl_s3.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s3.Visible = CType(resources.GetObject("lbl_s3.Visible"), Boolean)
        '
        'txtSerialNo3
        '
        Me.txtSerialNo3.AccessibleDescription = resources.GetString("txtSerialNo3.AccessibleDescription")
        Me.txtSerialNo3.AccessibleName = resources.GetString("txtSerialNo3.AccessibleName")
        Me.txtSerialNo3.Anchor = CType(resources.GetObject("txtSerialNo3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo3.AutoSize = CType(resources.GetObject("txtSerialNo3.AutoSize"), Boolean)
        Me.txtSerialNo3.BackgroundImage = CType(resources.GetObject("txtSerialNo3.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo3.Dock = CType(resources.GetObject("txtSerialNo3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo3.Enabled = CType(resources.GetObject("txtSerialNo3.Enabled"), Boolean)
        Me.txtSerialNo3.Font = CType(resources.GetObject("txtSerialNo3.Font"), System.Drawing.Font)
        Me.txtSerialNo3.ImeMode = CType(resources.GetObject("txtSerialNo3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo3.Location = CType(resources.GetObject("txtSerialNo3.Location"), System.Drawing.Point)
        Me.txtSerialNo3.MaxLength = CType(resources.GetObject("txtSerialNo3.MaxLength"), Integer)
        Me.txtSerialNo3.Multiline = CType(resources.GetObject("txtSerialNo3.Multiline"), Boolean)
        Me.txtSerialNo3.Name = "txtSerialNo3"
        Me.txtSerialNo3.PasswordChar = CType(resources.GetObject("txtSerialNo3.PasswordChar"), Char)
        Me.txtSerialNo3.RightToLeft = CType(resources.GetObject("txtSerialNo3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo3.ScrollBars = CType(resources.GetObject("txtSerialNo3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo3.Size = CType(resources.GetObject("txtSerialNo3.Size"), System.Drawing.Size)
        Me.txtSerialNo3.TabIndex = CType(resources.GetObject("txtSerialNo3.TabIndex"), Integer)
        Me.txtSerialNo3.Text = resources.GetString("txtSerialNo3.Text")
        Me.txtSerialNo3.TextAlign = CType(resources.GetObject("txtSerialNo3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo3.Visible = CType(resources.GetObject("txtSerialNo3.Visible"), Boolean)
        Me.txtSerialNo3.WordWrap = CType(resources.GetObject("txtSerialNo3.WordWrap"), Boolean)
        '
        'lbl_s2
        '
        Me.lbl_s2.AccessibleDescription = resources.GetString("lbl_s2.AccessibleDescription")
        Me.lbl_s2.AccessibleName = resources.GetString("lbl_s2.AccessibleName")
        Me.lbl_s2.Anchor = CType(resources.GetObject("lbl_s2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_s2.AutoSize = CType(resources.GetObject("lbl_s2.AutoSize"), Boolean)
        Me.lbl_s2.Dock = CType(resources.GetObject("lbl_s2.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_s2.Enabled = CType(resources.GetObject("lbl_s2.Enabled"), Boolean)
        Me.lbl_s2.Font = CType(resources.GetObject("lbl_s2.Font"), System.Drawing.Font)
        Me.lbl_s2.Image = CType(resources.GetObject("lbl_s2.Image"), System.Drawing.Image)
        Me.lbl_s2.ImageAlign = CType(resources.GetObject("lbl_s2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s2.ImageIndex = CType(resources.GetObject("lbl_s2.ImageIndex"), Integer)
        Me.lbl_s2.ImeMode = CType(resources.GetObject("lbl_s2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_s2.Location = CType(resources.GetObject("lbl_s2.Location"), System.Drawing.Point)
        Me.lbl_s2.Name = "lbl_s2"
        Me.lbl_s2.RightToLeft = CType(resources.GetObject("lbl_s2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_s2.Size = CType(resources.GetObject("lbl_s2.Size"), System.Drawing.Size)
        Me.lbl_s2.TabIndex = CType(resources.GetObject("lbl_s2.TabIndex"), Integer)
        Me.lbl_s2.Text = resources.GetString("lbl_s2.Text")
        Me.lbl_s2.TextAlign = CType(resources.GetObject("lbl_s2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s2.Visible = CType(resources.GetObject("lbl_s2.Visible"), Boolean)
        '
        'txtSerialNo2
        '
        Me.txtSerialNo2.AccessibleDescription = resources.GetString("txtSerialNo2.AccessibleDescription")
        Me.txtSerialNo2.AccessibleName = resources.GetString("txtSerialNo2.AccessibleName")
        Me.txtSerialNo2.Anchor = CType(resources.GetObject("txtSerialNo2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo2.AutoSize = CType(resources.GetObject("txtSerialNo2.AutoSize"), Boolean)
        Me.txtSerialNo2.BackgroundImage = CType(resources.GetObject("txtSerialNo2.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo2.Dock = CType(resources.GetObject("txtSerialNo2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo2.Enabled = CType(resources.GetObject("txtSerialNo2.Enabled"), Boolean)
        Me.txtSerialNo2.Font = CType(resources.GetObject("txtSerialNo2.Font"), System.Drawing.Font)
        Me.txtSerialNo2.ImeMode = CType(resources.GetObject("txtSerialNo2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo2.Location = CType(resources.GetObject("txtSerialNo2.Location"), System.Drawing.Point)
        Me.txtSerialNo2.MaxLength = CType(resources.GetObject("txtSerialNo2.MaxLength"), Integer)
        Me.txtSerialNo2.Multiline = CType(resources.GetObject("txtSerialNo2.Multiline"), Boolean)
        Me.txtSerialNo2.Name = "txtSerialNo2"
        Me.txtSerialNo2.PasswordChar = CType(resources.GetObject("txtSerialNo2.PasswordChar"), Char)
        Me.txtSerialNo2.RightToLeft = CType(resources.GetObject("txtSerialNo2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo2.ScrollBars = CType(resources.GetObject("txtSerialNo2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo2.Size = CType(resources.GetObject("txtSerialNo2.Size"), System.Drawing.Size)
        Me.txtSerialNo2.TabIndex = CType(resources.GetObject("txtSerialNo2.TabIndex"), Integer)
        Me.txtSerialNo2.Text = resources.GetString("txtSerialNo2.Text")
        Me.txtSerialNo2.TextAlign = CType(resources.GetObject("txtSerialNo2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo2.Visible = CType(resources.GetObject("txtSerialNo2.Visible"), Boolean)
        Me.txtSerialNo2.WordWrap = CType(resources.GetObject("txtSerialNo2.WordWrap"), Boolean)
        '
        'lbl_s1
        '
        Me.lbl_s1.AccessibleDescription = resources.GetString("lbl_s1.AccessibleDescription")
        Me.lbl_s1.AccessibleName = resources.GetString("lbl_s1.AccessibleName")
        Me.lbl_s1.Anchor = CType(resources.GetObject("lbl_s1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lbl_s1.AutoSize = CType(resources.GetObject("lbl_s1.AutoSize"), Boolean)
        Me.lbl_s1.Dock = CType(resources.GetObject("lbl_s1.Dock"), System.Windows.Forms.DockStyle)
        Me.lbl_s1.Enabled = CType(resources.GetObject("lbl_s1.Enabled"), Boolean)
        Me.lbl_s1.Font = CType(resources.GetObject("lbl_s1.Font"), System.Drawing.Font)
        Me.lbl_s1.Image = CType(resources.GetObject("lbl_s1.Image"), System.Drawing.Image)
        Me.lbl_s1.ImageAlign = CType(resources.GetObject("lbl_s1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s1.ImageIndex = CType(resources.GetObject("lbl_s1.ImageIndex"), Integer)
        Me.lbl_s1.ImeMode = CType(resources.GetObject("lbl_s1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lbl_s1.Location = CType(resources.GetObject("lbl_s1.Location"), System.Drawing.Point)
        Me.lbl_s1.Name = "lbl_s1"
        Me.lbl_s1.RightToLeft = CType(resources.GetObject("lbl_s1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lbl_s1.Size = CType(resources.GetObject("lbl_s1.Size"), System.Drawing.Size)
        Me.lbl_s1.TabIndex = CType(resources.GetObject("lbl_s1.TabIndex"), Integer)
        Me.lbl_s1.Text = resources.GetString("lbl_s1.Text")
        Me.lbl_s1.TextAlign = CType(resources.GetObject("lbl_s1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lbl_s1.Visible = CType(resources.GetObject("lbl_s1.Visible"), Boolean)
        '
        'txtSerialNo1
        '
        Me.txtSerialNo1.AccessibleDescription = resources.GetString("txtSerialNo1.AccessibleDescription")
        Me.txtSerialNo1.AccessibleName = resources.GetString("txtSerialNo1.AccessibleName")
        Me.txtSerialNo1.Anchor = CType(resources.GetObject("txtSerialNo1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo1.AutoSize = CType(resources.GetObject("txtSerialNo1.AutoSize"), Boolean)
        Me.txtSerialNo1.BackgroundImage = CType(resources.GetObject("txtSerialNo1.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo1.Dock = CType(resources.GetObject("txtSerialNo1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo1.Enabled = CType(resources.GetObject("txtSerialNo1.Enabled"), Boolean)
        Me.txtSerialNo1.Font = CType(resources.GetObject("txtSerialNo1.Font"), System.Drawing.Font)
        Me.txtSerialNo1.ImeMode = CType(resources.GetObject("txtSerialNo1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo1.Location = CType(resources.GetObject("txtSerialNo1.Location"), System.Drawing.Point)
        Me.txtSerialNo1.MaxLength = CType(resources.GetObject("txtSerialNo1.MaxLength"), Integer)
        Me.txtSerialNo1.Multiline = CType(resources.GetObject("txtSerialNo1.Multiline"), Boolean)
        Me.txtSerialNo1.Name = "txtSerialNo1"
        Me.txtSerialNo1.PasswordChar = CType(resources.GetObject("txtSerialNo1.PasswordChar"), Char)
        Me.txtSerialNo1.RightToLeft = CType(resources.GetObject("txtSerialNo1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo1.ScrollBars = CType(resources.GetObject("txtSerialNo1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo1.Size = CType(resources.GetObject("txtSerialNo1.Size"), System.Drawing.Size)
        Me.txtSerialNo1.TabIndex = CType(resources.GetObject("txtSerialNo1.TabIndex"), Integer)
        Me.txtSerialNo1.Text = resources.GetString("txtSerialNo1.Text")
        Me.txtSerialNo1.TextAlign = CType(resources.GetObject("txtSerialNo1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo1.Visible = CType(resources.GetObject("txtSerialNo1.Visible"), Boolean)
        Me.txtSerialNo1.WordWrap = CType(resources.GetObject("txtSerialNo1.WordWrap"), Boolean)
        '
        'lblSerialNo
        '
        Me.lblSerialNo.AccessibleDescription = resources.GetString("lblSerialNo.AccessibleDescription")
        Me.lblSerialNo.AccessibleName = resources.GetString("lblSerialNo.AccessibleName")
        Me.lblSerialNo.Anchor = CType(resources.GetObject("lblSerialNo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSerialNo.AutoSize = CType(resources.GetObject("lblSerialNo.AutoSize"), Boolean)
        Me.lblSerialNo.Dock = CType(resources.GetObject("lblSerialNo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSerialNo.Enabled = CType(resources.GetObject("lblSerialNo.Enabled"), Boolean)
        Me.lblSerialNo.Font = CType(resources.GetObject("lblSerialNo.Font"), System.Drawing.Font)
        Me.lblSerialNo.Image = CType(resources.GetObject("lblSerialNo.Image"), System.Drawing.Image)
        Me.lblSerialNo.ImageAlign = CType(resources.GetObject("lblSerialNo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSerialNo.ImageIndex = CType(resources.GetObject("lblSerialNo.ImageIndex"), Integer)
        Me.lblSerialNo.ImeMode = CType(resources.GetObject("lblSerialNo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSerialNo.Location = CType(resources.GetObject("lblSerialNo.Location"), System.Drawing.Point)
        Me.lblSerialNo.Name = "lblSerialNo"
        Me.lblSerialNo.RightToLeft = CType(resources.GetObject("lblSerialNo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSerialNo.Size = CType(resources.GetObject("lblSerialNo.Size"), System.Drawing.Size)
        Me.lblSerialNo.TabIndex = CType(resources.GetObject("lblSerialNo.TabIndex"), Integer)
        Me.lblSerialNo.Text = resources.GetString("lblSerialNo.Text")
        Me.lblSerialNo.TextAlign = CType(resources.GetObject("lblSerialNo.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSerialNo.Visible = CType(resources.GetObject("lblSerialNo.Visible"), Boolean)
        '
        'lblNote
        '
        Me.lblNote.AccessibleDescription = resources.GetString("lblNote.AccessibleDescription")
        Me.lblNote.AccessibleName = resources.GetString("lblNote.AccessibleName")
        Me.lblNote.Anchor = CType(resources.GetObject("lblNote.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNote.AutoSize = CType(resources.GetObject("lblNote.AutoSize"), Boolean)
        Me.lblNote.Dock = CType(resources.GetObject("lblNote.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNote.Enabled = CType(resources.GetObject("lblNote.Enabled"), Boolean)
        Me.lblNote.Font = CType(resources.GetObject("lblNote.Font"), System.Drawing.Font)
        Me.lblNote.Image = CType(resources.GetObject("lblNote.Image"), System.Drawing.Image)
        Me.lblNote.ImageAlign = CType(resources.GetObject("lblNote.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNote.ImageIndex = CType(resources.GetObject("lblNote.ImageIndex"), Integer)
        Me.lblNote.ImeMode = CType(resources.GetObject("lblNote.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNote.Location = CType(resources.GetObject("lblNote.Location"), System.Drawing.Point)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.RightToLeft = CType(resources.GetObject("lblNote.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNote.Size = CType(resources.GetObject("lblNote.Size"), System.Drawing.Size)
        Me.lblNote.TabIndex = CType(resources.GetObject("lblNote.TabIndex"), Integer)
        Me.lblNote.Text = resources.GetString("lblNote.Text")
        Me.lblNote.TextAlign = CType(resources.GetObject("lblNote.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNote.Visible = CType(resources.GetObject("lblNote.Visible"), Boolean)
        '
        'Hotline
        '
        Me.Hotline.AccessibleDescription = resources.GetString("Hotline.AccessibleDescription")
        Me.Hotline.AccessibleName = resources.GetString("Hotline.AccessibleName")
        Me.Hotline.Anchor = CType(resources.GetObject("Hotline.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Hotline.AutoScroll = CType(resources.GetObject("Hotline.AutoScroll"), Boolean)
        Me.Hotline.AutoScrollMargin = CType(resources.GetObject("Hotline.AutoScrollMargin"), System.Drawing.Size)
        Me.Hotline.AutoScrollMinSize = CType(resources.GetObject("Hotline.AutoScrollMinSize"), System.Drawing.Size)
        Me.Hotline.BackgroundImage = CType(resources.GetObject("Hotline.BackgroundImage"), System.Drawing.Image)
        Me.Hotline.Controls.Add(Me.lblRandomKey)
        Me.Hotline.Controls.Add(Me.lblIdCode)
        Me.Hotline.Controls.Add(Me.txtNameh)
        Me.Hotline.Controls.Add(Me.lblNameh)
        Me.Hotline.Controls.Add(Me.txtEmailh)
        Me.Hotline.Controls.Add(Me.lblEmailh)
        Me.Hotline.Controls.Add(Me.txtSerialNo4h)
        Me.Hotline.Controls.Add(Me.Label8)
        Me.Hotline.Controls.Add(Me.txtSerialNo3h)
        Me.Hotline.Controls.Add(Me.Label10)
        Me.Hotline.Controls.Add(Me.txtSerialNo2h)
        Me.Hotline.Controls.Add(Me.Label11)
        Me.Hotline.Controls.Add(Me.txtSerialNo1h)
        Me.Hotline.Controls.Add(Me.lblSerialNoh)
        Me.Hotline.Controls.Add(Me.txtRegCode)
        Me.Hotline.Controls.Add(Me.lblRegCode)
        Me.Hotline.Controls.Add(Me.btnRegisterh)
        Me.Hotline.Dock = CType(resources.GetObject("Hotline.Dock"), System.Windows.Forms.DockStyle)
        Me.Hotline.Enabled = CType(resources.GetObject("Hotline.Enabled"), Boolean)
        Me.Hotline.Font = CType(resources.GetObject("Hotline.Font"), System.Drawing.Font)
        Me.Hotline.ImageIndex = CType(resources.GetObject("Hotline.ImageIndex"), Integer)
        Me.Hotline.ImeMode = CType(resources.GetObject("Hotline.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Hotline.Location = CType(resources.GetObject("Hotline.Location"), System.Drawing.Point)
        Me.Hotline.Name = "Hotline"
        Me.Hotline.RightToLeft = CType(resources.GetObject("Hotline.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Hotline.Size = CType(resources.GetObject("Hotline.Size"), System.Drawing.Size)
        Me.Hotline.TabIndex = CType(resources.GetObject("Hotline.TabIndex"), Integer)
        Me.Hotline.Text = resources.GetString("Hotline.Text")
        Me.Hotline.ToolTipText = resources.GetString("Hotline.ToolTipText")
        Me.Hotline.Visible = CType(resources.GetObject("Hotline.Visible"), Boolean)
        '
        'lblRandomKey
        '
        Me.lblRandomKey.AccessibleDescription = resources.GetString("lblRandomKey.AccessibleDescription")
        Me.lblRandomKey.AccessibleName = resources.GetString("lblRandomKey.AccessibleName")
        Me.lblRandomKey.Anchor = CType(resources.GetObject("lblRandomKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRandomKey.AutoSize = CType(resources.GetObject("lblRandomKey.AutoSize"), Boolean)
        Me.lblRandomKey.Dock = CType(resources.GetObject("lblRandomKey.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRandomKey.Enabled = CType(resources.GetObject("lblRandomKey.Enabled"), Boolean)
        Me.lblRandomKey.Font = CType(resources.GetObject("lblRandomKey.Font"), System.Drawing.Font)
        Me.lblRandomKey.Image = CType(resources.GetObject("lblRandomKey.Image"), System.Drawing.Image)
        Me.lblRandomKey.ImageAlign = CType(resources.GetObject("lblRandomKey.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRandomKey.ImageIndex = CType(resources.GetObject("lblRandomKey.ImageIndex"), Integer)
        Me.lblRandomKey.ImeMode = CType(resources.GetObject("lblRandomKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRandomKey.Location = CType(resources.GetObject("lblRandomKey.Location"), System.Drawing.Point)
        Me.lblRandomKey.Name = "lblRandomKey"
        Me.lblRandomKey.RightToLeft = CType(resources.GetObject("lblRandomKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRandomKey.Size = CType(resources.GetObject("lblRandomKey.Size"), System.Drawing.Size)
        Me.lblRandomKey.TabIndex = CType(resources.GetObject("lblRandomKey.TabIndex"), Integer)
        Me.lblRandomKey.Text = resources.GetString("lblRandomKey.Text")
        Me.lblRandomKey.TextAlign = CType(resources.GetObject("lblRandomKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRandomKey.Visible = CType(resources.GetObject("lblRandomKey.Visible"), Boolean)
        '
        'lblIdCode
        '
        Me.lblIdCode.AccessibleDescription = resources.GetString("lblIdCode.AccessibleDescription")
        Me.lblIdCode.AccessibleName = resources.GetString("lblIdCode.AccessibleName")
        Me.lblIdCode.Anchor = CType(resources.GetObject("lblIdCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblIdCode.AutoSize = CType(resources.GetObject("lblIdCode.AutoSize"), Boolean)
        Me.lblIdCode.Dock = CType(resources.GetObject("lblIdCode.Dock"), System.Windows.Forms.DockStyle)
        Me.lblIdCode.Enabled = CType(resources.GetObject("lblIdCode.Enabled"), Boolean)
        Me.lblIdCode.Font = CType(resources.GetObject("lblIdCode.Font"), System.Drawing.Font)
        Me.lblIdCode.Image = CType(resources.GetObject("lblIdCode.Image"), System.Drawing.Image)
        Me.lblIdCode.ImageAlign = CType(resources.GetObject("lblIdCode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblIdCode.ImageIndex = CType(resources.GetObject("lblIdCode.ImageIndex"), Integer)
        Me.lblIdCode.ImeMode = CType(resources.GetObject("lblIdCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblIdCode.Location = CType(resources.GetObject("lblIdCode.Location"), System.Drawing.Point)
        Me.lblIdCode.Name = "lblIdCode"
        Me.lblIdCode.RightToLeft = CType(resources.GetObject("lblIdCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblIdCode.Size = CType(resources.GetObject("lblIdCode.Size"), System.Drawing.Size)
        Me.lblIdCode.TabIndex = CType(resources.GetObject("lblIdCode.TabIndex"), Integer)
        Me.lblIdCode.Text = resources.GetString("lblIdCode.Text")
        Me.lblIdCode.TextAlign = CType(resources.GetObject("lblIdCode.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblIdCode.Visible = CType(resources.GetObject("lblIdCode.Visible"), Boolean)
        '
        'txtNameh
        '
        Me.txtNameh.AccessibleDescription = resources.GetString("txtNameh.AccessibleDescription")
        Me.txtNameh.AccessibleName = resources.GetString("txtNameh.AccessibleName")
        Me.txtNameh.Anchor = CType(resources.GetObject("txtNameh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNameh.AutoSize = CType(resources.GetObject("txtNameh.AutoSize"), Boolean)
        Me.txtNameh.BackgroundImage = CType(resources.GetObject("txtNameh.BackgroundImage"), System.Drawing.Image)
        Me.txtNameh.Dock = CType(resources.GetObject("txtNameh.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNameh.Enabled = CType(resources.GetObject("txtNameh.Enabled"), Boolean)
        Me.txtNameh.Font = CType(resources.GetObject("txtNameh.Font"), System.Drawing.Font)
        Me.txtNameh.ImeMode = CType(resources.GetObject("txtNameh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNameh.Location = CType(resources.GetObject("txtNameh.Location"), System.Drawing.Point)
        Me.txtNameh.MaxLength = CType(resources.GetObject("txtNameh.MaxLength"), Integer)
        Me.txtNameh.Multiline = CType(resources.GetObject("txtNameh.Multiline"), Boolean)
        Me.txtNameh.Name = "txtNameh"
        Me.txtNameh.PasswordChar = CType(resources.GetObject("txtNameh.PasswordChar"), Char)
        Me.txtNameh.RightToLeft = CType(resources.GetObject("txtNameh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNameh.ScrollBars = CType(resources.GetObject("txtNameh.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNameh.Size = CType(resources.GetObject("txtNameh.Size"), System.Drawing.Size)
        Me.txtNameh.TabIndex = CType(resources.GetObject("txtNameh.TabIndex"), Integer)
        Me.txtNameh.Text = resources.GetString("txtNameh.Text")
        Me.txtNameh.TextAlign = CType(resources.GetObject("txtNameh.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNameh.Visible = CType(resources.GetObject("txtNameh.Visible"), Boolean)
        Me.txtNameh.WordWrap = CType(resources.GetObject("txtNameh.WordWrap"), Boolean)
        '
        'lblNameh
        '
        Me.lblNameh.AccessibleDescription = resources.GetString("lblNameh.AccessibleDescription")
        Me.lblNameh.AccessibleName = resources.GetString("lblNameh.AccessibleName")
        Me.lblNameh.Anchor = CType(resources.GetObject("lblNameh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNameh.AutoSize = CType(resources.GetObject("lblNameh.AutoSize"), Boolean)
        Me.lblNameh.Dock = CType(resources.GetObject("lblNameh.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNameh.Enabled = CType(resources.GetObject("lblNameh.Enabled"), Boolean)
        Me.lblNameh.Font = CType(resources.GetObject("lblNameh.Font"), System.Drawing.Font)
        Me.lblNameh.Image = CType(resources.GetObject("lblNameh.Image"), System.Drawing.Image)
        Me.lblNameh.ImageAlign = CType(resources.GetObject("lblNameh.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNameh.ImageIndex = CType(resources.GetObject("lblNameh.ImageIndex"), Integer)
        Me.lblNameh.ImeMode = CType(resources.GetObject("lblNameh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNameh.Location = CType(resources.GetObject("lblNameh.Location"), System.Drawing.Point)
        Me.lblNameh.Name = "lblNameh"
        Me.lblNameh.RightToLeft = CType(resources.GetObject("lblNameh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNameh.Size = CType(resources.GetObject("lblNameh.Size"), System.Drawing.Size)
        Me.lblNameh.TabIndex = CType(resources.GetObject("lblNameh.TabIndex"), Integer)
        Me.lblNameh.Text = resources.GetString("lblNameh.Text")
        Me.lblNameh.TextAlign = CType(resources.GetObject("lblNameh.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNameh.Visible = CType(resources.GetObject("lblNameh.Visible"), Boolean)
        '
        'txtEmailh
        '
        Me.txtEmailh.AccessibleDescription = resources.GetString("txtEmailh.AccessibleDescription")
        Me.txtEmailh.AccessibleName = resources.GetString("txtEmailh.AccessibleName")
        Me.txtEmailh.Anchor = CType(resources.GetObject("txtEmailh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmailh.AutoSize = CType(resources.GetObject("txtEmailh.AutoSize"), Boolean)
        Me.txtEmailh.BackgroundImage = CType(resources.GetObject("txtEmailh.BackgroundImage"), System.Drawing.Image)
        Me.txtEmailh.Dock = CType(resources.GetObject("txtEmailh.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmailh.Enabled = CType(resources.GetObject("txtEmailh.Enabled"), Boolean)
        Me.txtEmailh.Font = CType(resources.GetObject("txtEmailh.Font"), System.Drawing.Font)
        Me.txtEmailh.ImeMode = CType(resources.GetObject("txtEmailh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmailh.Location = CType(resources.GetObject("txtEmailh.Location"), System.Drawing.Point)
        Me.txtEmailh.MaxLength = CType(resources.GetObject("txtEmailh.MaxLength"), Integer)
        Me.txtEmailh.Multiline = CType(resources.GetObject("txtEmailh.Multiline"), Boolean)
        Me.txtEmailh.Name = "txtEmailh"
        Me.txtEmailh.PasswordChar = CType(resources.GetObject("txtEmailh.PasswordChar"), Char)
        Me.txtEmailh.RightToLeft = CType(resources.GetObject("txtEmailh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmailh.ScrollBars = CType(resources.GetObject("txtEmailh.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmailh.Size = CType(resources.GetObject("txtEmailh.Size"), System.Drawing.Size)
        Me.txtEmailh.TabIndex = CType(resources.GetObject("txtEmailh.TabIndex"), Integer)
        Me.txtEmailh.Text = resources.GetString("txtEmailh.Text")
        Me.txtEmailh.TextAlign = CType(resources.GetObject("txtEmailh.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmailh.Visible = CType(resources.GetObject("txtEmailh.Visible"), Boolean)
        Me.txtEmailh.WordWrap = CType(resources.GetObject("txtEmailh.WordWrap"), Boolean)
        '
        'lblEmailh
        '
        Me.lblEmailh.AccessibleDescription = resources.GetString("lblEmailh.AccessibleDescription")
        Me.lblEmailh.AccessibleName = resources.GetString("lblEmailh.AccessibleName")
        Me.lblEmailh.Anchor = CType(resources.GetObject("lblEmailh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblEmailh.AutoSize = CType(resources.GetObject("lblEmailh.AutoSize"), Boolean)
        Me.lblEmailh.Dock = CType(resources.GetObject("lblEmailh.Dock"), System.Windows.Forms.DockStyle)
        Me.lblEmailh.Enabled = CType(resources.GetObject("lblEmailh.Enabled"), Boolean)
        Me.lblEmailh.Font = CType(resources.GetObject("lblEmailh.Font"), System.Drawing.Font)
        Me.lblEmailh.Image = CType(resources.GetObject("lblEmailh.Image"), System.Drawing.Image)
        Me.lblEmailh.ImageAlign = CType(resources.GetObject("lblEmailh.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblEmailh.ImageIndex = CType(resources.GetObject("lblEmailh.ImageIndex"), Integer)
        Me.lblEmailh.ImeMode = CType(resources.GetObject("lblEmailh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblEmailh.Location = CType(resources.GetObject("lblEmailh.Location"), System.Drawing.Point)
        Me.lblEmailh.Name = "lblEmailh"
        Me.lblEmailh.RightToLeft = CType(resources.GetObject("lblEmailh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblEmailh.Size = CType(resources.GetObject("lblEmailh.Size"), System.Drawing.Size)
        Me.lblEmailh.TabIndex = CType(resources.GetObject("lblEmailh.TabIndex"), Integer)
        Me.lblEmailh.Text = resources.GetString("lblEmailh.Text")
        Me.lblEmailh.TextAlign = CType(resources.GetObject("lblEmailh.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblEmailh.Visible = CType(resources.GetObject("lblEmailh.Visible"), Boolean)
        '
        'txtSerialNo4h
        '
        Me.txtSerialNo4h.AccessibleDescription = resources.GetString("txtSerialNo4h.AccessibleDescription")
        Me.txtSerialNo4h.AccessibleName = resources.GetString("txtSerialNo4h.AccessibleName")
        Me.txtSerialNo4h.Anchor = CType(resources.GetObject("txtSerialNo4h.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo4h.AutoSize = CType(resources.GetObject("txtSerialNo4h.AutoSize"), Boolean)
        Me.txtSerialNo4h.BackgroundImage = CType(resources.GetObject("txtSerialNo4h.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo4h.Dock = CType(resources.GetObject("txtSerialNo4h.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo4h.Enabled = CType(resources.GetObject("txtSerialNo4h.Enabled"), Boolean)
        Me.txtSerialNo4h.Font = CType(resources.GetObject("txtSerialNo4h.Font"), System.Drawing.Font)
        Me.txtSerialNo4h.ImeMode = CType(resources.GetObject("txtSerialNo4h.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo4h.Location = CType(resources.GetObject("txtSerialNo4h.Location"), System.Drawing.Point)
        Me.txtSerialNo4h.MaxLength = CType(resources.GetObject("txtSerialNo4h.MaxLength"), Integer)
        Me.txtSerialNo4h.Multiline = CType(resources.GetObject("txtSerialNo4h.Multiline"), Boolean)
        Me.txtSerialNo4h.Name = "txtSerialNo4h"
        Me.txtSerialNo4h.PasswordChar = CType(resources.GetObject("txtSerialNo4h.PasswordChar"), Char)
        Me.txtSerialNo4h.RightToLeft = CType(resources.GetObject("txtSerialNo4h.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo4h.ScrollBars = CType(resources.GetObject("txtSerialNo4h.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo4h.Size = CType(resources.GetObject("txtSerialNo4h.Size"), System.Drawing.Size)
        Me.txtSerialNo4h.TabIndex = CType(resources.GetObject("txtSerialNo4h.TabIndex"), Integer)
        Me.txtSerialNo4h.Text = resources.GetString("txtSerialNo4h.Text")
        Me.txtSerialNo4h.TextAlign = CType(resources.GetObject("txtSerialNo4h.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo4h.Visible = CType(resources.GetObject("txtSerialNo4h.Visible"), Boolean)
        Me.txtSerialNo4h.WordWrap = CType(resources.GetObject("txtSerialNo4h.WordWrap"), Boolean)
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
        'txtSerialNo3h
        '
        Me.txtSerialNo3h.AccessibleDescription = resources.GetString("txtSerialNo3h.AccessibleDescription")
        Me.txtSerialNo3h.AccessibleName = resources.GetString("txtSerialNo3h.AccessibleName")
        Me.txtSerialNo3h.Anchor = CType(resources.GetObject("txtSerialNo3h.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo3h.AutoSize = CType(resources.GetObject("txtSerialNo3h.AutoSize"), Boolean)
        Me.txtSerialNo3h.BackgroundImage = CType(resources.GetObject("txtSerialNo3h.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo3h.Dock = CType(resources.GetObject("txtSerialNo3h.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo3h.Enabled = CType(resources.GetObject("txtSerialNo3h.Enabled"), Boolean)
        Me.txtSerialNo3h.Font = CType(resources.GetObject("txtSerialNo3h.Font"), System.Drawing.Font)
        Me.txtSerialNo3h.ImeMode = CType(resources.GetObject("txtSerialNo3h.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo3h.Location = CType(resources.GetObject("txtSerialNo3h.Location"), System.Drawing.Point)
        Me.txtSerialNo3h.MaxLength = CType(resources.GetObject("txtSerialNo3h.MaxLength"), Integer)
        Me.txtSerialNo3h.Multiline = CType(resources.GetObject("txtSerialNo3h.Multiline"), Boolean)
        Me.txtSerialNo3h.Name = "txtSerialNo3h"
        Me.txtSerialNo3h.PasswordChar = CType(resources.GetObject("txtSerialNo3h.PasswordChar"), Char)
        Me.txtSerialNo3h.RightToLeft = CType(resources.GetObject("txtSerialNo3h.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo3h.ScrollBars = CType(resources.GetObject("txtSerialNo3h.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo3h.Size = CType(resources.GetObject("txtSerialNo3h.Size"), System.Drawing.Size)
        Me.txtSerialNo3h.TabIndex = CType(resources.GetObject("txtSerialNo3h.TabIndex"), Integer)
        Me.txtSerialNo3h.Text = resources.GetString("txtSerialNo3h.Text")
        Me.txtSerialNo3h.TextAlign = CType(resources.GetObject("txtSerialNo3h.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo3h.Visible = CType(resources.GetObject("txtSerialNo3h.Visible"), Boolean)
        Me.txtSerialNo3h.WordWrap = CType(resources.GetObject("txtSerialNo3h.WordWrap"), Boolean)
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = resources.GetString("Label10.AccessibleDescription")
        Me.Label10.AccessibleName = resources.GetString("Label10.AccessibleName")
        Me.Label10.Anchor = CType(resources.GetObject("Label10.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = CType(resources.GetObject("Label10.AutoSize"), Boolean)
        Me.Label10.Dock = CType(resources.GetObject("Label10.Dock"), System.Windows.Forms.DockStyle)
        Me.Label10.Enabled = CType(resources.GetObject("Label10.Enabled"), Boolean)
        Me.Label10.Font = CType(resources.GetObject("Label10.Font"), System.Drawing.Font)
        Me.Label10.Image = CType(resources.GetObject("Label10.Image"), System.Drawing.Image)
        Me.Label10.ImageAlign = CType(resources.GetObject("Label10.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label10.ImageIndex = CType(resources.GetObject("Label10.ImageIndex"), Integer)
        Me.Label10.ImeMode = CType(resources.GetObject("Label10.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.Point)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = CType(resources.GetObject("Label10.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label10.Size = CType(resources.GetObject("Label10.Size"), System.Drawing.Size)
        Me.Label10.TabIndex = CType(resources.GetObject("Label10.TabIndex"), Integer)
        Me.Label10.Text = resources.GetString("Label10.Text")
        Me.Label10.TextAlign = CType(resources.GetObject("Label10.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label10.Visible = CType(resources.GetObject("Label10.Visible"), Boolean)
        '
        'txtSerialNo2h
        '
        Me.txtSerialNo2h.AccessibleDescription = resources.GetString("txtSerialNo2h.AccessibleDescription")
        Me.txtSerialNo2h.AccessibleName = resources.GetString("txtSerialNo2h.AccessibleName")
        Me.txtSerialNo2h.Anchor = CType(resources.GetObject("txtSerialNo2h.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo2h.AutoSize = CType(resources.GetObject("txtSerialNo2h.AutoSize"), Boolean)
        Me.txtSerialNo2h.BackgroundImage = CType(resources.GetObject("txtSerialNo2h.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo2h.Dock = CType(resources.GetObject("txtSerialNo2h.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo2h.Enabled = CType(resources.GetObject("txtSerialNo2h.Enabled"), Boolean)
        Me.txtSerialNo2h.Font = CType(resources.GetObject("txtSerialNo2h.Font"), System.Drawing.Font)
        Me.txtSerialNo2h.ImeMode = CType(resources.GetObject("txtSerialNo2h.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo2h.Location = CType(resources.GetObject("txtSerialNo2h.Location"), System.Drawing.Point)
        Me.txtSerialNo2h.MaxLength = CType(resources.GetObject("txtSerialNo2h.MaxLength"), Integer)
        Me.txtSerialNo2h.Multiline = CType(resources.GetObject("txtSerialNo2h.Multiline"), Boolean)
        Me.txtSerialNo2h.Name = "txtSerialNo2h"
        Me.txtSerialNo2h.PasswordChar = CType(resources.GetObject("txtSerialNo2h.PasswordChar"), Char)
        Me.txtSerialNo2h.RightToLeft = CType(resources.GetObject("txtSerialNo2h.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo2h.ScrollBars = CType(resources.GetObject("txtSerialNo2h.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo2h.Size = CType(resources.GetObject("txtSerialNo2h.Size"), System.Drawing.Size)
        Me.txtSerialNo2h.TabIndex = CType(resources.GetObject("txtSerialNo2h.TabIndex"), Integer)
        Me.txtSerialNo2h.Text = resources.GetString("txtSerialNo2h.Text")
        Me.txtSerialNo2h.TextAlign = CType(resources.GetObject("txtSerialNo2h.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo2h.Visible = CType(resources.GetObject("txtSerialNo2h.Visible"), Boolean)
        Me.txtSerialNo2h.WordWrap = CType(resources.GetObject("txtSerialNo2h.WordWrap"), Boolean)
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = resources.GetString("Label11.AccessibleDescription")
        Me.Label11.AccessibleName = resources.GetString("Label11.AccessibleName")
        Me.Label11.Anchor = CType(resources.GetObject("Label11.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = CType(resources.GetObject("Label11.AutoSize"), Boolean)
        Me.Label11.Dock = CType(resources.GetObject("Label11.Dock"), System.Windows.Forms.DockStyle)
        Me.Label11.Enabled = CType(resources.GetObject("Label11.Enabled"), Boolean)
        Me.Label11.Font = CType(resources.GetObject("Label11.Font"), System.Drawing.Font)
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.ImageAlign = CType(resources.GetObject("Label11.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label11.ImageIndex = CType(resources.GetObject("Label11.ImageIndex"), Integer)
        Me.Label11.ImeMode = CType(resources.GetObject("Label11.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.Point)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = CType(resources.GetObject("Label11.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label11.Size = CType(resources.GetObject("Label11.Size"), System.Drawing.Size)
        Me.Label11.TabIndex = CType(resources.GetObject("Label11.TabIndex"), Integer)
        Me.Label11.Text = resources.GetString("Label11.Text")
        Me.Label11.TextAlign = CType(resources.GetObject("Label11.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label11.Visible = CType(resources.GetObject("Label11.Visible"), Boolean)
        '
        'txtSerialNo1h
        '
        Me.txtSerialNo1h.AccessibleDescription = resources.GetString("txtSerialNo1h.AccessibleDescription")
        Me.txtSerialNo1h.AccessibleName = resources.GetString("txtSerialNo1h.AccessibleName")
        Me.txtSerialNo1h.Anchor = CType(resources.GetObject("txtSerialNo1h.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtSerialNo1h.AutoSize = CType(resources.GetObject("txtSerialNo1h.AutoSize"), Boolean)
        Me.txtSerialNo1h.BackgroundImage = CType(resources.GetObject("txtSerialNo1h.BackgroundImage"), System.Drawing.Image)
        Me.txtSerialNo1h.Dock = CType(resources.GetObject("txtSerialNo1h.Dock"), System.Windows.Forms.DockStyle)
        Me.txtSerialNo1h.Enabled = CType(resources.GetObject("txtSerialNo1h.Enabled"), Boolean)
        Me.txtSerialNo1h.Font = CType(resources.GetObject("txtSerialNo1h.Font"), System.Drawing.Font)
        Me.txtSerialNo1h.ImeMode = CType(resources.GetObject("txtSerialNo1h.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtSerialNo1h.Location = CType(resources.GetObject("txtSerialNo1h.Location"), System.Drawing.Point)
        Me.txtSerialNo1h.MaxLength = CType(resources.GetObject("txtSerialNo1h.MaxLength"), Integer)
        Me.txtSerialNo1h.Multiline = CType(resources.GetObject("txtSerialNo1h.Multiline"), Boolean)
        Me.txtSerialNo1h.Name = "txtSerialNo1h"
        Me.txtSerialNo1h.PasswordChar = CType(resources.GetObject("txtSerialNo1h.PasswordChar"), Char)
        Me.txtSerialNo1h.RightToLeft = CType(resources.GetObject("txtSerialNo1h.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtSerialNo1h.ScrollBars = CType(resources.GetObject("txtSerialNo1h.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtSerialNo1h.Size = CType(resources.GetObject("txtSerialNo1h.Size"), System.Drawing.Size)
        Me.txtSerialNo1h.TabIndex = CType(resources.GetObject("txtSerialNo1h.TabIndex"), Integer)
        Me.txtSerialNo1h.Text = resources.GetString("txtSerialNo1h.Text")
        Me.txtSerialNo1h.TextAlign = CType(resources.GetObject("txtSerialNo1h.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtSerialNo1h.Visible = CType(resources.GetObject("txtSerialNo1h.Visible"), Boolean)
        Me.txtSerialNo1h.WordWrap = CType(resources.GetObject("txtSerialNo1h.WordWrap"), Boolean)
        '
        'lblSerialNoh
        '
        Me.lblSerialNoh.AccessibleDescription = resources.GetString("lblSerialNoh.AccessibleDescription")
        Me.lblSerialNoh.AccessibleName = resources.GetString("lblSerialNoh.AccessibleName")
        Me.lblSerialNoh.Anchor = CType(resources.GetObject("lblSerialNoh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblSerialNoh.AutoSize = CType(resources.GetObject("lblSerialNoh.AutoSize"), Boolean)
        Me.lblSerialNoh.Dock = CType(resources.GetObject("lblSerialNoh.Dock"), System.Windows.Forms.DockStyle)
        Me.lblSerialNoh.Enabled = CType(resources.GetObject("lblSerialNoh.Enabled"), Boolean)
        Me.lblSerialNoh.Font = CType(resources.GetObject("lblSerialNoh.Font"), System.Drawing.Font)
        Me.lblSerialNoh.Image = CType(resources.GetObject("lblSerialNoh.Image"), System.Drawing.Image)
        Me.lblSerialNoh.ImageAlign = CType(resources.GetObject("lblSerialNoh.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblSerialNoh.ImageIndex = CType(resources.GetObject("lblSerialNoh.ImageIndex"), Integer)
        Me.lblSerialNoh.ImeMode = CType(resources.GetObject("lblSerialNoh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblSerialNoh.Location = CType(resources.GetObject("lblSerialNoh.Location"), System.Drawing.Point)
        Me.lblSerialNoh.Name = "lblSerialNoh"
        Me.lblSerialNoh.RightToLeft = CType(resources.GetObject("lblSerialNoh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblSerialNoh.Size = CType(resources.GetObject("lblSerialNoh.Size"), System.Drawing.Size)
        Me.lblSerialNoh.TabIndex = CType(resources.GetObject("lblSerialNoh.TabIndex"), Integer)
        Me.lblSerialNoh.Text = resources.GetString("lblSerialNoh.Text")
        Me.lblSerialNoh.TextAlign = CType(resources.GetObject("lblSerialNoh.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblSerialNoh.Visible = CType(resources.GetObject("lblSerialNoh.Visible"), Boolean)
        '
        'txtRegCode
        '
        Me.txtRegCode.AccessibleDescription = resources.GetString("txtRegCode.AccessibleDescription")
        Me.txtRegCode.AccessibleName = resources.GetString("txtRegCode.AccessibleName")
        Me.txtRegCode.Anchor = CType(resources.GetObject("txtRegCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRegCode.AutoSize = CType(resources.GetObject("txtRegCode.AutoSize"), Boolean)
        Me.txtRegCode.BackgroundImage = CType(resources.GetObject("txtRegCode.BackgroundImage"), System.Drawing.Image)
        Me.txtRegCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRegCode.Dock = CType(resources.GetObject("txtRegCode.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRegCode.Enabled = CType(resources.GetObject("txtRegCode.Enabled"), Boolean)
        Me.txtRegCode.Font = CType(resources.GetObject("txtRegCode.Font"), System.Drawing.Font)
        Me.txtRegCode.ImeMode = CType(resources.GetObject("txtRegCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRegCode.Location = CType(resources.GetObject("txtRegCode.Location"), System.Drawing.Point)
        Me.txtRegCode.MaxLength = CType(resources.GetObject("txtRegCode.MaxLength"), Integer)
        Me.txtRegCode.Multiline = CType(resources.GetObject("txtRegCode.Multiline"), Boolean)
        Me.txtRegCode.Name = "txtRegCode"
        Me.txtRegCode.PasswordChar = CType(resources.GetObject("txtRegCode.PasswordChar"), Char)
        Me.txtRegCode.RightToLeft = CType(resources.GetObject("txtRegCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRegCode.ScrollBars = CType(resources.GetObject("txtRegCode.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRegCode.Size = CType(resources.GetObject("txtRegCode.Size"), System.Drawing.Size)
        Me.txtRegCode.TabIndex = CType(resources.GetObject("txtRegCode.TabIndex"), Integer)
        Me.txtRegCode.Text = resources.GetString("txtRegCode.Text")
        Me.txtRegCode.TextAlign = CType(resources.GetObject("txtRegCode.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRegCode.Visible = CType(resources.GetObject("txtRegCode.Visible"), Boolean)
        Me.txtRegCode.WordWrap = CType(resources.GetObject("txtRegCode.WordWrap"), Boolean)
        '
        'lblRegCode
        '
        Me.lblRegCode.AccessibleDescription = resources.GetString("lblRegCode.AccessibleDescription")
        Me.lblRegCode.AccessibleName = resources.GetString("lblRegCode.AccessibleName")
        Me.lblRegCode.Anchor = CType(resources.GetObject("lblRegCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRegCode.AutoSize = CType(resources.GetObject("lblRegCode.AutoSize"), Boolean)
        Me.lblRegCode.Dock = CType(resources.GetObject("lblRegCode.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRegCode.Enabled = CType(resources.GetObject("lblRegCode.Enabled"), Boolean)
        Me.lblRegCode.Font = CType(resources.GetObject("lblRegCode.Font"), System.Drawing.Font)
        Me.lblRegCode.Image = CType(resources.GetObject("lblRegCode.Image"), System.Drawing.Image)
        Me.lblRegCode.ImageAlign = CType(resources.GetObject("lblRegCode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRegCode.ImageIndex = CType(resources.GetObject("lblRegCode.ImageIndex"), Integer)
        Me.lblRegCode.ImeMode = CType(resources.GetObject("lblRegCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRegCode.Location = CType(resources.GetObject("lblRegCode.Location"), System.Drawing.Point)
        Me.lblRegCode.Name = "lblRegCode"
        Me.lblRegCode.RightToLeft = CType(resources.GetObject("lblRegCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRegCode.Size = CType(resources.GetObject("lblRegCode.Size"), System.Drawing.Size)
        Me.lblRegCode.TabIndex = CType(resources.GetObject("lblRegCode.TabIndex"), Integer)
        Me.lblRegCode.Text = resources.GetString("lblRegCode.Text")
        Me.lblRegCode.TextAlign = CType(resources.GetObject("lblRegCode.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRegCode.Visible = CType(resources.GetObject("lblRegCode.Visible"), Boolean)
        '
        'btnRegisterh
        '
        Me.btnRegisterh.AccessibleDescription = resources.GetString("btnRegisterh.AccessibleDescription")
        Me.btnRegisterh.AccessibleName = resources.GetString("btnRegisterh.AccessibleName")
        Me.btnRegisterh.Anchor = CType(resources.GetObject("btnRegisterh.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnRegisterh.BackgroundImage = CType(resources.GetObject("btnRegisterh.BackgroundImage"), System.Drawing.Image)
        Me.btnRegisterh.Dock = CType(resources.GetObject("btnRegisterh.Dock"), System.Windows.Forms.DockStyle)
        Me.btnRegisterh.Enabled = CType(resources.GetObject("btnRegisterh.Enabled"), Boolean)
        Me.btnRegisterh.FlatStyle = CType(resources.GetObject("btnRegisterh.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnRegisterh.Font = CType(resources.GetObject("btnRegisterh.Font"), System.Drawing.Font)
        Me.btnRegisterh.Image = CType(resources.GetObject("btnRegisterh.Image"), System.Drawing.Image)
        Me.btnRegisterh.ImageAlign = CType(resources.GetObject("btnRegisterh.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnRegisterh.ImageIndex = CType(resources.GetObject("btnRegisterh.ImageIndex"), Integer)
        Me.btnRegisterh.ImeMode = CType(resources.GetObject("btnRegisterh.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnRegisterh.Location = CType(resources.GetObject("btnRegisterh.Location"), System.Drawing.Point)
        Me.btnRegisterh.Name = "btnRegisterh"
        Me.btnRegisterh.RightToLeft = CType(resources.GetObject("btnRegisterh.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnRegisterh.Size = CType(resources.GetObject("btnRegisterh.Size"), System.Drawing.Size)
        Me.btnRegisterh.TabIndex = CType(resources.GetObject("btnRegisterh.TabIndex"), Integer)
        Me.btnRegisterh.Text = resources.GetString("btnRegisterh.Text")
        Me.btnRegisterh.TextAlign = CType(resources.GetObject("btnRegisterh.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnRegisterh.Visible = CType(resources.GetObject("btnRegisterh.Visible"), Boolean)
        '
        'RegistrationDlg
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblRegGuide)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "RegistrationDlg"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.TabControl1.ResumeLayout(False)
        Me.Online.ResumeLayout(False)
        Me.Hotline.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class

Partial Class EmailReferralDialog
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEmail2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEmail3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEmail4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEmail5 As System.Windows.Forms.TextBox
    Friend WithEvents btnReferNow As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents grbList As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EmailReferralDialog))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEmail1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEmail3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail4 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEmail5 = New System.Windows.Forms.TextBox()
        Me.btnReferNow = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.grbList = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.grbList.SuspendLayout()
        Me.SuspendLayout()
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
        'txtEmail1
        '
        Me.txtEmail1.AccessibleDescription = resources.GetString("txtEmail1.AccessibleDescription")
        Me.txtEmail1.AccessibleName = resources.GetString("txtEmail1.AccessibleName")
        Me.txtEmail1.Anchor = CType(resources.GetObject("txtEmail1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail1.AutoSize = CType(resources.GetObject("txtEmail1.AutoSize"), Boolean)
        Me.txtEmail1.BackgroundImage = CType(resources.GetObject("txtEmail1.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail1.Dock = CType(resources.GetObject("txtEmail1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail1.Enabled = CType(resources.GetObject("txtEmail1.Enabled"), Boolean)
        Me.txtEmail1.Font = CType(resources.GetObject("txtEmail1.Font"), System.Drawing.Font)
        Me.txtEmail1.ImeMode = CType(resources.GetObject("txtEmail1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail1.Location = CType(resources.GetObject("txtEmail1.Location"), System.Drawing.Point)
        Me.txtEmail1.MaxLength = CType(resources.GetObject("txtEmail1.MaxLength"), Integer)
        Me.txtEmail1.Multiline = CType(resources.GetObject("txtEmail1.Multiline"), Boolean)
        Me.txtEmail1.Name = "txtEmail1"
        Me.txtEmail1.PasswordChar = CType(resources.GetObject("txtEmail1.PasswordChar"), Char)
        Me.txtEmail1.RightToLeft = CType(resources.GetObject("txtEmail1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail1.ScrollBars = CType(resources.GetObject("txtEmail1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail1.Size = CType(resources.GetObject("txtEmail1.Size"), System.Drawing.Size)
        Me.txtEmail1.TabIndex = CType(resources.GetObject("txtEmail1.TabIndex"), Integer)
        Me.txtEmail1.Text = resources.GetString("txtEmail1.Text")
        Me.txtEmail1.TextAlign = CType(resources.GetObject("txtEmail1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail1.Visible = CType(resources.GetObject("txtEmail1.Visible"), Boolean)
        Me.txtEmail1.WordWrap = CType(resources.GetObject("txtEmail1.WordWrap"), Boolean)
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
        'txtEmail2
        '
        Me.txtEmail2.AccessibleDescription = resources.GetString("txtEmail2.AccessibleDescription")
        Me.txtEmail2.AccessibleName = resources.GetString("txtEmail2.AccessibleName")
        Me.txtEmail2.Anchor = CType(resources.GetObject("txtEmail2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail2.AutoSize = CType(resources.GetObject("txtEmail2.AutoSize"), Boolean)
        Me.txtEmail2.BackgroundImage = CType(resources.GetObject("txtEmail2.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail2.Dock = CType(resources.GetObject("txtEmail2.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail2.Enabled = CType(resources.GetObject("txtEmail2.Enabled"), Boolean)
        Me.txtEmail2.Font = CType(resources.GetObject("txtEmail2.Font"), System.Drawing.Font)
        Me.txtEmail2.ImeMode = CType(resources.GetObject("txtEmail2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail2.Location = CType(resources.GetObject("txtEmail2.Location"), System.Drawing.Point)
        Me.txtEmail2.MaxLength = CType(resources.GetObject("txtEmail2.MaxLength"), Integer)
        Me.txtEmail2.Multiline = CType(resources.GetObject("txtEmail2.Multiline"), Boolean)
        Me.txtEmail2.Name = "txtEmail2"
        Me.txtEmail2.PasswordChar = CType(resources.GetObject("txtEmail2.PasswordChar"), Char)
        Me.txtEmail2.RightToLeft = CType(resources.GetObject("txtEmail2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail2.ScrollBars = CType(resources.GetObject("txtEmail2.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail2.Size = CType(resources.GetObject("txtEmail2.Size"), System.Drawing.Size)
        Me.txtEmail2.TabIndex = CType(resources.GetObject("txtEmail2.TabIndex"), Integer)
        Me.txtEmail2.Text = resources.GetString("txtEmail2.Text")
        Me.txtEmail2.TextAlign = CType(resources.GetObject("txtEmail2.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail2.Visible = CType(resources.GetObject("txtEmail2.Visible"), Boolean)
        Me.txtEmail2.WordWrap = CType(resources.GetObject("txtEmail2.WordWrap"), Boolean)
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
        'txtEmail3
        '
        Me.txtEmail3.AccessibleDescription = resources.GetString("txtEmail3.AccessibleDescription")
        Me.txtEmail3.AccessibleName = resources.GetString("txtEmail3.AccessibleName")
        Me.txtEmail3.Anchor = CType(resources.GetObject("txtEmail3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail3.AutoSize = CType(resources.GetObject("txtEmail3.AutoSize"), Boolean)
        Me.txtEmail3.BackgroundImage = CType(resources.GetObject("txtEmail3.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail3.Dock = CType(resources.GetObject("txtEmail3.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail3.Enabled = CType(resources.GetObject("txtEmail3.Enabled"), Boolean)
        Me.txtEmail3.Font = CType(resources.GetObject("txtEmail3.Font"), System.Drawing.Font)
        Me.txtEmail3.ImeMode = CType(resources.GetObject("txtEmail3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail3.Location = CType(resources.GetObject("txtEmail3.Location"), System.Drawing.Point)
        Me.txtEmail3.MaxLength = CType(resources.GetObject("txtEmail3.MaxLength"), Integer)
        Me.txtEmail3.Multiline = CType(resources.GetObject("txtEmail3.Multiline"), Boolean)
        Me.txtEmail3.Name = "txtEmail3"
        Me.txtEmail3.PasswordChar = CType(resources.GetObject("txtEmail3.PasswordChar"), Char)
        Me.txtEmail3.RightToLeft = CType(resources.GetObject("txtEmail3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail3.ScrollBars = CType(resources.GetObject("txtEmail3.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail3.Size = CType(resources.GetObject("txtEmail3.Size"), System.Drawing.Size)
        Me.txtEmail3.TabIndex = CType(resources.GetObject("txtEmail3.TabIndex"), Integer)
        Me.txtEmail3.Text = resources.GetString("txtEmail3.Text")
        Me.txtEmail3.TextAlign = CType(resources.GetObject("txtEmail3.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail3.Visible = CType(resources.GetObject("txtEmail3.Visible"), Boolean)
        Me.txtEmail3.WordWrap = CType(resources.GetObject("txtEmail3.WordWrap"), Boolean)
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
        'txtEmail4
        '
        Me.txtEmail4.AccessibleDescription = resources.GetString("txtEmail4.AccessibleDescription")
        Me.txtEmail4.AccessibleName = resources.GetString("txtEmail4.AccessibleName")
        Me.txtEmail4.Anchor = CType(resources.GetObject("txtEmail4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail4.AutoSize = CType(resources.GetObject("txtEmail4.AutoSize"), Boolean)
        Me.txtEmail4.BackgroundImage = CType(resources.GetObject("txtEmail4.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail4.Dock = CType(resources.GetObject("txtEmail4.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail4.Enabled = CType(resources.GetObject("txtEmail4.Enabled"), Boolean)
        Me.txtEmail4.Font = CType(resources.GetObject("txtEmail4.Font"), System.Drawing.Font)
        Me.txtEmail4.ImeMode = CType(resources.GetObject("txtEmail4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail4.Location = CType(resources.GetObject("txtEmail4.Location"), System.Drawing.Point)
        Me.txtEmail4.MaxLength = CType(resources.GetObject("txtEmail4.MaxLength"), Integer)
        Me.txtEmail4.Multiline = CType(resources.GetObject("txtEmail4.Multiline"), Boolean)
        Me.txtEmail4.Name = "txtEmail4"
        Me.txtEmail4.PasswordChar = CType(resources.GetObject("txtEmail4.PasswordChar"), Char)
        Me.txtEmail4.RightToLeft = CType(resources.GetObject("txtEmail4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail4.ScrollBars = CType(resources.GetObject("txtEmail4.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail4.Size = CType(resources.GetObject("txtEmail4.Size"), System.Drawing.Size)
        Me.txtEmail4.TabIndex = CType(resources.GetObject("txtEmail4.TabIndex"), Integer)
        Me.txtEmail4.Text = resources.GetString("txtEmail4.Text")
        Me.txtEmail4.TextAlign = CType(resources.GetObject("txtEmail4.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail4.Visible = CType(resources.GetObject("txtEmail4.Visible"), Boolean)
        Me.txtEmail4.WordWrap = CType(resources.GetObject("txtEmail4.WordWrap"), Boolean)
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
        'txtEmail5
        '
        Me.txtEmail5.AccessibleDescription = resources.GetString("txtEmail5.AccessibleDescription")
        Me.txtEmail5.AccessibleName = resources.GetString("txtEmail5.AccessibleName")
        Me.txtEmail5.Anchor = CType(resources.GetObject("txtEmail5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtEmail5.AutoSize = CType(resources.GetObject("txtEmail5.AutoSize"), Boolean)
        Me.txtEmail5.BackgroundImage = CType(resources.GetObject("txtEmail5.BackgroundImage"), System.Drawing.Image)
        Me.txtEmail5.Dock = CType(resources.GetObject("txtEmail5.Dock"), System.Windows.Forms.DockStyle)
        Me.txtEmail5.Enabled = CType(resources.GetObject("txtEmail5.Enabled"), Boolean)
        Me.txtEmail5.Font = CType(resources.GetObject("txtEmail5.Font"), System.Drawing.Font)
        Me.txtEmail5.ImeMode = CType(resources.GetObject("txtEmail5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtEmail5.Location = CType(resources.GetObject("txtEmail5.Location"), System.Drawing.Point)
        Me.txtEmail5.MaxLength = CType(resources.GetObject("txtEmail5.MaxLength"), Integer)
        Me.txtEmail5.Multiline = CType(resources.GetObject("txtEmail5.Multiline"), Boolean)
        Me.txtEmail5.Name = "txtEmail5"
        Me.txtEmail5.PasswordChar = CType(resources.GetObject("txtEmail5.PasswordChar"), Char)
        Me.txtEmail5.RightToLeft = CType(resources.GetObject("txtEmail5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtEmail5.ScrollBars = CType(resources.GetObject("txtEmail5.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtEmail5.Size = CType(resources.GetObject("txtEmail5.Size"), System.Drawing.Size)
        Me.txtEmail5.TabIndex = CType(resources.GetObject("txtEmail5.TabIndex"), Integer)
        Me.txtEmail5.Text = resources.GetString("txtEmail5.Text")
        Me.txtEmail5.TextAlign = CType(resources.GetObject("txtEmail5.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtEmail5.Visible = CType(resources.GetObject("txtEmail5.Visible"), Boolean)
        Me.txtEmail5.WordWrap = CType(resources.GetObject("txtEmail5.WordWrap"), Boolean)
        '
        'btnReferNow
        '
        Me.btnReferNow.AccessibleDescription = resources.GetString("btnReferNow.AccessibleDescription")
        Me.btnReferNow.AccessibleName = resources.GetString("btnReferNow.AccessibleName")
        Me.btnReferNow.Anchor = CType(resources.GetObject("btnReferNow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnReferNow.BackgroundImage = CType(resources.GetObject("btnReferNow.BackgroundImage"), System.Drawing.Image)
        Me.btnReferNow.Dock = CType(resources.GetObject("btnReferNow.Dock"), System.Windows.Forms.DockStyle)
        Me.btnReferNow.Enabled = CType(resources.GetObject("btnReferNow.Enabled"), Boolean)
        Me.btnReferNow.FlatStyle = CType(resources.GetObject("btnReferNow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnReferNow.Font = CType(resources.GetObject("btnReferNow.Font"), System.Drawing.Font)
        Me.btnReferNow.Image = CType(resources.GetObject("btnReferNow.Image"), System.Drawing.Image)
        Me.btnReferNow.ImageAlign = CType(resources.GetObject("btnReferNow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnReferNow.ImageIndex = CType(resources.GetObject("btnReferNow.ImageIndex"), Integer)
        Me.btnReferNow.ImeMode = CType(resources.GetObject("btnReferNow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnReferNow.Location = CType(resources.GetObject("btnReferNow.Location"), System.Drawing.Point)
        Me.btnReferNow.Name = "btnReferNow"
        Me.btnReferNow.RightToLeft = CType(resources.GetObject("btnReferNow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnReferNow.Size = CType(resources.GetObject("btnReferNow.Size"), System.Drawing.Size)
        Me.btnReferNow.TabIndex = CType(resources.GetObject("btnReferNow.TabIndex"), Integer)
        Me.btnReferNow.Text = resources.GetString("btnReferNow.Text")
        Me.btnReferNow.TextAlign = CType(resources.GetObject("btnReferNow.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnReferNow.Visible = CType(resources.GetObject("btnReferNow.Visible"), Boolean)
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
        'grbList
        '
        Me.grbList.AccessibleDescription = resources.GetString("grbList.AccessibleDescription")
        Me.grbList.AccessibleName = resources.GetString("grbList.AccessibleName")
        Me.grbList.Anchor = CType(resources.GetObject("grbList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbList.BackgroundImage = CType(resources.GetObject("grbList.BackgroundImage"), System.Drawing.Image)
        Me.grbList.Controls.Add(Me.Label6)
        Me.grbList.Controls.Add(Me.txtEmail4)
        Me.grbList.Controls.Add(Me.Label3)
        Me.grbList.Controls.Add(Me.Label4)
        Me.grbList.Controls.Add(Me.txtEmail2)
        Me.grbList.Controls.Add(Me.Label5)
        Me.grbList.Controls.Add(Me.txtEmail3)
        Me.grbList.Controls.Add(Me.txtEmail5)
        Me.grbList.Controls.Add(Me.Label7)
        Me.grbList.Controls.Add(Me.txtEmail1)
        Me.grbList.Dock = CType(resources.GetObject("grbList.Dock"), System.Windows.Forms.DockStyle)
        Me.grbList.Enabled = CType(resources.GetObject("grbList.Enabled"), Boolean)
        Me.grbList.Font = CType(resources.GetObject("grbList.Font"), System.Drawing.Font)
        Me.grbList.ImeMode = CType(resources.GetObject("grbList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbList.Location = CType(resources.GetObject("grbList.Location"), System.Drawing.Point)
        Me.grbList.Name = "grbList"
        Me.grbList.RightToLeft = CType(resources.GetObject("grbList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbList.Size = CType(resources.GetObject("grbList.Size"), System.Drawing.Size)
        Me.grbList.TabIndex = CType(resources.GetObject("grbList.TabIndex"), Integer)
        Me.grbList.TabStop = False
        Me.grbList.Text = resources.GetString("grbList.Text")
        Me.grbList.Visible = CType(resources.GetObject("grbList.Visible"), Boolean)
        '
        'btnReset
        '
        Me.btnReset.AccessibleDescription = resources.GetString("btnReset.AccessibleDescription")
        Me.btnReset.AccessibleName = resources.GetString("btnReset.AccessibleName")
        Me.btnReset.Anchor = CType(resources.GetObject("btnReset.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnReset.BackgroundImage = CType(resources.GetObject("btnReset.BackgroundImage"), System.Drawing.Image)
        Me.btnReset.Dock = CType(resources.GetObject("btnReset.Dock"), System.Windows.Forms.DockStyle)
        Me.btnReset.Enabled = CType(resources.GetObject("btnReset.Enabled"), Boolean)
        Me.btnReset.FlatStyle = CType(resources.GetObject("btnReset.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnReset.Font = CType(resources.GetObject("btnReset.Font"), System.Drawing.Font)
        Me.btnReset.Image = CType(resources.GetObject("btnReset.Image"), System.Drawing.Image)
        Me.btnReset.ImageAlign = CType(resources.GetObject("btnReset.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnReset.ImageIndex = CType(resources.GetObject("btnReset.ImageIndex"), Integer)
        Me.btnReset.ImeMode = CType(resources.GetObject("btnReset.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnReset.Location = CType(resources.GetObject("btnReset.Location"), System.Drawing.Point)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.RightToLeft = CType(resources.GetObject("btnReset.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnReset.Size = CType(resources.GetObject("btnReset.Size"), System.Drawing.Size)
        Me.btnReset.TabIndex = CType(resources.GetObject("btnReset.TabIndex"), Integer)
        Me.btnReset.Text = resources.GetString("btnReset.Text")
        Me.btnReset.TextAlign = CType(resources.GetObject("btnReset.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnReset.Visible = CType(resources.GetObject("btnReset.Visible"), Boolean)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AccessibleDescription = resources.GetString("LinkLabel1.AccessibleDescription")
        Me.LinkLabel1.AccessibleName = resources.GetString("LinkLabel1.AccessibleName")
        Me.LinkLabel1.Anchor = CType(resources.GetObject("LinkLabel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = CType(resources.GetObject("LinkLabel1.AutoSize"), Boolean)
        Me.LinkLabel1.Dock = CType(resources.GetObject("LinkLabel1.Dock"), System.Windows.Forms.DockStyle)
        Me.LinkLabel1.Enabled = CType(resources.GetObject("LinkLabel1.Enabled"), Boolean)
        Me.LinkLabel1.Font = CType(resources.GetObject("LinkLabel1.Font"), System.Drawing.Font)
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.ImageAlign = CType(resources.GetObject("LinkLabel1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel1.ImageIndex = CType(resources.GetObject("LinkLabel1.ImageIndex"), Integer)
        Me.LinkLabel1.ImeMode = CType(resources.GetObject("LinkLabel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LinkLabel1.LinkArea = CType(resources.GetObject("LinkLabel1.LinkArea"), System.Windows.Forms.LinkArea)
        Me.LinkLabel1.Location = CType(resources.GetObject("LinkLabel1.Location"), System.Drawing.Point)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.RightToLeft = CType(resources.GetObject("LinkLabel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LinkLabel1.Size = CType(resources.GetObject("LinkLabel1.Size"), System.Drawing.Size)
        Me.LinkLabel1.TabIndex = CType(resources.GetObject("LinkLabel1.TabIndex"), Integer)
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = resources.GetString("LinkLabel1.Text")
        Me.LinkLabel1.TextAlign = CType(resources.GetObject("LinkLabel1.TextAlign"), System.Drawing.ContentAlignment)
        Me.LinkLabel1.Visible = CType(resources.GetObject("LinkLabel1.Visible"), Boolean)
        '
        'EmailReferralDialog
        '
        Me.AcceptButton = Me.btnReferNow
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.grbList)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnReferNow)
        Me.Controls.Add(Me.Label2)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "EmailReferralDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grbList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class RegistrationphoneDlg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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

    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtRegCode As System.Windows.Forms.TextBox
    Friend WithEvents lblRegCode As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents grbReg As System.Windows.Forms.GroupBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s3 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s2 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s1 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblRandomKey As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegistrationphoneDlg))
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRegCode = New System.Windows.Forms.TextBox
        Me.lblRegCode = New System.Windows.Forms.Label
        Me.btnRegister = New System.Windows.Forms.Button
        Me.grbReg = New System.Windows.Forms.GroupBox
        Me.lblRandomKey = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.Label7 = New System.Windows.Forms.Label
        Me.grbReg.SuspendLayout()
        Me.SuspendLayout()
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
        'grbReg
        '
        Me.grbReg.AccessibleDescription = resources.GetString("grbReg.AccessibleDescription")
        Me.grbReg.AccessibleName = resources.GetString("grbReg.AccessibleName")
        Me.grbReg.Anchor = CType(resources.GetObject("grbReg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.grbReg.BackgroundImage = CType(resources.GetObject("grbReg.BackgroundImage"), System.Drawing.Image)
        Me.grbReg.Controls.Add(Me.lblRandomKey)
        Me.grbReg.Controls.Add(Me.Label1)
        Me.grbReg.Controls.Add(Me.txtName)
        Me.grbReg.Controls.Add(Me.lblName)
        Me.grbReg.Controls.Add(Me.txtEmail)
        Me.grbReg.Controls.Add(Me.lblEmail)
        Me.grbReg.Controls.Add(Me.txtSerialNo4)
        Me.grbReg.Controls.Add(Me.lbl_s3)
        Me.grbReg.Controls.Add(Me.txtSerialNo3)
        Me.grbReg.Controls.Add(Me.lbl_s2)
        Me.grbReg.Controls.Add(Me.txtSerialNo2)
        Me.grbReg.Controls.Add(Me.lbl_s1)
        Me.grbReg.Controls.Add(Me.txtSerialNo1)
        Me.grbReg.Controls.Add(Me.lblSerialNo)
        Me.grbReg.Controls.Add(Me.txtRegCode)
        Me.grbReg.Controls.Add(Me.lblRegCode)
        Me.grbReg.Controls.Add(Me.btnRegister)
        Me.grbReg.Dock = CType(resources.GetObject("grbReg.Dock"), System.Windows.Forms.DockStyle)
        Me.grbReg.Enabled = CType(resources.GetObject("grbReg.Enabled"), Boolean)
        Me.grbReg.Font = CType(resources.GetObject("grbReg.Font"), System.Drawing.Font)
        Me.grbReg.ImeMode = CType(resources.GetObject("grbReg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.grbReg.Location = CType(resources.GetObject("grbReg.Location"), System.Drawing.Point)
        Me.grbReg.Name = "grbReg"
        Me.grbReg.RightToLeft = CType(resources.GetObject("grbReg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.grbReg.Size = CType(resources.GetObject("grbReg.Size"), System.Drawing.Size)
        Me.grbReg.TabIndex = CType(resources.GetObject("grbReg.TabIndex"), Integer)
        Me.grbReg.TabStop = False
        Me.grbReg.Text = resources.GetString("grbReg.Text")
        Me.grbReg.Visible = CType(resources.GetObject("grbReg.Visible"), Boolean)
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
        'RegistrationphoneDlg
        '
        Me.AcceptButton = Me.btnRegister
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.grbReg)
        Me.Controls.Add(Me.Label7)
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
        Me.Name = "RegistrationphoneDlg"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.grbReg.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Partial Class ReferralStatusDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label2 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ReferralStatusDialog))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtRefererID = New System.Windows.Forms.TextBox
        Me.txtstatus = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblNote = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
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
        'txtRefererID
        '
        Me.txtRefererID.AccessibleDescription = resources.GetString("txtRefererID.AccessibleDescription")
        Me.txtRefererID.AccessibleName = resources.GetString("txtRefererID.AccessibleName")
        Me.txtRefererID.Anchor = CType(resources.GetObject("txtRefererID.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtRefererID.AutoSize = CType(resources.GetObject("txtRefererID.AutoSize"), Boolean)
        Me.txtRefererID.BackgroundImage = CType(resources.GetObject("txtRefererID.BackgroundImage"), System.Drawing.Image)
        Me.txtRefererID.Dock = CType(resources.GetObject("txtRefererID.Dock"), System.Windows.Forms.DockStyle)
        Me.txtRefererID.Enabled = CType(resources.GetObject("txtRefererID.Enabled"), Boolean)
        Me.txtRefererID.Font = CType(resources.GetObject("txtRefererID.Font"), System.Drawing.Font)
        Me.txtRefererID.ImeMode = CType(resources.GetObject("txtRefererID.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtRefererID.Location = CType(resources.GetObject("txtRefererID.Location"), System.Drawing.Point)
        Me.txtRefererID.MaxLength = CType(resources.GetObject("txtRefererID.MaxLength"), Integer)
        Me.txtRefererID.Multiline = CType(resources.GetObject("txtRefererID.Multiline"), Boolean)
        Me.txtRefererID.Name = "txtRefererID"
        Me.txtRefererID.PasswordChar = CType(resources.GetObject("txtRefererID.PasswordChar"), Char)
        Me.txtRefererID.ReadOnly = True
        Me.txtRefererID.RightToLeft = CType(resources.GetObject("txtRefererID.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtRefererID.ScrollBars = CType(resources.GetObject("txtRefererID.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtRefererID.Size = CType(resources.GetObject("txtRefererID.Size"), System.Drawing.Size)
        Me.txtRefererID.TabIndex = CType(resources.GetObject("txtRefererID.TabIndex"), Integer)
        Me.txtRefererID.Text = resources.GetString("txtRefererID.Text")
        Me.txtRefererID.TextAlign = CType(resources.GetObject("txtRefererID.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtRefererID.Visible = CType(resources.GetObject("txtRefererID.Visible"), Boolean)
        Me.txtRefererID.WordWrap = CType(resources.GetObject("txtRefererID.WordWrap"), Boolean)
        '
        'txtstatus
        '
        Me.txtstatus.AcceptsReturn = True
        Me.txtstatus.AccessibleDescription = resources.GetString("txtstatus.AccessibleDescription")
        Me.txtstatus.AccessibleName = resources.GetString("txtstatus.AccessibleName")
        Me.txtstatus.Anchor = CType(resources.GetObject("txtstatus.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtstatus.AutoSize = CType(resources.GetObject("txtstatus.AutoSize"), Boolean)
        Me.txtstatus.BackgroundImage = CType(resources.GetObject("txtstatus.BackgroundImage"), System.Drawing.Image)
        Me.txtstatus.Dock = CType(resources.GetObject("txtstatus.Dock"), System.Windows.Forms.DockStyle)
        Me.txtstatus.Enabled = CType(resources.GetObject("txtstatus.Enabled"), Boolean)
        Me.txtstatus.Font = CType(resources.GetObject("txtstatus.Font"), System.Drawing.Font)
        Me.txtstatus.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtstatus.ImeMode = CType(resources.GetObject("txtstatus.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtstatus.Location = CType(resources.GetObject("txtstatus.Location"), System.Drawing.Point)
        Me.txtstatus.MaxLength = CType(resources.GetObject("txtstatus.MaxLength"), Integer)
        Me.txtstatus.Multiline = CType(resources.GetObject("txtstatus.Multiline"), Boolean)
        Me.txtstatus.Name = "txtstatus"
        Me.txtstatus.PasswordChar = CType(resources.GetObject("txtstatus.PasswordChar"), Char)
        Me.txtstatus.ReadOnly = True
        Me.txtstatus.RightToLeft = CType(resources.GetObject("txtstatus.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtstatus.ScrollBars = CType(resources.GetObject("txtstatus.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtstatus.Size = CType(resources.GetObject("txtstatus.Size"), System.Drawing.Size)
        Me.txtstatus.TabIndex = CType(resources.GetObject("txtstatus.TabIndex"), Integer)
        Me.txtstatus.Text = resources.GetString("txtstatus.Text")
        Me.txtstatus.TextAlign = CType(resources.GetObject("txtstatus.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtstatus.Visible = CType(resources.GetObject("txtstatus.Visible"), Boolean)
        Me.txtstatus.WordWrap = CType(resources.GetObject("txtstatus.WordWrap"), Boolean)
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
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'ReferralStatusDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtstatus)
        Me.Controls.Add(Me.txtRefererID)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ReferralStatusDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents txtstatus As System.Windows.Forms.TextBox
    Friend WithEvents txtRefererID As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class

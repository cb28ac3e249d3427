Partial Class NewVolumeDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCopyOpen As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewVolumeDialog))
        Me.btnYes = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.lblText = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCopyOpen = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnYes
        '
        Me.btnYes.AccessibleDescription = resources.GetString("btnYes.AccessibleDescription")
        Me.btnYes.AccessibleName = resources.GetString("btnYes.AccessibleName")
        Me.btnYes.Anchor = CType(resources.GetObject("btnYes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnYes.BackgroundImage = CType(resources.GetObject("btnYes.BackgroundImage"), System.Drawing.Image)
        Me.btnYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnYes.Dock = CType(resources.GetObject("btnYes.Dock"), System.Windows.Forms.DockStyle)
        Me.btnYes.Enabled = CType(resources.GetObject("btnYes.Enabled"), Boolean)
        Me.btnYes.FlatStyle = CType(resources.GetObject("btnYes.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnYes.Font = CType(resources.GetObject("btnYes.Font"), System.Drawing.Font)
        Me.btnYes.Image = CType(resources.GetObject("btnYes.Image"), System.Drawing.Image)
        Me.btnYes.ImageAlign = CType(resources.GetObject("btnYes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnYes.ImageIndex = CType(resources.GetObject("btnYes.ImageIndex"), Integer)
        Me.btnYes.ImeMode = CType(resources.GetObject("btnYes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnYes.Location = CType(resources.GetObject("btnYes.Location"), System.Drawing.Point)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.RightToLeft = CType(resources.GetObject("btnYes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnYes.Size = CType(resources.GetObject("btnYes.Size"), System.Drawing.Size)
        Me.btnYes.TabIndex = CType(resources.GetObject("btnYes.TabIndex"), Integer)
        Me.btnYes.Text = resources.GetString("btnYes.Text")
        Me.btnYes.TextAlign = CType(resources.GetObject("btnYes.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnYes.Visible = CType(resources.GetObject("btnYes.Visible"), Boolean)
        '
        'btnNo
        '
        Me.btnNo.AccessibleDescription = resources.GetString("btnNo.AccessibleDescription")
        Me.btnNo.AccessibleName = resources.GetString("btnNo.AccessibleName")
        Me.btnNo.Anchor = CType(resources.GetObject("btnNo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnNo.BackgroundImage = CType(resources.GetObject("btnNo.BackgroundImage"), System.Drawing.Image)
        Me.btnNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btnNo.Dock = CType(resources.GetObject("btnNo.Dock"), System.Windows.Forms.DockStyle)
        Me.btnNo.Enabled = CType(resources.GetObject("btnNo.Enabled"), Boolean)
        Me.btnNo.FlatStyle = CType(resources.GetObject("btnNo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnNo.Font = CType(resources.GetObject("btnNo.Font"), System.Drawing.Font)
        Me.btnNo.Image = CType(resources.GetObject("btnNo.Image"), System.Drawing.Image)
        Me.btnNo.ImageAlign = CType(resources.GetObject("btnNo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnNo.ImageIndex = CType(resources.GetObject("btnNo.ImageIndex"), Integer)
        Me.btnNo.ImeMode = CType(resources.GetObject("btnNo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnNo.Location = CType(resources.GetObject("btnNo.Location"), System.Drawing.Point)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.RightToLeft = CType(resources.GetObject("btnNo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnNo.Size = CType(resources.GetObject("btnNo.Size"), System.Drawing.Size)
        Me.btnNo.TabIndex = CType(resources.GetObject("btnNo.TabIndex"), Integer)
        Me.btnNo.Text = resources.GetString("btnNo.Text")
        Me.btnNo.TextAlign = CType(resources.GetObject("btnNo.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnNo.Visible = CType(resources.GetObject("btnNo.Visible"), Boolean)
        '
        'lblText
        '
        Me.lblText.AccessibleDescription = resources.GetString("lblText.AccessibleDescription")
        Me.lblText.AccessibleName = resources.GetString("lblText.AccessibleName")
        Me.lblText.Anchor = CType(resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoSize = CType(resources.GetObject("lblText.AutoSize"), Boolean)
        Me.lblText.Dock = CType(resources.GetObject("lblText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblText.Enabled = CType(resources.GetObject("lblText.Enabled"), Boolean)
        Me.lblText.Font = CType(resources.GetObject("lblText.Font"), System.Drawing.Font)
        Me.lblText.Image = CType(resources.GetObject("lblText.Image"), System.Drawing.Image)
        Me.lblText.ImageAlign = CType(resources.GetObject("lblText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblText.ImageIndex = CType(resources.GetObject("lblText.ImageIndex"), Integer)
        Me.lblText.ImeMode = CType(resources.GetObject("lblText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblText.Location = CType(resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = CType(resources.GetObject("lblText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblText.Size = CType(resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblText.Visible = CType(resources.GetObject("lblText.Visible"), Boolean)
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
        'btnCopyOpen
        '
        Me.btnCopyOpen.AccessibleDescription = resources.GetString("btnCopyOpen.AccessibleDescription")
        Me.btnCopyOpen.AccessibleName = resources.GetString("btnCopyOpen.AccessibleName")
        Me.btnCopyOpen.Anchor = CType(resources.GetObject("btnCopyOpen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnCopyOpen.BackgroundImage = CType(resources.GetObject("btnCopyOpen.BackgroundImage"), System.Drawing.Image)
        Me.btnCopyOpen.DialogResult = System.Windows.Forms.DialogResult.Retry
        Me.btnCopyOpen.Dock = CType(resources.GetObject("btnCopyOpen.Dock"), System.Windows.Forms.DockStyle)
        Me.btnCopyOpen.Enabled = CType(resources.GetObject("btnCopyOpen.Enabled"), Boolean)
        Me.btnCopyOpen.FlatStyle = CType(resources.GetObject("btnCopyOpen.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnCopyOpen.Font = CType(resources.GetObject("btnCopyOpen.Font"), System.Drawing.Font)
        Me.btnCopyOpen.Image = CType(resources.GetObject("btnCopyOpen.Image"), System.Drawing.Image)
        Me.btnCopyOpen.ImageAlign = CType(resources.GetObject("btnCopyOpen.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnCopyOpen.ImageIndex = CType(resources.GetObject("btnCopyOpen.ImageIndex"), Integer)
        Me.btnCopyOpen.ImeMode = CType(resources.GetObject("btnCopyOpen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnCopyOpen.Location = CType(resources.GetObject("btnCopyOpen.Location"), System.Drawing.Point)
        Me.btnCopyOpen.Name = "btnCopyOpen"
        Me.btnCopyOpen.RightToLeft = CType(resources.GetObject("btnCopyOpen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnCopyOpen.Size = CType(resources.GetObject("btnCopyOpen.Size"), System.Drawing.Size)
        Me.btnCopyOpen.TabIndex = CType(resources.GetObject("btnCopyOpen.TabIndex"), Integer)
        Me.btnCopyOpen.Text = resources.GetString("btnCopyOpen.Text")
        Me.btnCopyOpen.TextAlign = CType(resources.GetObject("btnCopyOpen.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnCopyOpen.Visible = CType(resources.GetObject("btnCopyOpen.Visible"), Boolean)
        '
        'NewVolumeDialog
        '
        Me.AcceptButton = Me.btnYes
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.btnCopyOpen)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "NewVolumeDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ResumeLayout(False)

    End Sub

End Class

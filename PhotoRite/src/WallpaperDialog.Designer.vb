<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WallpaperDialog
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
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox
    Friend WithEvents grbStyle As System.Windows.Forms.GroupBox
    Friend WithEvents rabCenter As System.Windows.Forms.RadioButton
    Friend WithEvents rabTile As System.Windows.Forms.RadioButton
    Friend WithEvents rabStretch As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.grbStyle = New System.Windows.Forms.GroupBox
        Me.rabCenter = New System.Windows.Forms.RadioButton
        Me.rabTile = New System.Windows.Forms.RadioButton
        Me.rabStretch = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbStyle.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.Black
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreview.Location = New System.Drawing.Point(12, 12)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(260, 200)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPreview.TabIndex = 0
        Me.picPreview.TabStop = False
        '
        'grbStyle
        '
        Me.grbStyle.Controls.Add(Me.rabCenter)
        Me.grbStyle.Controls.Add(Me.rabTile)
        Me.grbStyle.Controls.Add(Me.rabStretch)
        Me.grbStyle.Location = New System.Drawing.Point(284, 8)
        Me.grbStyle.Name = "grbStyle"
        Me.grbStyle.Size = New System.Drawing.Size(120, 100)
        Me.grbStyle.TabIndex = 1
        Me.grbStyle.TabStop = False
        Me.grbStyle.Text = "Position"
        '
        'rabCenter
        '
        Me.rabCenter.Checked = True
        Me.rabCenter.Location = New System.Drawing.Point(12, 20)
        Me.rabCenter.Name = "rabCenter"
        Me.rabCenter.Size = New System.Drawing.Size(100, 20)
        Me.rabCenter.TabIndex = 0
        Me.rabCenter.TabStop = True
        Me.rabCenter.Text = "Centre"
        '
        'rabTile
        '
        Me.rabTile.Location = New System.Drawing.Point(12, 44)
        Me.rabTile.Name = "rabTile"
        Me.rabTile.Size = New System.Drawing.Size(100, 20)
        Me.rabTile.TabIndex = 1
        Me.rabTile.Text = "Tile"
        '
        'rabStretch
        '
        Me.rabStretch.Location = New System.Drawing.Point(12, 68)
        Me.rabStretch.Name = "rabStretch"
        Me.rabStretch.Size = New System.Drawing.Size(100, 20)
        Me.rabStretch.TabIndex = 2
        Me.rabStretch.Text = "Stretch"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(284, 156)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(120, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Set as Wallpaper"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(284, 186)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(120, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'WallpaperDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(416, 224)
        Me.Controls.Add(Me.picPreview)
        Me.Controls.Add(Me.grbStyle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WallpaperDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set as Wallpaper"
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbStyle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

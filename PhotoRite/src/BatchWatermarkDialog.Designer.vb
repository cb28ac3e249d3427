<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchWatermarkDialog
    Inherits BatchPhotoDialog

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents txtLogo As System.Windows.Forms.TextBox
    Friend WithEvents btnLogoBrowse As System.Windows.Forms.Button
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents cobPosition As System.Windows.Forms.ComboBox
    Friend WithEvents lblOrientation As System.Windows.Forms.Label
    Friend WithEvents cobOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents lblOffset As System.Windows.Forms.Label
    Friend WithEvents nudOffsetX As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudOffsetY As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblScale As System.Windows.Forms.Label
    Friend WithEvents nudScale As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTransparency As System.Windows.Forms.Label
    Friend WithEvents nudTransparency As System.Windows.Forms.NumericUpDown
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblLogo = New System.Windows.Forms.Label
        Me.txtLogo = New System.Windows.Forms.TextBox
        Me.btnLogoBrowse = New System.Windows.Forms.Button
        Me.lblPosition = New System.Windows.Forms.Label
        Me.cobPosition = New System.Windows.Forms.ComboBox
        Me.lblOrientation = New System.Windows.Forms.Label
        Me.cobOrientation = New System.Windows.Forms.ComboBox
        Me.lblOffset = New System.Windows.Forms.Label
        Me.nudOffsetX = New System.Windows.Forms.NumericUpDown
        Me.nudOffsetY = New System.Windows.Forms.NumericUpDown
        Me.lblScale = New System.Windows.Forms.Label
        Me.nudScale = New System.Windows.Forms.NumericUpDown
        Me.lblTransparency = New System.Windows.Forms.Label
        Me.nudTransparency = New System.Windows.Forms.NumericUpDown
        Me.picPreview = New System.Windows.Forms.PictureBox
        CType(Me.nudOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudScale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLogo
        '
        Me.lblLogo.Location = New System.Drawing.Point(12, 14)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(80, 18)
        Me.lblLogo.TabIndex = 0
        Me.lblLogo.Text = "Logo picture:"
        '
        'txtLogo
        '
        Me.txtLogo.Location = New System.Drawing.Point(96, 11)
        Me.txtLogo.Name = "txtLogo"
        Me.txtLogo.ReadOnly = True
        Me.txtLogo.Size = New System.Drawing.Size(218, 20)
        Me.txtLogo.TabIndex = 1
        '
        'btnLogoBrowse
        '
        Me.btnLogoBrowse.Location = New System.Drawing.Point(320, 9)
        Me.btnLogoBrowse.Name = "btnLogoBrowse"
        Me.btnLogoBrowse.Size = New System.Drawing.Size(72, 24)
        Me.btnLogoBrowse.TabIndex = 2
        Me.btnLogoBrowse.Text = "Browse..."
        '
        'lblPosition
        '
        Me.lblPosition.Location = New System.Drawing.Point(12, 44)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(80, 18)
        Me.lblPosition.TabIndex = 3
        Me.lblPosition.Text = "Position:"
        '
        'cobPosition
        '
        Me.cobPosition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobPosition.Items.AddRange(New Object() {"Top left", "Top middle", "Top right", "Middle left", "Centre", "Middle right", "Bottom left", "Bottom middle", "Bottom right"})
        Me.cobPosition.Location = New System.Drawing.Point(96, 41)
        Me.cobPosition.Name = "cobPosition"
        Me.cobPosition.Size = New System.Drawing.Size(140, 21)
        Me.cobPosition.TabIndex = 4
        '
        'lblOrientation
        '
        Me.lblOrientation.Location = New System.Drawing.Point(12, 72)
        Me.lblOrientation.Name = "lblOrientation"
        Me.lblOrientation.Size = New System.Drawing.Size(80, 18)
        Me.lblOrientation.TabIndex = 5
        Me.lblOrientation.Text = "Orientation:"
        '
        'cobOrientation
        '
        Me.cobOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobOrientation.Items.AddRange(New Object() {"Upright", "Turned 90° clockwise", "Turned 90° anticlockwise", "Upside down"})
        Me.cobOrientation.Location = New System.Drawing.Point(96, 69)
        Me.cobOrientation.Name = "cobOrientation"
        Me.cobOrientation.Size = New System.Drawing.Size(140, 21)
        Me.cobOrientation.TabIndex = 6
        '
        'lblOffset
        '
        Me.lblOffset.Location = New System.Drawing.Point(12, 100)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.Size = New System.Drawing.Size(80, 18)
        Me.lblOffset.TabIndex = 7
        Me.lblOffset.Text = "Offset X / Y:"
        '
        'nudOffsetX
        '
        Me.nudOffsetX.Location = New System.Drawing.Point(96, 98)
        Me.nudOffsetX.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudOffsetX.Name = "nudOffsetX"
        Me.nudOffsetX.Size = New System.Drawing.Size(64, 20)
        Me.nudOffsetX.TabIndex = 8
        '
        'nudOffsetY
        '
        Me.nudOffsetY.Location = New System.Drawing.Point(172, 98)
        Me.nudOffsetY.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudOffsetY.Name = "nudOffsetY"
        Me.nudOffsetY.Size = New System.Drawing.Size(64, 20)
        Me.nudOffsetY.TabIndex = 9
        '
        'lblScale
        '
        Me.lblScale.Location = New System.Drawing.Point(12, 128)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.Size = New System.Drawing.Size(80, 18)
        Me.lblScale.TabIndex = 10
        Me.lblScale.Text = "Scale (%):"
        '
        'nudScale
        '
        Me.nudScale.Location = New System.Drawing.Point(96, 126)
        Me.nudScale.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudScale.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudScale.Name = "nudScale"
        Me.nudScale.Size = New System.Drawing.Size(64, 20)
        Me.nudScale.TabIndex = 11
        Me.nudScale.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblTransparency
        '
        Me.lblTransparency.Location = New System.Drawing.Point(12, 156)
        Me.lblTransparency.Name = "lblTransparency"
        Me.lblTransparency.Size = New System.Drawing.Size(80, 18)
        Me.lblTransparency.TabIndex = 12
        Me.lblTransparency.Text = "Opacity (%):"
        '
        'nudTransparency
        '
        Me.nudTransparency.Location = New System.Drawing.Point(96, 154)
        Me.nudTransparency.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTransparency.Name = "nudTransparency"
        Me.nudTransparency.Size = New System.Drawing.Size(64, 20)
        Me.nudTransparency.TabIndex = 13
        Me.nudTransparency.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'picPreview
        '
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPreview.Location = New System.Drawing.Point(252, 41)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(136, 134)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPreview.TabIndex = 14
        Me.picPreview.TabStop = False
        '
        'BatchWatermarkDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 296)
        Me.Controls.Add(Me.lblLogo)
        Me.Controls.Add(Me.txtLogo)
        Me.Controls.Add(Me.btnLogoBrowse)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.cobPosition)
        Me.Controls.Add(Me.lblOrientation)
        Me.Controls.Add(Me.cobOrientation)
        Me.Controls.Add(Me.lblOffset)
        Me.Controls.Add(Me.nudOffsetX)
        Me.Controls.Add(Me.nudOffsetY)
        Me.Controls.Add(Me.lblScale)
        Me.Controls.Add(Me.nudScale)
        Me.Controls.Add(Me.lblTransparency)
        Me.Controls.Add(Me.nudTransparency)
        Me.Controls.Add(Me.picPreview)
        Me.Name = "BatchWatermarkDialog"
        Me.Text = "Batch Watermark"
        CType(Me.nudOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudScale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

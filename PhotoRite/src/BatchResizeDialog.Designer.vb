<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchResizeDialog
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
    Friend WithEvents lblWidth As System.Windows.Forms.Label
    Friend WithEvents cobWidth As System.Windows.Forms.ComboBox
    Friend WithEvents lblHeight As System.Windows.Forms.Label
    Friend WithEvents cobHeight As System.Windows.Forms.ComboBox
    Friend WithEvents lblPixels As System.Windows.Forms.Label
    Friend WithEvents chkFitToDimension As System.Windows.Forms.CheckBox
    Friend WithEvents lblOption As System.Windows.Forms.Label
    Friend WithEvents cobOption As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblWidth = New System.Windows.Forms.Label
        Me.cobWidth = New System.Windows.Forms.ComboBox
        Me.lblHeight = New System.Windows.Forms.Label
        Me.cobHeight = New System.Windows.Forms.ComboBox
        Me.lblPixels = New System.Windows.Forms.Label
        Me.chkFitToDimension = New System.Windows.Forms.CheckBox
        Me.lblOption = New System.Windows.Forms.Label
        Me.cobOption = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'lblWidth
        '
        Me.lblWidth.Location = New System.Drawing.Point(12, 15)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(64, 20)
        Me.lblWidth.TabIndex = 0
        Me.lblWidth.Text = "Width:"
        '
        'cobWidth
        '
        Me.cobWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobWidth.Items.AddRange(New Object() {"640", "800", "1024", "1280", "1600", "2048"})
        Me.cobWidth.Location = New System.Drawing.Point(80, 12)
        Me.cobWidth.Name = "cobWidth"
        Me.cobWidth.Size = New System.Drawing.Size(90, 21)
        Me.cobWidth.TabIndex = 1
        '
        'lblHeight
        '
        Me.lblHeight.Location = New System.Drawing.Point(12, 43)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(64, 20)
        Me.lblHeight.TabIndex = 2
        Me.lblHeight.Text = "Height:"
        '
        'cobHeight
        '
        Me.cobHeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobHeight.Items.AddRange(New Object() {"480", "600", "768", "960", "1200", "1536"})
        Me.cobHeight.Location = New System.Drawing.Point(80, 40)
        Me.cobHeight.Name = "cobHeight"
        Me.cobHeight.Size = New System.Drawing.Size(90, 21)
        Me.cobHeight.TabIndex = 3
        '
        'lblPixels
        '
        Me.lblPixels.Location = New System.Drawing.Point(178, 29)
        Me.lblPixels.Name = "lblPixels"
        Me.lblPixels.Size = New System.Drawing.Size(60, 20)
        Me.lblPixels.TabIndex = 4
        Me.lblPixels.Text = "pixels"
        '
        'chkFitToDimension
        '
        Me.chkFitToDimension.Location = New System.Drawing.Point(12, 70)
        Me.chkFitToDimension.Name = "chkFitToDimension"
        Me.chkFitToDimension.Size = New System.Drawing.Size(376, 20)
        Me.chkFitToDimension.TabIndex = 5
        Me.chkFitToDimension.Text = "Keep each photo's proportions and fit it within this size"
        '
        'lblOption
        '
        Me.lblOption.Location = New System.Drawing.Point(12, 101)
        Me.lblOption.Name = "lblOption"
        Me.lblOption.Size = New System.Drawing.Size(64, 20)
        Me.lblOption.TabIndex = 6
        Me.lblOption.Text = "Quality:"
        '
        'cobOption
        '
        Me.cobOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobOption.Items.AddRange(New Object() {"Best (bicubic)", "Fast (nearest neighbour)", "Smooth (bilinear)"})
        Me.cobOption.Location = New System.Drawing.Point(80, 98)
        Me.cobOption.Name = "cobOption"
        Me.cobOption.Size = New System.Drawing.Size(180, 21)
        Me.cobOption.TabIndex = 7
        '
        'BatchResizeDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 244)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.cobWidth)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.cobHeight)
        Me.Controls.Add(Me.lblPixels)
        Me.Controls.Add(Me.chkFitToDimension)
        Me.Controls.Add(Me.lblOption)
        Me.Controls.Add(Me.cobOption)
        Me.Name = "BatchResizeDialog"
        Me.Text = "Batch Resize"
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Public Class PrintPhotoDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.comboPaperSize = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comboPaperSource = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cobPortrait = New System.Windows.Forms.RadioButton
        Me.cobLandscape = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.nudTop = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudBottom = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.nudLeft = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudRight = New System.Windows.Forms.NumericUpDown
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.rabFit = New System.Windows.Forms.RadioButton
        Me.grbFit = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cobAlign = New ComLib.CustomControl.AlignmentComboBox
        Me.chkStretch = New System.Windows.Forms.CheckBox
        Me.rabThumbnail = New System.Windows.Forms.RadioButton
        Me.grbThumbnail = New System.Windows.Forms.GroupBox
        Me.lblThumbnailSize = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.trbThumbnailSize = New System.Windows.Forms.TrackBar
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkPrintFilename = New System.Windows.Forms.CheckBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.picPreview = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.nudPage = New System.Windows.Forms.NumericUpDown
        Me.lblTotalPage = New System.Windows.Forms.Label
        Me.btnPrinterSetting = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.imlImage = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grbFit.SuspendLayout()
        Me.grbThumbnail.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.nudTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbThumbnailSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comboPaperSize)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.comboPaperSource)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Paper"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Size:"
        '
        'comboPaperSize
        '
        Me.comboPaperSize.DisplayMember = "PaperName"
        Me.comboPaperSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPaperSize.Location = New System.Drawing.Point(72, 19)
        Me.comboPaperSize.Name = "comboPaperSize"
        Me.comboPaperSize.Size = New System.Drawing.Size(186, 21)
        Me.comboPaperSize.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Source:"
        '
        'comboPaperSource
        '
        Me.comboPaperSource.DisplayMember = "SourceName"
        Me.comboPaperSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPaperSource.Location = New System.Drawing.Point(72, 47)
        Me.comboPaperSource.Name = "comboPaperSource"
        Me.comboPaperSource.Size = New System.Drawing.Size(186, 21)
        Me.comboPaperSource.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cobPortrait)
        Me.GroupBox2.Controls.Add(Me.cobLandscape)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Orientation"
        '
        'cobPortrait
        '
        Me.cobPortrait.Location = New System.Drawing.Point(10, 18)
        Me.cobPortrait.Name = "cobPortrait"
        Me.cobPortrait.Size = New System.Drawing.Size(110, 22)
        Me.cobPortrait.TabIndex = 0
        Me.cobPortrait.Text = "Portrait"
        '
        'cobLandscape
        '
        Me.cobLandscape.Location = New System.Drawing.Point(130, 18)
        Me.cobLandscape.Name = "cobLandscape"
        Me.cobLandscape.Size = New System.Drawing.Size(110, 22)
        Me.cobLandscape.TabIndex = 1
        Me.cobLandscape.Text = "Landscape"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.nudTop)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.nudBottom)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.nudLeft)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.nudRight)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 148)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(270, 76)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Margins (mm)"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Top:"
        '
        'nudTop
        '
        Me.nudTop.Location = New System.Drawing.Point(66, 20)
        Me.nudTop.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudTop.Name = "nudTop"
        Me.nudTop.Size = New System.Drawing.Size(56, 20)
        Me.nudTop.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(138, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 20)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Bottom:"
        '
        'nudBottom
        '
        Me.nudBottom.Location = New System.Drawing.Point(196, 20)
        Me.nudBottom.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudBottom.Name = "nudBottom"
        Me.nudBottom.Size = New System.Drawing.Size(56, 20)
        Me.nudBottom.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Left:"
        '
        'nudLeft
        '
        Me.nudLeft.Location = New System.Drawing.Point(66, 48)
        Me.nudLeft.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLeft.Name = "nudLeft"
        Me.nudLeft.Size = New System.Drawing.Size(56, 20)
        Me.nudLeft.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(138, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 20)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Right:"
        '
        'nudRight
        '
        Me.nudRight.Location = New System.Drawing.Point(196, 48)
        Me.nudRight.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudRight.Name = "nudRight"
        Me.nudRight.Size = New System.Drawing.Size(56, 20)
        Me.nudRight.TabIndex = 7
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rabFit)
        Me.GroupBox4.Controls.Add(Me.grbFit)
        Me.GroupBox4.Controls.Add(Me.rabThumbnail)
        Me.GroupBox4.Controls.Add(Me.grbThumbnail)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 230)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(270, 256)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Layout"
        '
        'rabFit
        '
        Me.rabFit.Checked = True
        Me.rabFit.Location = New System.Drawing.Point(10, 18)
        Me.rabFit.Name = "rabFit"
        Me.rabFit.Size = New System.Drawing.Size(250, 22)
        Me.rabFit.TabIndex = 0
        Me.rabFit.TabStop = True
        Me.rabFit.Text = "Fit to page (one photo a page)"
        '
        'grbFit
        '
        Me.grbFit.Controls.Add(Me.Label9)
        Me.grbFit.Controls.Add(Me.cobAlign)
        Me.grbFit.Controls.Add(Me.chkStretch)
        Me.grbFit.Location = New System.Drawing.Point(26, 40)
        Me.grbFit.Name = "grbFit"
        Me.grbFit.Size = New System.Drawing.Size(234, 72)
        Me.grbFit.TabIndex = 1
        Me.grbFit.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Alignment:"
        '
        'cobAlign
        '
        Me.cobAlign.Items.AddRange(New Object() {"Top left", "Top centre", "Top right", "Middle left", "Middle centre", "Middle right", "Bottom left", "Bottom centre", "Bottom right"})
        Me.cobAlign.Location = New System.Drawing.Point(80, 15)
        Me.cobAlign.Name = "cobAlign"
        Me.cobAlign.Size = New System.Drawing.Size(144, 21)
        Me.cobAlign.TabIndex = 1
        Me.cobAlign.SelectedIndex = 4
        '
        'chkStretch
        '
        Me.chkStretch.Location = New System.Drawing.Point(8, 44)
        Me.chkStretch.Name = "chkStretch"
        Me.chkStretch.Size = New System.Drawing.Size(216, 22)
        Me.chkStretch.TabIndex = 2
        Me.chkStretch.Text = "Stretch small photos to fit"
        '
        'rabThumbnail
        '
        Me.rabThumbnail.Location = New System.Drawing.Point(10, 118)
        Me.rabThumbnail.Name = "rabThumbnail"
        Me.rabThumbnail.Size = New System.Drawing.Size(250, 22)
        Me.rabThumbnail.TabIndex = 2
        Me.rabThumbnail.Text = "Thumbnails (index sheet)"
        '
        'grbThumbnail
        '
        Me.grbThumbnail.Controls.Add(Me.lblThumbnailSize)
        Me.grbThumbnail.Controls.Add(Me.Label7)
        Me.grbThumbnail.Controls.Add(Me.trbThumbnailSize)
        Me.grbThumbnail.Controls.Add(Me.Label8)
        Me.grbThumbnail.Controls.Add(Me.chkPrintFilename)
        Me.grbThumbnail.Enabled = False
        Me.grbThumbnail.Location = New System.Drawing.Point(26, 140)
        Me.grbThumbnail.Name = "grbThumbnail"
        Me.grbThumbnail.Size = New System.Drawing.Size(234, 108)
        Me.grbThumbnail.TabIndex = 3
        Me.grbThumbnail.TabStop = False
        '
        'lblThumbnailSize
        '
        Me.lblThumbnailSize.Location = New System.Drawing.Point(8, 14)
        Me.lblThumbnailSize.Name = "lblThumbnailSize"
        Me.lblThumbnailSize.Size = New System.Drawing.Size(216, 18)
        Me.lblThumbnailSize.TabIndex = 0
        Me.lblThumbnailSize.Text = "Thumbnail size: 6"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 18)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Small"
        '
        'trbThumbnailSize
        '
        Me.trbThumbnailSize.Location = New System.Drawing.Point(48, 34)
        Me.trbThumbnailSize.Maximum = 20
        Me.trbThumbnailSize.Name = "trbThumbnailSize"
        Me.trbThumbnailSize.Size = New System.Drawing.Size(136, 42)
        Me.trbThumbnailSize.TabIndex = 2
        Me.trbThumbnailSize.Value = 6
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(186, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 18)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Large"
        '
        'chkPrintFilename
        '
        Me.chkPrintFilename.Checked = True
        Me.chkPrintFilename.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintFilename.Location = New System.Drawing.Point(8, 80)
        Me.chkPrintFilename.Name = "chkPrintFilename"
        Me.chkPrintFilename.Size = New System.Drawing.Size(216, 22)
        Me.chkPrintFilename.TabIndex = 4
        Me.chkPrintFilename.Text = "Print file names"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.picPreview)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.nudPage)
        Me.GroupBox5.Controls.Add(Me.lblTotalPage)
        Me.GroupBox5.Location = New System.Drawing.Point(286, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(190, 262)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Preview"
        '
        'picPreview
        '
        Me.picPreview.BackColor = System.Drawing.Color.Gray
        Me.picPreview.Location = New System.Drawing.Point(20, 20)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(150, 200)
        Me.picPreview.TabIndex = 0
        Me.picPreview.TabStop = False
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 20)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Page"
        '
        'nudPage
        '
        Me.nudPage.Location = New System.Drawing.Point(62, 229)
        Me.nudPage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPage.Name = "nudPage"
        Me.nudPage.Size = New System.Drawing.Size(50, 20)
        Me.nudPage.TabIndex = 2
        Me.nudPage.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTotalPage
        '
        Me.lblTotalPage.Location = New System.Drawing.Point(116, 232)
        Me.lblTotalPage.Name = "lblTotalPage"
        Me.lblTotalPage.Size = New System.Drawing.Size(60, 20)
        Me.lblTotalPage.TabIndex = 3
        Me.lblTotalPage.Text = "of 1"
        '
        'btnPrinterSetting
        '
        Me.btnPrinterSetting.Location = New System.Drawing.Point(286, 280)
        Me.btnPrinterSetting.Name = "btnPrinterSetting"
        Me.btnPrinterSetting.Size = New System.Drawing.Size(190, 26)
        Me.btnPrinterSetting.TabIndex = 5
        Me.btnPrinterSetting.Text = "Printer Setting..."
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(286, 460)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 26)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Print"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(386, 460)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 26)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Close"
        '
        'imlImage
        '
        Me.imlImage.ImageSize = New System.Drawing.Size(16, 16)
        '
        'PrintPhotoDialog
        '
        Me.AcceptButton = Me.btnPrint
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(484, 494)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnPrinterSetting)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintPhotoDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Photos"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.grbFit.ResumeLayout(False)
        Me.grbThumbnail.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.nudTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbThumbnailSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

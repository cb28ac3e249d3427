<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WebAlbumDialog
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
    Friend WithEvents grbWebPage As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblFooter As System.Windows.Forms.Label
    Friend WithEvents txtFooter As System.Windows.Forms.TextBox
    Friend WithEvents lblBackground As System.Windows.Forms.Label
    Friend WithEvents lsbBackground As ComLib.CustomControl.WebPageBackGroundListBox
    Friend WithEvents grbPictures As System.Windows.Forms.GroupBox
    Friend WithEvents lblImageSize As System.Windows.Forms.Label
    Friend WithEvents cobImageSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblQuality As System.Windows.Forms.Label
    Friend WithEvents nudQuality As System.Windows.Forms.NumericUpDown

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbWebPage = New System.Windows.Forms.GroupBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.lblFooter = New System.Windows.Forms.Label
        Me.txtFooter = New System.Windows.Forms.TextBox
        Me.lblBackground = New System.Windows.Forms.Label
        Me.lsbBackground = New ComLib.CustomControl.WebPageBackGroundListBox
        Me.grbPictures = New System.Windows.Forms.GroupBox
        Me.lblImageSize = New System.Windows.Forms.Label
        Me.cobImageSize = New System.Windows.Forms.ComboBox
        Me.lblQuality = New System.Windows.Forms.Label
        Me.nudQuality = New System.Windows.Forms.NumericUpDown
        Me.grbWebPage.SuspendLayout()
        Me.grbPictures.SuspendLayout()
        CType(Me.nudQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbWebPage
        '
        Me.grbWebPage.Controls.Add(Me.lblTitle)
        Me.grbWebPage.Controls.Add(Me.txtTitle)
        Me.grbWebPage.Controls.Add(Me.lblFooter)
        Me.grbWebPage.Controls.Add(Me.txtFooter)
        Me.grbWebPage.Controls.Add(Me.lblBackground)
        Me.grbWebPage.Controls.Add(Me.lsbBackground)
        Me.grbWebPage.Location = New System.Drawing.Point(8, 8)
        Me.grbWebPage.Name = "grbWebPage"
        Me.grbWebPage.Size = New System.Drawing.Size(384, 206)
        Me.grbWebPage.TabIndex = 0
        Me.grbWebPage.TabStop = False
        Me.grbWebPage.Text = "Pages"
        Me.grbWebPage.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(10, 22)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 20)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "Title:"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(90, 19)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(284, 20)
        Me.txtTitle.TabIndex = 1
        '
        'lblFooter
        '
        Me.lblFooter.Location = New System.Drawing.Point(10, 50)
        Me.lblFooter.Name = "lblFooter"
        Me.lblFooter.Size = New System.Drawing.Size(76, 20)
        Me.lblFooter.TabIndex = 2
        Me.lblFooter.Text = "Footer:"
        '
        'txtFooter
        '
        Me.txtFooter.Location = New System.Drawing.Point(90, 47)
        Me.txtFooter.Name = "txtFooter"
        Me.txtFooter.Size = New System.Drawing.Size(284, 20)
        Me.txtFooter.TabIndex = 3
        '
        'lblBackground
        '
        Me.lblBackground.Location = New System.Drawing.Point(10, 78)
        Me.lblBackground.Name = "lblBackground"
        Me.lblBackground.Size = New System.Drawing.Size(76, 20)
        Me.lblBackground.TabIndex = 4
        Me.lblBackground.Text = "Background:"
        '
        'lsbBackground
        '
        Me.lsbBackground.ColumnWidth = 112
        Me.lsbBackground.IntegralHeight = False
        Me.lsbBackground.ItemHeight = 110
        Me.lsbBackground.Location = New System.Drawing.Point(90, 76)
        Me.lsbBackground.MultiColumn = True
        Me.lsbBackground.Name = "lsbBackground"
        Me.lsbBackground.Size = New System.Drawing.Size(284, 122)
        Me.lsbBackground.TabIndex = 5
        '
        'grbPictures
        '
        Me.grbPictures.Controls.Add(Me.lblImageSize)
        Me.grbPictures.Controls.Add(Me.cobImageSize)
        Me.grbPictures.Controls.Add(Me.lblQuality)
        Me.grbPictures.Controls.Add(Me.nudQuality)
        Me.grbPictures.Location = New System.Drawing.Point(8, 220)
        Me.grbPictures.Name = "grbPictures"
        Me.grbPictures.Size = New System.Drawing.Size(384, 52)
        Me.grbPictures.TabIndex = 1
        Me.grbPictures.TabStop = False
        Me.grbPictures.Text = "Pictures"
        '
        'lblImageSize
        '
        Me.lblImageSize.Location = New System.Drawing.Point(10, 22)
        Me.lblImageSize.Name = "lblImageSize"
        Me.lblImageSize.Size = New System.Drawing.Size(76, 20)
        Me.lblImageSize.TabIndex = 0
        Me.lblImageSize.Text = "Size:"
        '
        'cobImageSize
        '
        Me.cobImageSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobImageSize.Items.AddRange(New Object() {"640 pixels", "800 pixels", "1024 pixels", "1280 pixels"})
        Me.cobImageSize.Location = New System.Drawing.Point(90, 19)
        Me.cobImageSize.Name = "cobImageSize"
        Me.cobImageSize.Size = New System.Drawing.Size(110, 21)
        Me.cobImageSize.TabIndex = 1
        '
        'lblQuality
        '
        Me.lblQuality.Location = New System.Drawing.Point(216, 22)
        Me.lblQuality.Name = "lblQuality"
        Me.lblQuality.Size = New System.Drawing.Size(90, 20)
        Me.lblQuality.TabIndex = 2
        Me.lblQuality.Text = "JPEG quality:"
        '
        'nudQuality
        '
        Me.nudQuality.Location = New System.Drawing.Point(310, 19)
        Me.nudQuality.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudQuality.Name = "nudQuality"
        Me.nudQuality.Size = New System.Drawing.Size(64, 20)
        Me.nudQuality.TabIndex = 3
        Me.nudQuality.Value = New Decimal(New Integer() {85, 0, 0, 0})
        '
        'grbOutput
        '
        Me.grbOutput.Text = "Export the album"
        '
        'rabOverwrite
        '
        Me.rabOverwrite.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Text = "Export"
        '
        'WebAlbumDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 390)
        Me.Controls.Add(Me.grbWebPage)
        Me.Controls.Add(Me.grbPictures)
        Me.Name = "WebAlbumDialog"
        Me.Text = "Web Album"
        Me.grbWebPage.ResumeLayout(False)
        Me.grbWebPage.PerformLayout()
        Me.grbPictures.ResumeLayout(False)
        CType(Me.nudQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

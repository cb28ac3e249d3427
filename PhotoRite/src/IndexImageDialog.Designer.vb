<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndexImageDialog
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
    Friend WithEvents grbSheet As System.Windows.Forms.GroupBox
    Friend WithEvents lblSheetSize As System.Windows.Forms.Label
    Friend WithEvents cobSheetSize As System.Windows.Forms.ComboBox
    Friend WithEvents rabLandscape As System.Windows.Forms.RadioButton
    Friend WithEvents rabPortrait As System.Windows.Forms.RadioButton
    Friend WithEvents lblThumbnailSize As System.Windows.Forms.Label
    Friend WithEvents cobThumbnailSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents grbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents lblOutputDir As System.Windows.Forms.Label
    Friend WithEvents txtOutputDir As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblPrefix As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbSheet = New System.Windows.Forms.GroupBox
        Me.lblSheetSize = New System.Windows.Forms.Label
        Me.cobSheetSize = New System.Windows.Forms.ComboBox
        Me.rabLandscape = New System.Windows.Forms.RadioButton
        Me.rabPortrait = New System.Windows.Forms.RadioButton
        Me.lblThumbnailSize = New System.Windows.Forms.Label
        Me.cobThumbnailSize = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.grbOutput = New System.Windows.Forms.GroupBox
        Me.lblOutputDir = New System.Windows.Forms.Label
        Me.txtOutputDir = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.lblPrefix = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grbSheet.SuspendLayout()
        Me.grbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbSheet
        '
        Me.grbSheet.Controls.Add(Me.lblSheetSize)
        Me.grbSheet.Controls.Add(Me.cobSheetSize)
        Me.grbSheet.Controls.Add(Me.rabLandscape)
        Me.grbSheet.Controls.Add(Me.rabPortrait)
        Me.grbSheet.Controls.Add(Me.lblThumbnailSize)
        Me.grbSheet.Controls.Add(Me.cobThumbnailSize)
        Me.grbSheet.Controls.Add(Me.lblInfo)
        Me.grbSheet.Location = New System.Drawing.Point(8, 8)
        Me.grbSheet.Name = "grbSheet"
        Me.grbSheet.Size = New System.Drawing.Size(384, 104)
        Me.grbSheet.TabIndex = 0
        Me.grbSheet.TabStop = False
        Me.grbSheet.Text = "Sheet"
        '
        'lblSheetSize
        '
        Me.lblSheetSize.Location = New System.Drawing.Point(10, 22)
        Me.lblSheetSize.Name = "lblSheetSize"
        Me.lblSheetSize.Size = New System.Drawing.Size(96, 20)
        Me.lblSheetSize.TabIndex = 0
        Me.lblSheetSize.Text = "Size (pixels):"
        '
        'cobSheetSize
        '
        Me.cobSheetSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobSheetSize.Items.AddRange(New Object() {"640 x 480", "800 x 600", "1024 x 768", "1280 x 960", "1600 x 1200", "2048 x 1536"})
        Me.cobSheetSize.Location = New System.Drawing.Point(110, 19)
        Me.cobSheetSize.Name = "cobSheetSize"
        Me.cobSheetSize.Size = New System.Drawing.Size(130, 21)
        Me.cobSheetSize.TabIndex = 1
        '
        'rabLandscape
        '
        Me.rabLandscape.Checked = True
        Me.rabLandscape.Location = New System.Drawing.Point(254, 20)
        Me.rabLandscape.Name = "rabLandscape"
        Me.rabLandscape.Size = New System.Drawing.Size(120, 20)
        Me.rabLandscape.TabIndex = 2
        Me.rabLandscape.TabStop = True
        Me.rabLandscape.Text = "Landscape"
        '
        'rabPortrait
        '
        Me.rabPortrait.Location = New System.Drawing.Point(254, 46)
        Me.rabPortrait.Name = "rabPortrait"
        Me.rabPortrait.Size = New System.Drawing.Size(120, 20)
        Me.rabPortrait.TabIndex = 3
        Me.rabPortrait.Text = "Portrait"
        '
        'lblThumbnailSize
        '
        Me.lblThumbnailSize.Location = New System.Drawing.Point(10, 50)
        Me.lblThumbnailSize.Name = "lblThumbnailSize"
        Me.lblThumbnailSize.Size = New System.Drawing.Size(96, 20)
        Me.lblThumbnailSize.TabIndex = 4
        Me.lblThumbnailSize.Text = "Thumbnails:"
        '
        'cobThumbnailSize
        '
        Me.cobThumbnailSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobThumbnailSize.Items.AddRange(New Object() {"Small (80 x 60)", "Medium (120 x 90)", "Large (160 x 120)", "Largest (200 x 150)"})
        Me.cobThumbnailSize.Location = New System.Drawing.Point(110, 47)
        Me.cobThumbnailSize.Name = "cobThumbnailSize"
        Me.cobThumbnailSize.Size = New System.Drawing.Size(130, 21)
        Me.cobThumbnailSize.TabIndex = 5
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(10, 78)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(364, 20)
        Me.lblInfo.TabIndex = 6
        Me.lblInfo.Text = ""
        '
        'grbOutput
        '
        Me.grbOutput.Controls.Add(Me.lblOutputDir)
        Me.grbOutput.Controls.Add(Me.txtOutputDir)
        Me.grbOutput.Controls.Add(Me.btnBrowse)
        Me.grbOutput.Controls.Add(Me.lblPrefix)
        Me.grbOutput.Controls.Add(Me.txtPrefix)
        Me.grbOutput.Location = New System.Drawing.Point(8, 118)
        Me.grbOutput.Name = "grbOutput"
        Me.grbOutput.Size = New System.Drawing.Size(384, 78)
        Me.grbOutput.TabIndex = 1
        Me.grbOutput.TabStop = False
        Me.grbOutput.Text = "Save the sheets"
        '
        'lblOutputDir
        '
        Me.lblOutputDir.Location = New System.Drawing.Point(10, 22)
        Me.lblOutputDir.Name = "lblOutputDir"
        Me.lblOutputDir.Size = New System.Drawing.Size(96, 20)
        Me.lblOutputDir.TabIndex = 0
        Me.lblOutputDir.Text = "Folder:"
        '
        'txtOutputDir
        '
        Me.txtOutputDir.Location = New System.Drawing.Point(110, 19)
        Me.txtOutputDir.Name = "txtOutputDir"
        Me.txtOutputDir.Size = New System.Drawing.Size(190, 20)
        Me.txtOutputDir.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(306, 17)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(68, 24)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse..."
        '
        'lblPrefix
        '
        Me.lblPrefix.Location = New System.Drawing.Point(10, 50)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(96, 20)
        Me.lblPrefix.TabIndex = 3
        Me.lblPrefix.Text = "File name prefix:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(110, 47)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(130, 20)
        Me.txtPrefix.TabIndex = 4
        Me.txtPrefix.Text = "Index"
        '
        'btnOK
        '
        Me.btnOK.Enabled = False
        Me.btnOK.Location = New System.Drawing.Point(236, 206)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(317, 206)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'IndexImageDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 240)
        Me.Controls.Add(Me.grbSheet)
        Me.Controls.Add(Me.grbOutput)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IndexImageDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Thumbnail Index"
        Me.grbSheet.ResumeLayout(False)
        Me.grbOutput.ResumeLayout(False)
        Me.grbOutput.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

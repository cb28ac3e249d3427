<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchPhotoDialog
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
    Friend WithEvents palBottom As System.Windows.Forms.Panel
    Friend WithEvents grbOutput As System.Windows.Forms.GroupBox
    Friend WithEvents rabOverwrite As System.Windows.Forms.RadioButton
    Friend WithEvents rabAnotherDir As System.Windows.Forms.RadioButton
    Friend WithEvents txtOutputDir As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.palBottom = New System.Windows.Forms.Panel
        Me.grbOutput = New System.Windows.Forms.GroupBox
        Me.rabOverwrite = New System.Windows.Forms.RadioButton
        Me.rabAnotherDir = New System.Windows.Forms.RadioButton
        Me.txtOutputDir = New System.Windows.Forms.TextBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.palBottom.SuspendLayout()
        Me.grbOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'palBottom
        '
        Me.palBottom.Controls.Add(Me.grbOutput)
        Me.palBottom.Controls.Add(Me.btnOK)
        Me.palBottom.Controls.Add(Me.btnCancel)
        Me.palBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.palBottom.Location = New System.Drawing.Point(0, 0)
        Me.palBottom.Name = "palBottom"
        Me.palBottom.Size = New System.Drawing.Size(400, 112)
        Me.palBottom.TabIndex = 90
        '
        'grbOutput
        '
        Me.grbOutput.Controls.Add(Me.rabOverwrite)
        Me.grbOutput.Controls.Add(Me.rabAnotherDir)
        Me.grbOutput.Controls.Add(Me.txtOutputDir)
        Me.grbOutput.Controls.Add(Me.btnBrowse)
        Me.grbOutput.Location = New System.Drawing.Point(8, 4)
        Me.grbOutput.Name = "grbOutput"
        Me.grbOutput.Size = New System.Drawing.Size(384, 70)
        Me.grbOutput.TabIndex = 0
        Me.grbOutput.TabStop = False
        Me.grbOutput.Text = "Save the photos"
        '
        'rabOverwrite
        '
        Me.rabOverwrite.Checked = True
        Me.rabOverwrite.Location = New System.Drawing.Point(10, 18)
        Me.rabOverwrite.Name = "rabOverwrite"
        Me.rabOverwrite.Size = New System.Drawing.Size(360, 20)
        Me.rabOverwrite.TabIndex = 0
        Me.rabOverwrite.TabStop = True
        Me.rabOverwrite.Text = "Over the original photos"
        '
        'rabAnotherDir
        '
        Me.rabAnotherDir.Location = New System.Drawing.Point(10, 42)
        Me.rabAnotherDir.Name = "rabAnotherDir"
        Me.rabAnotherDir.Size = New System.Drawing.Size(112, 20)
        Me.rabAnotherDir.TabIndex = 1
        Me.rabAnotherDir.Text = "Into this folder:"
        '
        'txtOutputDir
        '
        Me.txtOutputDir.Location = New System.Drawing.Point(124, 41)
        Me.txtOutputDir.Name = "txtOutputDir"
        Me.txtOutputDir.Size = New System.Drawing.Size(172, 20)
        Me.txtOutputDir.TabIndex = 2
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(302, 39)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(72, 24)
        Me.btnBrowse.TabIndex = 3
        Me.btnBrowse.Text = "Browse..."
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(236, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(317, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'BatchPhotoDialog
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 112)
        Me.Controls.Add(Me.palBottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BatchPhotoDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.grbOutput.ResumeLayout(False)
        Me.grbOutput.PerformLayout()
        Me.palBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

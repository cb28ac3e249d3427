<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DropShadowMoreDlg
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
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents cpbColor As ComLib.CustomControl.ColorPickerButton
    Friend WithEvents lblTrans As System.Windows.Forms.Label
    Friend WithEvents nudTrans As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblXOffset As System.Windows.Forms.Label
    Friend WithEvents nudXOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblYOffset As System.Windows.Forms.Label
    Friend WithEvents nudYOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblColor = New System.Windows.Forms.Label
        Me.cpbColor = New ComLib.CustomControl.ColorPickerButton
        Me.lblTrans = New System.Windows.Forms.Label
        Me.nudTrans = New System.Windows.Forms.NumericUpDown
        Me.lblXOffset = New System.Windows.Forms.Label
        Me.nudXOffset = New System.Windows.Forms.NumericUpDown
        Me.lblYOffset = New System.Windows.Forms.Label
        Me.nudYOffset = New System.Windows.Forms.NumericUpDown
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        CType(Me.nudTrans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudXOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudYOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(12, 18)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(110, 20)
        Me.lblColor.TabIndex = 0
        Me.lblColor.Text = "Shadow colour:"
        '
        'cpbColor
        '
        Me.cpbColor.Location = New System.Drawing.Point(130, 14)
        Me.cpbColor.Name = "cpbColor"
        Me.cpbColor.SelectedColor = System.Drawing.Color.Black
        Me.cpbColor.Size = New System.Drawing.Size(53, 28)
        Me.cpbColor.TabIndex = 1
        '
        'lblTrans
        '
        Me.lblTrans.Location = New System.Drawing.Point(12, 52)
        Me.lblTrans.Name = "lblTrans"
        Me.lblTrans.Size = New System.Drawing.Size(110, 20)
        Me.lblTrans.TabIndex = 2
        Me.lblTrans.Text = "Opacity (1-100):"
        '
        'nudTrans
        '
        Me.nudTrans.Location = New System.Drawing.Point(130, 50)
        Me.nudTrans.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTrans.Name = "nudTrans"
        Me.nudTrans.Size = New System.Drawing.Size(70, 20)
        Me.nudTrans.TabIndex = 3
        Me.nudTrans.Value = New Decimal(New Integer() {65, 0, 0, 0})
        '
        'lblXOffset
        '
        Me.lblXOffset.Location = New System.Drawing.Point(12, 82)
        Me.lblXOffset.Name = "lblXOffset"
        Me.lblXOffset.Size = New System.Drawing.Size(110, 20)
        Me.lblXOffset.TabIndex = 4
        Me.lblXOffset.Text = "Right (pixels):"
        '
        'nudXOffset
        '
        Me.nudXOffset.Location = New System.Drawing.Point(130, 80)
        Me.nudXOffset.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudXOffset.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudXOffset.Name = "nudXOffset"
        Me.nudXOffset.Size = New System.Drawing.Size(70, 20)
        Me.nudXOffset.TabIndex = 5
        Me.nudXOffset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblYOffset
        '
        Me.lblYOffset.Location = New System.Drawing.Point(12, 112)
        Me.lblYOffset.Name = "lblYOffset"
        Me.lblYOffset.Size = New System.Drawing.Size(110, 20)
        Me.lblYOffset.TabIndex = 6
        Me.lblYOffset.Text = "Down (pixels):"
        '
        'nudYOffset
        '
        Me.nudYOffset.Location = New System.Drawing.Point(130, 110)
        Me.nudYOffset.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudYOffset.Minimum = New Decimal(New Integer() {50, 0, 0, -2147483648})
        Me.nudYOffset.Name = "nudYOffset"
        Me.nudYOffset.Size = New System.Drawing.Size(70, 20)
        Me.nudYOffset.TabIndex = 7
        Me.nudYOffset.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(56, 150)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 24)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(137, 150)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 24)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'DropShadowMoreDlg
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(224, 186)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.cpbColor)
        Me.Controls.Add(Me.lblTrans)
        Me.Controls.Add(Me.nudTrans)
        Me.Controls.Add(Me.lblXOffset)
        Me.Controls.Add(Me.nudXOffset)
        Me.Controls.Add(Me.lblYOffset)
        Me.Controls.Add(Me.nudYOffset)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DropShadowMoreDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Drop Shadow"
        CType(Me.nudTrans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudXOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudYOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchRotateFlipDialog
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
    Friend WithEvents grbAction As System.Windows.Forms.GroupBox
    Friend WithEvents rab90CW As System.Windows.Forms.RadioButton
    Friend WithEvents rab90CCW As System.Windows.Forms.RadioButton
    Friend WithEvents rab180 As System.Windows.Forms.RadioButton
    Friend WithEvents rabFlipH As System.Windows.Forms.RadioButton
    Friend WithEvents rabFlipV As System.Windows.Forms.RadioButton
    Friend WithEvents rabAuto As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.grbAction = New System.Windows.Forms.GroupBox
        Me.rab90CW = New System.Windows.Forms.RadioButton
        Me.rab90CCW = New System.Windows.Forms.RadioButton
        Me.rab180 = New System.Windows.Forms.RadioButton
        Me.rabFlipH = New System.Windows.Forms.RadioButton
        Me.rabFlipV = New System.Windows.Forms.RadioButton
        Me.rabAuto = New System.Windows.Forms.RadioButton
        Me.grbAction.SuspendLayout()
        Me.SuspendLayout()
        '
        'grbAction
        '
        Me.grbAction.Controls.Add(Me.rab90CW)
        Me.grbAction.Controls.Add(Me.rab90CCW)
        Me.grbAction.Controls.Add(Me.rab180)
        Me.grbAction.Controls.Add(Me.rabFlipH)
        Me.grbAction.Controls.Add(Me.rabFlipV)
        Me.grbAction.Controls.Add(Me.rabAuto)
        Me.grbAction.Location = New System.Drawing.Point(8, 8)
        Me.grbAction.Name = "grbAction"
        Me.grbAction.Size = New System.Drawing.Size(384, 168)
        Me.grbAction.TabIndex = 0
        Me.grbAction.TabStop = False
        Me.grbAction.Text = "Turn each photo"
        '
        'rab90CW
        '
        Me.rab90CW.Location = New System.Drawing.Point(12, 20)
        Me.rab90CW.Name = "rab90CW"
        Me.rab90CW.Size = New System.Drawing.Size(360, 20)
        Me.rab90CW.TabIndex = 0
        Me.rab90CW.Text = "Rotate 90° clockwise"
        '
        'rab90CCW
        '
        Me.rab90CCW.Location = New System.Drawing.Point(12, 44)
        Me.rab90CCW.Name = "rab90CCW"
        Me.rab90CCW.Size = New System.Drawing.Size(360, 20)
        Me.rab90CCW.TabIndex = 1
        Me.rab90CCW.Text = "Rotate 90° anticlockwise"
        '
        'rab180
        '
        Me.rab180.Location = New System.Drawing.Point(12, 68)
        Me.rab180.Name = "rab180"
        Me.rab180.Size = New System.Drawing.Size(360, 20)
        Me.rab180.TabIndex = 2
        Me.rab180.Text = "Rotate 180°"
        '
        'rabFlipH
        '
        Me.rabFlipH.Location = New System.Drawing.Point(12, 92)
        Me.rabFlipH.Name = "rabFlipH"
        Me.rabFlipH.Size = New System.Drawing.Size(360, 20)
        Me.rabFlipH.TabIndex = 3
        Me.rabFlipH.Text = "Flip horizontally (mirror left and right)"
        '
        'rabFlipV
        '
        Me.rabFlipV.Location = New System.Drawing.Point(12, 116)
        Me.rabFlipV.Name = "rabFlipV"
        Me.rabFlipV.Size = New System.Drawing.Size(360, 20)
        Me.rabFlipV.TabIndex = 4
        Me.rabFlipV.Text = "Flip vertically (upside down)"
        '
        'rabAuto
        '
        Me.rabAuto.Location = New System.Drawing.Point(12, 140)
        Me.rabAuto.Name = "rabAuto"
        Me.rabAuto.Size = New System.Drawing.Size(360, 20)
        Me.rabAuto.TabIndex = 5
        Me.rabAuto.Text = "Turn upright by the camera's orientation (EXIF)"
        '
        'BatchRotateFlipDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 296)
        Me.Controls.Add(Me.grbAction)
        Me.Name = "BatchRotateFlipDialog"
        Me.Text = "Batch Rotate and Flip"
        Me.grbAction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchAutoFixDialog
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
    Friend WithEvents lblInfo As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblInfo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(376, 44)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "The exposure and colour of each photo are fixed automatically. The fixed photos are saved into the folder below; the originals stay as they are."
        '
        'grbOutput
        '
        Me.grbOutput.Text = "Save the fixed photos"
        '
        'rabOverwrite
        '
        Me.rabOverwrite.Visible = False
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnOK.Text = "Start"
        '
        'BatchAutoFixDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 176)
        Me.Controls.Add(Me.lblInfo)
        Me.Name = "BatchAutoFixDialog"
        Me.Text = "Auto Fix"
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MetaDataDialog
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
    Friend WithEvents lsbExif As ComLib.CustomControl.ExifListBox
    Friend WithEvents palBottom As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lsbExif = New ComLib.CustomControl.ExifListBox
        Me.palBottom = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.palBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsbExif
        '
        Me.lsbExif.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbExif.IntegralHeight = False
        Me.lsbExif.Location = New System.Drawing.Point(0, 0)
        Me.lsbExif.Name = "lsbExif"
        Me.lsbExif.Size = New System.Drawing.Size(320, 380)
        Me.lsbExif.TabIndex = 0
        '
        'palBottom
        '
        Me.palBottom.Controls.Add(Me.btnClose)
        Me.palBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.palBottom.Location = New System.Drawing.Point(0, 380)
        Me.palBottom.Name = "palBottom"
        Me.palBottom.Size = New System.Drawing.Size(320, 40)
        Me.palBottom.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(237, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        '
        'MetaDataDialog
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(320, 420)
        Me.Controls.Add(Me.lsbExif)
        Me.Controls.Add(Me.palBottom)
        Me.MinimizeBox = False
        Me.Name = "MetaDataDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Photo Properties"
        Me.palBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

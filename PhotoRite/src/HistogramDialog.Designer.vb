<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HistogramDialog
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
    Friend WithEvents lblChannel As System.Windows.Forms.Label
    Friend WithEvents cobChannel As System.Windows.Forms.ComboBox
    Friend WithEvents picHistogram As System.Windows.Forms.PictureBox
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblChannel = New System.Windows.Forms.Label
        Me.cobChannel = New System.Windows.Forms.ComboBox
        Me.picHistogram = New System.Windows.Forms.PictureBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.picHistogram, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblChannel
        '
        Me.lblChannel.Location = New System.Drawing.Point(12, 15)
        Me.lblChannel.Name = "lblChannel"
        Me.lblChannel.Size = New System.Drawing.Size(64, 20)
        Me.lblChannel.TabIndex = 0
        Me.lblChannel.Text = "Channel:"
        '
        'cobChannel
        '
        Me.cobChannel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobChannel.Items.AddRange(New Object() {"RGB", "Red", "Green", "Blue", "Luminosity"})
        Me.cobChannel.Location = New System.Drawing.Point(80, 12)
        Me.cobChannel.Name = "cobChannel"
        Me.cobChannel.Size = New System.Drawing.Size(120, 21)
        Me.cobChannel.TabIndex = 1
        '
        'picHistogram
        '
        Me.picHistogram.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHistogram.Location = New System.Drawing.Point(12, 44)
        Me.picHistogram.Name = "picHistogram"
        Me.picHistogram.Size = New System.Drawing.Size(266, 122)
        Me.picHistogram.TabIndex = 2
        Me.picHistogram.TabStop = False
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(12, 176)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(180, 20)
        Me.lblSize.TabIndex = 3
        Me.lblSize.Text = ""
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(203, 172)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 24)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "Close"
        '
        'HistogramDialog
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(290, 208)
        Me.Controls.Add(Me.lblChannel)
        Me.Controls.Add(Me.cobChannel)
        Me.Controls.Add(Me.picHistogram)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HistogramDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Histogram"
        CType(Me.picHistogram, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

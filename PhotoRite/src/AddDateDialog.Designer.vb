<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddDateDialog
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
    Friend WithEvents chkDate As System.Windows.Forms.CheckBox
    Friend WithEvents cobDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents chkTime As System.Windows.Forms.CheckBox
    Friend WithEvents lblTimeFormat As System.Windows.Forms.Label
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents btnColor As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkApplyAll As System.Windows.Forms.CheckBox
    Friend WithEvents picPreview As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkDate = New System.Windows.Forms.CheckBox
        Me.cobDateFormat = New System.Windows.Forms.ComboBox
        Me.chkTime = New System.Windows.Forms.CheckBox
        Me.lblTimeFormat = New System.Windows.Forms.Label
        Me.lblColor = New System.Windows.Forms.Label
        Me.btnColor = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.chkApplyAll = New System.Windows.Forms.CheckBox
        Me.picPreview = New System.Windows.Forms.PictureBox
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDate
        '
        Me.chkDate.Checked = True
        Me.chkDate.Location = New System.Drawing.Point(12, 12)
        Me.chkDate.Name = "chkDate"
        Me.chkDate.Size = New System.Drawing.Size(64, 20)
        Me.chkDate.TabIndex = 0
        Me.chkDate.Text = "Date"
        '
        'cobDateFormat
        '
        Me.cobDateFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobDateFormat.Items.AddRange(New Object() {"2008/12/31", "31/12/2008", "12/31/2008", "31 Dec 2008", "Dec 31, 2008"})
        Me.cobDateFormat.Location = New System.Drawing.Point(96, 11)
        Me.cobDateFormat.Name = "cobDateFormat"
        Me.cobDateFormat.Size = New System.Drawing.Size(140, 21)
        Me.cobDateFormat.TabIndex = 1
        '
        'chkTime
        '
        Me.chkTime.Location = New System.Drawing.Point(12, 40)
        Me.chkTime.Name = "chkTime"
        Me.chkTime.Size = New System.Drawing.Size(64, 20)
        Me.chkTime.TabIndex = 2
        Me.chkTime.Text = "Time"
        '
        'lblTimeFormat
        '
        Me.lblTimeFormat.Location = New System.Drawing.Point(96, 42)
        Me.lblTimeFormat.Name = "lblTimeFormat"
        Me.lblTimeFormat.Size = New System.Drawing.Size(140, 18)
        Me.lblTimeFormat.TabIndex = 3
        Me.lblTimeFormat.Text = "23:59 (24-hour clock)"
        '
        'lblColor
        '
        Me.lblColor.Location = New System.Drawing.Point(12, 70)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(80, 18)
        Me.lblColor.TabIndex = 4
        Me.lblColor.Text = "Colour:"
        '
        'btnColor
        '
        Me.btnColor.BackColor = System.Drawing.Color.Orange
        Me.btnColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnColor.Location = New System.Drawing.Point(96, 66)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(60, 24)
        Me.btnColor.TabIndex = 5
        Me.btnColor.UseVisualStyleBackColor = False
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(12, 100)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(80, 18)
        Me.lblDate.TabIndex = 6
        Me.lblDate.Text = "Date to use:"
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "yyyy/MM/dd HH:mm"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(96, 97)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(140, 20)
        Me.dtpDate.TabIndex = 7
        '
        'chkApplyAll
        '
        Me.chkApplyAll.Location = New System.Drawing.Point(12, 126)
        Me.chkApplyAll.Name = "chkApplyAll"
        Me.chkApplyAll.Size = New System.Drawing.Size(380, 20)
        Me.chkApplyAll.TabIndex = 8
        Me.chkApplyAll.Text = "Use it for every photo, not only those without a date taken"
        '
        'picPreview
        '
        Me.picPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPreview.Location = New System.Drawing.Point(252, 12)
        Me.picPreview.Name = "picPreview"
        Me.picPreview.Size = New System.Drawing.Size(136, 106)
        Me.picPreview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPreview.TabIndex = 9
        Me.picPreview.TabStop = False
        '
        'AddDateDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 266)
        Me.Controls.Add(Me.chkDate)
        Me.Controls.Add(Me.cobDateFormat)
        Me.Controls.Add(Me.chkTime)
        Me.Controls.Add(Me.lblTimeFormat)
        Me.Controls.Add(Me.lblColor)
        Me.Controls.Add(Me.btnColor)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.chkApplyAll)
        Me.Controls.Add(Me.picPreview)
        Me.Name = "AddDateDialog"
        Me.Text = "Add Date"
        CType(Me.picPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileRenamingDialog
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
    Friend WithEvents chkPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents chkSuffix As System.Windows.Forms.CheckBox
    Friend WithEvents txtSuffix As System.Windows.Forms.TextBox
    Friend WithEvents chkNumbering As System.Windows.Forms.CheckBox
    Friend WithEvents lblDigits As System.Windows.Forms.Label
    Friend WithEvents nudDigits As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents nudStart As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblOrdering As System.Windows.Forms.Label
    Friend WithEvents cobOrdering As System.Windows.Forms.ComboBox
    Friend WithEvents lsvNames As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNewName As System.Windows.Forms.ColumnHeader

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.chkPrefix = New System.Windows.Forms.CheckBox
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.chkSuffix = New System.Windows.Forms.CheckBox
        Me.txtSuffix = New System.Windows.Forms.TextBox
        Me.chkNumbering = New System.Windows.Forms.CheckBox
        Me.lblDigits = New System.Windows.Forms.Label
        Me.nudDigits = New System.Windows.Forms.NumericUpDown
        Me.lblStart = New System.Windows.Forms.Label
        Me.nudStart = New System.Windows.Forms.NumericUpDown
        Me.lblOrdering = New System.Windows.Forms.Label
        Me.cobOrdering = New System.Windows.Forms.ComboBox
        Me.lsvNames = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colNewName = New System.Windows.Forms.ColumnHeader
        CType(Me.nudDigits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkPrefix
        '
        Me.chkPrefix.Location = New System.Drawing.Point(12, 12)
        Me.chkPrefix.Name = "chkPrefix"
        Me.chkPrefix.Size = New System.Drawing.Size(80, 20)
        Me.chkPrefix.TabIndex = 0
        Me.chkPrefix.Text = "Prefix:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(96, 12)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(140, 20)
        Me.txtPrefix.TabIndex = 1
        '
        'chkSuffix
        '
        Me.chkSuffix.Location = New System.Drawing.Point(12, 40)
        Me.chkSuffix.Name = "chkSuffix"
        Me.chkSuffix.Size = New System.Drawing.Size(80, 20)
        Me.chkSuffix.TabIndex = 2
        Me.chkSuffix.Text = "Suffix:"
        '
        'txtSuffix
        '
        Me.txtSuffix.Location = New System.Drawing.Point(96, 40)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(140, 20)
        Me.txtSuffix.TabIndex = 3
        '
        'chkNumbering
        '
        Me.chkNumbering.Location = New System.Drawing.Point(12, 68)
        Me.chkNumbering.Name = "chkNumbering"
        Me.chkNumbering.Size = New System.Drawing.Size(80, 20)
        Me.chkNumbering.TabIndex = 4
        Me.chkNumbering.Text = "Number:"
        '
        'lblDigits
        '
        Me.lblDigits.Location = New System.Drawing.Point(96, 70)
        Me.lblDigits.Name = "lblDigits"
        Me.lblDigits.Size = New System.Drawing.Size(44, 18)
        Me.lblDigits.TabIndex = 5
        Me.lblDigits.Text = "digits"
        '
        'nudDigits
        '
        Me.nudDigits.Location = New System.Drawing.Point(140, 68)
        Me.nudDigits.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudDigits.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDigits.Name = "nudDigits"
        Me.nudDigits.Size = New System.Drawing.Size(44, 20)
        Me.nudDigits.TabIndex = 6
        Me.nudDigits.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'lblStart
        '
        Me.lblStart.Location = New System.Drawing.Point(196, 70)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(40, 18)
        Me.lblStart.TabIndex = 7
        Me.lblStart.Text = "from"
        '
        'nudStart
        '
        Me.nudStart.Location = New System.Drawing.Point(236, 68)
        Me.nudStart.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.nudStart.Name = "nudStart"
        Me.nudStart.Size = New System.Drawing.Size(72, 20)
        Me.nudStart.TabIndex = 8
        Me.nudStart.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblOrdering
        '
        Me.lblOrdering.Location = New System.Drawing.Point(12, 98)
        Me.lblOrdering.Name = "lblOrdering"
        Me.lblOrdering.Size = New System.Drawing.Size(80, 18)
        Me.lblOrdering.TabIndex = 9
        Me.lblOrdering.Text = "In order of:"
        '
        'cobOrdering
        '
        Me.cobOrdering.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobOrdering.Items.AddRange(New Object() {"File name", "Date modified", "The list"})
        Me.cobOrdering.Location = New System.Drawing.Point(96, 96)
        Me.cobOrdering.Name = "cobOrdering"
        Me.cobOrdering.Size = New System.Drawing.Size(140, 21)
        Me.cobOrdering.TabIndex = 10
        '
        'lsvNames
        '
        Me.lsvNames.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colNewName})
        Me.lsvNames.FullRowSelect = True
        Me.lsvNames.Location = New System.Drawing.Point(12, 128)
        Me.lsvNames.Name = "lsvNames"
        Me.lsvNames.Size = New System.Drawing.Size(376, 150)
        Me.lsvNames.TabIndex = 11
        Me.lsvNames.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 180
        '
        'colNewName
        '
        Me.colNewName.Text = "New name"
        Me.colNewName.Width = 180
        '
        'grbOutput
        '
        Me.grbOutput.Visible = False
        '
        'palBottom
        '
        Me.palBottom.Size = New System.Drawing.Size(400, 40)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(236, 8)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(317, 8)
        '
        'FileRenamingDialog
        '
        Me.ClientSize = New System.Drawing.Size(400, 330)
        Me.Controls.Add(Me.chkPrefix)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.chkSuffix)
        Me.Controls.Add(Me.txtSuffix)
        Me.Controls.Add(Me.chkNumbering)
        Me.Controls.Add(Me.lblDigits)
        Me.Controls.Add(Me.nudDigits)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.nudStart)
        Me.Controls.Add(Me.lblOrdering)
        Me.Controls.Add(Me.cobOrdering)
        Me.Controls.Add(Me.lsvNames)
        Me.Name = "FileRenamingDialog"
        Me.Text = "Rename Files"
        CType(Me.nudDigits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

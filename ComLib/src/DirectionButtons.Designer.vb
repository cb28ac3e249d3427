Partial Class DirectionButtons
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    Friend WithEvents skinRenderer1 As Skybound.FreeStyle.SkinRenderer
    Friend WithEvents chk6 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents imlDirectionBtn As System.Windows.Forms.ImageList

    'Required by the Control Base Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        Try
            MyBase.Dispose(disposing)
        Catch
        End Try
    End Sub

    Friend WithEvents chk5 As System.Windows.Forms.CheckBox
    Friend WithEvents chk8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk7 As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DirectionButtons))
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.imlDirectionBtn = New System.Windows.Forms.ImageList(Me.components)
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.chk3 = New System.Windows.Forms.CheckBox
        Me.chk6 = New System.Windows.Forms.CheckBox
        Me.chk5 = New System.Windows.Forms.CheckBox
        Me.chk4 = New System.Windows.Forms.CheckBox
        Me.chk9 = New System.Windows.Forms.CheckBox
        Me.chk8 = New System.Windows.Forms.CheckBox
        Me.chk7 = New System.Windows.Forms.CheckBox
        Me.skinRenderer1 = New Skybound.FreeStyle.SkinRenderer(Me.components)
        Me.SuspendLayout()
        '
        'chk1
        '
        Me.chk1.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk1.ImageIndex = 0
        Me.chk1.ImageList = Me.imlDirectionBtn
        Me.chk1.Location = New System.Drawing.Point(2, 2)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(26, 24)
        Me.chk1.TabIndex = 0
        Me.skinRenderer1.AssignTo(Me.chk1)
        '
        'imlDirectionBtn
        '
        Me.imlDirectionBtn.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlDirectionBtn.ImageStream = CType(resources.GetObject("imlDirectionBtn.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlDirectionBtn.TransparentColor = System.Drawing.SystemColors.Control
        '
        'chk2
        '
        Me.chk2.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk2.ImageIndex = 1
        Me.chk2.ImageList = Me.imlDirectionBtn
        Me.chk2.Location = New System.Drawing.Point(26, 2)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(26, 24)
        Me.chk2.TabIndex = 1
        Me.skinRenderer1.AssignTo(Me.chk2)
        '
        'chk3
        '
        Me.chk3.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk3.ImageIndex = 2
        Me.chk3.ImageList = Me.imlDirectionBtn
        Me.chk3.Location = New System.Drawing.Point(50, 2)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(26, 24)
        Me.chk3.TabIndex = 2
        Me.skinRenderer1.AssignTo(Me.chk3)
        '
        'chk6
        '
        Me.chk6.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk6.ImageIndex = 5
        Me.chk6.ImageList = Me.imlDirectionBtn
        Me.chk6.Location = New System.Drawing.Point(50, 25)
        Me.chk6.Name = "chk6"
        Me.chk6.Size = New System.Drawing.Size(26, 24)
        Me.chk6.TabIndex = 5
        Me.skinRenderer1.AssignTo(Me.chk6)
        '
        'chk5
        '
        Me.chk5.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk5.ImageIndex = 4
        Me.chk5.ImageList = Me.imlDirectionBtn
        Me.chk5.Location = New System.Drawing.Point(26, 25)
        Me.chk5.Name = "chk5"
        Me.chk5.Size = New System.Drawing.Size(26, 24)
        Me.chk5.TabIndex = 4
        Me.skinRenderer1.AssignTo(Me.chk5)
        '
        'chk4
        '
        Me.chk4.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk4.ImageIndex = 3
        Me.chk4.ImageList = Me.imlDirectionBtn
        Me.chk4.Location = New System.Drawing.Point(2, 26)
        Me.chk4.Name = "chk4"
        Me.chk4.Size = New System.Drawing.Size(26, 24)
        Me.chk4.TabIndex = 3
        Me.skinRenderer1.AssignTo(Me.chk4)
        '
        'chk9
        '
        Me.chk9.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk9.ImageIndex = 8
        Me.chk9.ImageList = Me.imlDirectionBtn
        Me.chk9.Location = New System.Drawing.Point(50, 50)
        Me.chk9.Name = "chk9"
        Me.chk9.Size = New System.Drawing.Size(26, 24)
        Me.chk9.TabIndex = 8
        Me.skinRenderer1.AssignTo(Me.chk9)
        '
        'chk8
        '
        Me.chk8.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chk8.ImageIndex = 7
        Me.chk8.ImageList = Me.imlDirectionBtn
        Me.chk8.Location = New System.Drawing.Point(26, 50)
        Me.chk8.Name = "chk8"
        Me.chk8.Size = New System.Drawing.Size(26, 24)
        Me.chk8.TabIndex = 7
        Me.skinRenderer1.AssignTo(Me.chk8)
        '
        'chk7
        '
        Me.chk7.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk7.ImageIndex = 6
        Me.chk7.ImageList = Me.imlDirectionBtn
        Me.chk7.Location = New System.Drawing.Point(2, 50)
        Me.chk7.Name = "chk7"
        Me.chk7.Size = New System.Drawing.Size(26, 24)
        Me.chk7.TabIndex = 6
        Me.skinRenderer1.AssignTo(Me.chk7)
        '
        'skinRenderer1
        '
        Me.skinRenderer1.Skin = Skybound.FreeStyle.Skinning.Skin.Load(CType(Me, System.ComponentModel.IComponent), "ComLib.RalleTor")
        '
        'DirectionButtons
        '
        Me.CausesValidation = False
        Me.Controls.Add(Me.chk9)
        Me.Controls.Add(Me.chk8)
        Me.Controls.Add(Me.chk7)
        Me.Controls.Add(Me.chk6)
        Me.Controls.Add(Me.chk5)
        Me.Controls.Add(Me.chk4)
        Me.Controls.Add(Me.chk3)
        Me.Controls.Add(Me.chk2)
        Me.Controls.Add(Me.chk1)
        Me.Name = "DirectionButtons"
        Me.Size = New System.Drawing.Size(78, 76)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

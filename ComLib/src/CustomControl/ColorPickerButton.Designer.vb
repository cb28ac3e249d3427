Imports Skybound.FreeStyle

Namespace CustomControl

    Partial Class ColorPickerButton
        Inherits UserControl

#Region " Designer Definitions "

        Friend WithEvents lblColor As System.Windows.Forms.Label
        Friend WithEvents cmdColor As System.Windows.Forms.Button
        Friend WithEvents skinRenderer1 As Skybound.FreeStyle.SkinRenderer

        Friend WithEvents lblArrow1 As System.Windows.Forms.Label
        Friend WithEvents lblArrow2 As System.Windows.Forms.Label
        Friend WithEvents lblArrow3 As System.Windows.Forms.Label
        Friend WithEvents lblArrow4 As System.Windows.Forms.Label
        Private components As System.ComponentModel.IContainer
#End Region

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

#Region " Designer "
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Me.lblColor = New System.Windows.Forms.Label
            Me.cmdColor = New System.Windows.Forms.Button
            Me.skinRenderer1 = New Skybound.FreeStyle.SkinRenderer(Me.components)
            Me.lblArrow1 = New System.Windows.Forms.Label
            Me.lblArrow2 = New System.Windows.Forms.Label
            Me.lblArrow3 = New System.Windows.Forms.Label
            Me.lblArrow4 = New System.Windows.Forms.Label
            Me.SuspendLayout()

            '
            'lblColor
            '
            Me.lblColor.BackColor = System.Drawing.SystemColors.ControlDark
            Me.lblColor.Location = New System.Drawing.Point(10, 8)
            Me.lblColor.Name = "lblColor"
            Me.lblColor.Size = New System.Drawing.Size(22, 12)
            Me.lblColor.TabIndex = 9
            Me.lblColor.Tag = "0"
            '
            'cmdColor
            '
            Me.cmdColor.Location = New System.Drawing.Point(2, 2)
            Me.cmdColor.Name = "cmdColor"
            Me.cmdColor.Size = New System.Drawing.Size(49, 24)
            Me.cmdColor.TabIndex = 8
            skinRenderer1.AssignTo(Me.cmdColor)

            skinRenderer1.Skin = Skybound.FreeStyle.Skinning.Skin.Load(Me, "ComLib.RalleTor")

            '
            'lblArrow1
            '
            Me.lblArrow1.BackColor = System.Drawing.Color.Black
            Me.lblArrow1.Location = New System.Drawing.Point(36, 12)
            Me.lblArrow1.Name = "lblArrow1"
            Me.lblArrow1.Size = New System.Drawing.Size(7, 1)
            Me.lblArrow1.TabIndex = 10
            Me.lblArrow1.Text = "Label1"
            '
            'lblArrow2
            '
            Me.lblArrow2.BackColor = System.Drawing.Color.Black
            Me.lblArrow2.Location = New System.Drawing.Point(37, 13)
            Me.lblArrow2.Name = "lblArrow2"
            Me.lblArrow2.Size = New System.Drawing.Size(5, 1)
            Me.lblArrow2.TabIndex = 11
            Me.lblArrow2.Text = "Label2"
            '
            'lblArrow3
            '
            Me.lblArrow3.BackColor = System.Drawing.Color.Black
            Me.lblArrow3.Location = New System.Drawing.Point(38, 14)
            Me.lblArrow3.Name = "lblArrow3"
            Me.lblArrow3.Size = New System.Drawing.Size(3, 1)
            Me.lblArrow3.TabIndex = 12
            Me.lblArrow3.Text = "Label3"
            '
            'lblArrow4
            '
            Me.lblArrow4.BackColor = System.Drawing.Color.Black
            Me.lblArrow4.Location = New System.Drawing.Point(39, 15)
            Me.lblArrow4.Name = "lblArrow4"
            Me.lblArrow4.Size = New System.Drawing.Size(1, 1)
            Me.lblArrow4.TabIndex = 13
            Me.lblArrow4.Text = "Label4"
            Me.Controls.Add(Me.lblArrow4)
            Me.Controls.Add(Me.lblArrow3)
            Me.Controls.Add(Me.lblArrow2)
            Me.Controls.Add(Me.lblArrow1)
            Me.Controls.Add(Me.lblColor)
            Me.Controls.Add(Me.cmdColor)
            '
            'ColorPickerButton
            '
            Me.Name = "ColorPickerButton"
            Me.Size = New System.Drawing.Size(54, 28)
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace

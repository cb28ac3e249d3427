Namespace CustomControl

    Partial Class PCImagePanel
        Inherits System.Windows.Forms.Panel

        Friend WithEvents DummyLabel As System.Windows.Forms.Label

        Private Sub InitializeComponent()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PCImagePanel))
            '
            'DummyLabel
            '
            Me.DummyLabel = New System.Windows.Forms.Label()
            Me.DummyLabel.Image = CType(resources.GetObject("DummyLabel.Image"), System.Drawing.Bitmap)
            Me.DummyLabel.Location = New System.Drawing.Point(17, 17)
            Me.DummyLabel.Name = "DummyLabel"
            Me.DummyLabel.TabIndex = 0
        End Sub

    End Class
End Namespace

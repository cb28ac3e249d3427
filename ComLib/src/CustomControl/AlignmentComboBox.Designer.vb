Namespace CustomControl

    Partial Class AlignmentComboBox
        Inherits ComboBox

        Private components As System.ComponentModel.IContainer
        Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AlignmentComboBox))
            Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
            '
            'ImageList1
            '
            Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
            Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
            Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageList1.TransparentColor = System.Drawing.Color.Silver
        End Sub

    End Class

End Namespace

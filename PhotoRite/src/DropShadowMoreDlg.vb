''' <summary>
''' The drop shadow of the caption: its colour, how solid it is (1 faint to 100 solid, as
''' ImageProcessor.Caption reads dsTrans) and how far it lies from the text. The main window sets
''' the four values before showing the dialog and reads them back on OK.
''' </summary>
Public Class DropShadowMoreDlg

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Property DSColor() As Color
        Get
            Return cpbColor.SelectedColor
        End Get
        Set(ByVal value As Color)
            cpbColor.SelectedColor = value
        End Set
    End Property

    Public Property DSTrans() As Integer
        Get
            Return CInt(nudTrans.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudTrans, value)
        End Set
    End Property

    Public Property DSXOffset() As Integer
        Get
            Return CInt(nudXOffset.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudXOffset, value)
        End Set
    End Property

    Public Property DSYOffset() As Integer
        Get
            Return CInt(nudYOffset.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudYOffset, value)
        End Set
    End Property

    ''' <summary>
    ''' A style never set up (all zero) would be out of the box's range: it takes the nearest end.
    ''' </summary>
    Private Shared Sub SetValue(ByVal box As NumericUpDown, ByVal value As Integer)
        box.Value = Math.Min(Math.Max(value, box.Minimum), box.Maximum)
    End Sub

End Class

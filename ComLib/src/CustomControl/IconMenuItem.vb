' Draws an owner-drawn menu item that shows a bitmap next to the item's text. The constructor
' turns on owner drawing, so Windows Forms asks OnMeasureItem for the size, which comes from
' ItemWidth and ItemHeight (170 by 35 unless changed). It then calls OnDrawItem, which paints the
' background, the icon and the text. Icon must be set before the item is first drawn, because
' OnDrawItem draws the stored bitmap and uses its width.
Namespace CustomControl
Public Class IconMenuItem
    Inherits MenuItem

    Dim sFormat As StringFormat = StringFormat.GenericDefault
    Dim aBrush As Brush
    Dim bgBrush As Brush = New SolidBrush(Color.FromArgb(248, 248, 246))
    Dim currentFont As Font
    Dim normalFont As New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Dim boldFont As New Font("Arial", 8.25, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

    Public Sub New()
        MyBase.New()
        Me.OwnerDraw = True
    End Sub

    Private thisIcon As Bitmap
    Public WriteOnly Property Icon() As Icon
        Set(ByVal Value As Icon)
            ' Only the bitmap made from the icon is kept, not the Icon itself.
            thisIcon = Value.ToBitmap()
        End Set
    End Property

    Private width As Integer = 170
    Private height As Integer = 35

    Public WriteOnly Property BackgroundBrush() As Color
        Set(ByVal Value As Color)
            bgBrush = New SolidBrush(Value)
        End Set
    End Property


    Public Property ItemHeight() As Integer
        Get
            Return height
        End Get
        Set(ByVal Value As Integer)
            height = Value
        End Set
    End Property

    Public Property ItemWidth() As Integer
        Get
            Return width
        End Get
        Set(ByVal Value As Integer)
            width = Value
        End Set
    End Property

    Protected Overrides Sub OnMeasureItem(ByVal e As System.Windows.Forms.MeasureItemEventArgs)
        e.ItemHeight = ItemHeight  ' specify the height of the menu item
        e.ItemWidth = ItemWidth ' specify the width of the menu item
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)

        ' Selected items get the system highlight background and white text; all other items are
        ' filled with bgBrush and get black text.
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            e.DrawBackground()
            aBrush = Brushes.White
            currentFont = Me.normalFont
        Else
            e.Graphics.FillRectangle(bgBrush, e.Bounds)
            aBrush = Brushes.Black
            currentFont = Me.normalFont
        End If

        ' The icon is squeezed into 27 by 25 pixels, but the text offset below uses the bitmap's
        ' real width, so a 32-pixel-wide icon puts the text at Left + 47.
        e.Graphics.DrawImage(thisIcon, e.Bounds.Left + 8, e.Bounds.Top + 5, 27, 25)
        e.Graphics.DrawString(Me.Text, currentFont, aBrush, e.Bounds.Left + 5 + thisIcon.Width + 10, e.Bounds.Top + 17, sFormat)

    End Sub
End Class
End Namespace

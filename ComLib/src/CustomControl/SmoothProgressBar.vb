' Draws a percentage bar into an off-screen bitmap shown by PictureBox1. Setting Value clamps it
' to 0–100 and calls RefreshProgressBar. That method first lets InitializeBitmap create or resize
' the bitmap, then paints the filled and empty parts and the percentage text, and finally
' invalidates the picture box. Both drawing methods return at once while the control is hidden, so
' a value set then is stored but appears only on a later refresh.
Namespace CustomControl
Public Class SmoothProgressBar
    Inherits System.Windows.Forms.UserControl
    Private progressBitmap As Bitmap
    Private progress1 As Integer
    Private progressBrush1 As SolidBrush
    Private bgBrush As SolidBrush
    Private bgBrushColor As Color
    Private progressBarFont As New Font("Arial", 8.25, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Private progressSolidBrush As New SolidBrush(Color.FromArgb(255, 230, 230, 230))
    Private progressPaintBrush As New SolidBrush(Color.FromArgb(255, 25, 25, 25))

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        progressBrush1 = New SolidBrush(Color.FromArgb(0, 0, 110))
        bgBrushColor = Color.White
        bgBrush = New SolidBrush(bgBrushColor)
    End Sub

    Public Property Value() As Integer
        Get
            Return progress1
        End Get
        Set(ByVal Value As Integer)
            ' Out-of-range input is clamped rather than rejected, so -5 becomes 0 and 150 becomes
            ' 100.
            If (Value < 0) Then
                Value = 0
            ElseIf (Value > 100) Then
                Value = 100
            End If

            progress1 = Value
            RefreshProgressBar()
        End Set

    End Property

    Public Property ProgressBarBackground() As Color
        Get
            Return bgBrushColor
        End Get
        Set(ByVal Value As Color)
            bgBrushColor = Value
            ' The existing brush is recoloured in place, and the new colour shows on the next
            ' refresh or reset.
            bgBrush.Color = Value
        End Set

    End Property


    Public Sub RefreshProgressBar()

        If (Not (Me.Visible)) Then
            Return
        End If

        ' On the first draw, or after a size change, this creates a new bitmap sized to the
        ' picture box.
        InitializeBitmap()

        Dim g As Graphics = Graphics.FromImage(progressBitmap)

        If (progress1 >= 0 And progress1 <= 100) Then
            ' The filled width is that percentage of the box width: 40 on a 200-pixel box fills 80
            ' pixels, and the empty part starts at 80 and is 120 wide.
            Dim progressRect As Rectangle = New Rectangle(0, 0, progress1 / 100.0F * PictureBox1.Width, PictureBox1.Height)
            Dim bgRect As Rectangle = New Rectangle(progress1 / 100.0F * PictureBox1.Width, 0, (100 - progress1) / 100.0F * PictureBox1.Width, PictureBox1.Height)
            g.FillRectangle(progressBrush1, progressRect)
            g.FillRectangle(bgBrush, bgRect)

            Dim stringF As StringFormat = StringFormat.GenericTypographic
            ' Only the height of this sample is used, to centre the text vertically; the x
            ' position is fixed at 10 pixels left of the middle.
            Dim stringSize As SizeF = g.MeasureString("123", progressBarFont, _
                   New PointF(0, 0), stringF)
            stringF.Dispose()

            If (progress1 < 30) Then
                g.DrawString(progress1 & "%", progressBarFont, progressPaintBrush, CInt(PictureBox1.Width / 2 - 10), CInt(PictureBox1.Height - stringSize.Height) / 2 - 2)
            Else
                g.DrawString(progress1 & "%", progressBarFont, progressPaintBrush, CInt(PictureBox1.Width / 2 - 10), CInt(PictureBox1.Height - stringSize.Height) / 2 - 2)
                ' From 30% up, the text is drawn dark and then redrawn in light grey clipped to
                ' the filled part, so the part of the text lying over the dark fill appears light.
                g.SetClip(progressRect)
                g.DrawString(progress1 & "%", progressBarFont, progressSolidBrush, CInt(PictureBox1.Width / 2 - 10), CInt(PictureBox1.Height - stringSize.Height) / 2 - 2)
            End If
        End If
        g.Dispose()
        PictureBox1.Invalidate()
    End Sub


    Public Sub ResetProgressBar()

        If (Not (Me.Visible)) Then
            Return
        End If

        progress1 = 0

        ' Draws into the bitmap made by an earlier RefreshProgressBar, so a refresh must have run
        ' first, and the bitmap is not resized here.
        Dim g As Graphics = Graphics.FromImage(progressBitmap)

        g.FillRectangle(bgBrush, New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height))
        g.Dispose()
        PictureBox1.Invalidate()
    End Sub

    Private Sub InitializeBitmap()
        If (progressBitmap Is Nothing) Then

            ' The bitmap matches the picture box size and becomes its Image, so drawing into it
            ' and invalidating the box shows the result.
            progressBitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height)
            PictureBox1.Image = progressBitmap

        ElseIf (PictureBox1.Width <> progressBitmap.Width) Or (PictureBox1.Height <> progressBitmap.Height) Then

            ' The old bitmap is disposed before a new one of the current size replaces it.
            progressBitmap.Dispose()

            progressBitmap = New Bitmap(PictureBox1.Width, PictureBox1.Height)
            PictureBox1.Image = progressBitmap
        End If
    End Sub


End Class
End Namespace

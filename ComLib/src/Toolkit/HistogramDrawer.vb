' Draws channel histograms onto one fixed 262x118 bitmap. The constructor paints a 256-column gray
' gradient strip below the plot area and black frames around both the strip and the plot.
' PlotHistogram adds one vertical line per level, scaled to the tallest bin. Clear repaints only
' the inside of the plot frame, so curves can be redrawn without touching the strip. Image returns
' that same bitmap, so callers see each change in place. LockBitmap and UnLockBitmap share the
' lockedBitmapData and pointerBase fields and must be called as a pair on the same bitmap.
Imports System
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Math
Imports ComLib.Common

Namespace Toolkit

    Public Class HistogramDrawer
        Private Const maxHistImageResolution As Integer = 480000

        Dim imageFormat As Integer
        Private histImage As Bitmap
        Private histGraphics As Graphics
        Private Const imageWidth As Integer = 262
        Private Const imageHeight As Integer = 118
        Private Const startX As Integer = 1
        Private Const startY As Integer = 100
        ''' <summary>
        ''' Works out to 118 - 18 - 3 = 97 pixels.
        ''' </summary>
        Private Const maxAllowHeight As Integer = imageHeight - (imageHeight - startY) - 3
        Private Const gap As Integer = 0
        ''' <summary>
        ''' These pens have alpha below 255, so overlaid channel plots blend where they overlap.
        ''' </summary>
        Dim redPen As New Pen(Color.FromArgb(190, 255, 0, 0), 1)
        Dim greenPen As New Pen(Color.FromArgb(190, 0, 255, 0), 1)
        Dim bluePen As New Pen(Color.FromArgb(190, 0, 0, 255), 1)
        Dim grayPen As New Pen(Color.FromArgb(200, 0, 0, 0), 1)

        Dim lockedBitmapData As BitmapData = Nothing

        Dim pointerBase As IntPtr = Nothing
        <StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, charset:=CharSet.Ansi)> _
        Private Structure ColorPixelData
            Public blue As Byte
            Public green As Byte
            Public red As Byte
        End Structure 'ColorPixelData

        Public Sub New()
            histImage = New Bitmap(imageWidth, imageHeight)
            histGraphics = Graphics.FromImage(histImage)

            ' Level g is drawn at x = g + 2 (that is, 2 to 257), from y 100 to 113.
            For graycode As Integer = 0 To 255
                Using grayPen As New Pen(Color.FromArgb(graycode, graycode, graycode), 1)
                    histGraphics.DrawLine(grayPen, startX + graycode + 1, startY, startX + graycode + 1, startY + 13)
                End Using
            Next graycode


            Dim blackPen As New Pen(Color.Black, 1)
            ' Strip frame: x 1 to 258, y 99 to 113. The plot frame drawn below spans y 3 to 99.
            histGraphics.DrawLine(blackPen, startX, startY - 1, startX + 255 + 2, startY - 1)
            histGraphics.DrawLine(blackPen, startX, startY + 13, startX + 255 + 2, startY + 13)

            histGraphics.DrawLine(blackPen, startX, startY, startX, startY + 13)
            histGraphics.DrawLine(blackPen, startX + 255 + 2, startY, startX + 255 + 2, startY + 13)


            histGraphics.DrawLine(blackPen, startX, startY - 1, startX + 255 + 2, startY - 1)
            histGraphics.DrawLine(blackPen, startX, startY - 97, startX + 255 + 2, startY - 97)

            histGraphics.DrawLine(blackPen, startX, startY, startX, startY - 97)
            histGraphics.DrawLine(blackPen, startX + 255 + 2, startY, startX + 255 + 2, startY - 97)
        End Sub

        ''' <summary>
        ''' The channel array needs at least 256 entries. Worked example: with the tallest bin at
        ''' 1000, a bin of 500 gets height 500*94/1000 = 47, drawn from y 98 up to y 51. The tallest
        ''' bin reaches y 4, just inside the frame.
        ''' </summary>
        Sub PlotHistogram(ByRef channel() As Integer, ByVal lineColor As String)
            Dim maxCount As Integer
            Dim height As Integer

            Dim lineColorPen As Pen

            If lineColor = "Red" Then
                lineColorPen = redPen
            ElseIf lineColor = "Green" Then
                lineColorPen = greenPen
            ElseIf lineColor = "Blue" Then
                lineColorPen = bluePen
            ElseIf lineColor = "Gray" Then
                lineColorPen = grayPen
            End If

            For i As Integer = 0 To 255
                If channel(i) > maxCount Then
                    maxCount = channel(i)
                End If
            Next
            ' An all-zero histogram draws nothing, which also avoids dividing by zero.
            If maxCount = 0 Then
                Return
            End If
            For i As Integer = 0 To 255
                height = (channel(i) * (startY - startY + 94)) / maxCount
                histGraphics.DrawLine(lineColorPen, startX + 1 + i, startY - 2, startX + 1 + i, startY - height - gap - 2)
            Next

        End Sub

        ''' <summary>
        ''' Fills x 2 to 257 and y 4 to 98. That covers every line PlotHistogram draws but leaves
        ''' the frame and the gradient strip alone.
        ''' </summary>
        Public Sub Clear(ByVal bgColor As Color)
            Using b As Brush = New SolidBrush(bgColor)
                histGraphics.FillRectangle(b, startX + 1, startY - 96, 256, 95)
            End Using
        End Sub

        ''' <summary>
        ''' Returns the live bitmap, not a copy.
        ''' </summary>
        Public ReadOnly Property Image() As Bitmap
            Get
                Return histImage
            End Get
        End Property

        Private Function PixelSize(ByRef currentImage As Bitmap) As Point
            Dim unit As GraphicsUnit
            Dim rect As RectangleF = currentImage.GetBounds(unit)

            Return New Point(CInt(rect.Width), CInt(rect.Height))
        End Function 'PixelSize 

        ''' <summary>
        ''' Locks the whole bitmap as 32bpp ARGB and keeps Scan0 in pointerBase until UnLockBitmap
        ''' runs.
        ''' </summary>
        Private Sub LockBitmap(ByRef currentImage As Bitmap)
            Dim unit As GraphicsUnit
            Dim bitmapRect As Rectangle

            Dim fRect As RectangleF = currentImage.GetBounds(unit)

            Dim r As New Rectangle(CInt(fRect.X), CInt(fRect.Y), CInt(fRect.Width), CInt(fRect.Height))
            bitmapRect = r
            lockedBitmapData = currentImage.LockBits(bitmapRect, ImageLockMode.ReadWrite Or ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)

            pointerBase = lockedBitmapData.Scan0


        End Sub 'LockBitmap

        ''' <summary>
        ''' The shared fields are cleared even if UnlockBits throws, so the next lock starts from a
        ''' clean state.
        ''' </summary>
        Private Sub UnLockBitmap(ByRef currentImage As Bitmap)
            Try
                currentImage.UnlockBits(lockedBitmapData)
                lockedBitmapData = Nothing
                pointerBase = Nothing
            Catch
                lockedBitmapData = Nothing
                pointerBase = Nothing
            End Try

        End Sub
    End Class

End Namespace

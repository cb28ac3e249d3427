Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports ComLib.Common.ConstantDefinition
Imports ComLib.CustomControl

Namespace Global.Calrenix.PhotoRite.Toolkit.ImageToolkit

    ''' <summary>
    ''' The picture operations of the editor. Each one reads the picture it is handed, leaves it
    ''' as it is and returns a new 24-bit Bitmap. The key strings the callers pass are not read.
    ''' </summary>
    Public Class ImageProcessor

        Private Shared progressPanel As ProgressPanel
        Private Shared lastValue As Integer

        Private Delegate Sub PixelMap(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
        ''' <summary>
        ''' Gives the source point whose colour lands on the output pixel (x, y).
        ''' </summary>
        Private Delegate Sub PointMap(ByVal x As Integer, ByVal y As Integer, ByRef sx As Double, ByRef sy As Double)

        ''' <summary>
        ''' The pixel operations report their progress, row by row, on this panel.
        ''' </summary>
        Public Shared Sub SetReferenceToProgressPanel(ByVal panel As ProgressPanel)
            progressPanel = panel
        End Sub

#Region " Rotate and flip "

        Public Shared Function Rotate(ByVal data As ImageData, ByVal direction As RotationDirectionDegree) As Bitmap
            Select Case direction
                Case RotationDirectionDegree.Clockwise90 : Return RotateFlip(data.ImageBitmap, RotateFlipType.Rotate90FlipNone)
                Case RotationDirectionDegree.AntiClockwise90 : Return RotateFlip(data.ImageBitmap, RotateFlipType.Rotate270FlipNone)
                Case Else : Return RotateFlip(data.ImageBitmap, RotateFlipType.Rotate180FlipNone)
            End Select
        End Function

        Public Shared Function Flip(ByVal data As ImageData, ByVal direction As FlipDirection) As Bitmap
            If direction = FlipDirection.FlipVertical Then Return RotateFlip(data.ImageBitmap, RotateFlipType.RotateNoneFlipY)
            Return RotateFlip(data.ImageBitmap, RotateFlipType.RotateNoneFlipX)
        End Function

        ''' <summary>
        ''' Turns the photo upright by its own EXIF orientation tag (274).
        ''' </summary>
        Public Shared Function AutoRotate(ByVal data As ImageData) As Bitmap
            Return AutoRotate(data.ImageBitmap, data.ImageBitmap)
        End Function

        ''' <summary>
        ''' Turns img upright by the EXIF orientation tag that exifSource carries.
        ''' </summary>
        Public Shared Function AutoRotate(ByVal img As Bitmap, ByVal exifSource As Bitmap) As Bitmap
            Dim turn As RotateFlipType = RotateFlipType.RotateNoneFlipNone
            Try
                ' The value (1 to 8) may come in the file's own byte order: it is whichever byte is set.
                Dim value As Byte() = exifSource.GetPropertyItem(274).Value
                Select Case value(0) Or value(1)
                    Case 2 : turn = RotateFlipType.RotateNoneFlipX
                    Case 3 : turn = RotateFlipType.Rotate180FlipNone
                    Case 4 : turn = RotateFlipType.RotateNoneFlipY
                    Case 5 : turn = RotateFlipType.Rotate90FlipX
                    Case 6 : turn = RotateFlipType.Rotate90FlipNone
                    Case 7 : turn = RotateFlipType.Rotate270FlipX
                    Case 8 : turn = RotateFlipType.Rotate270FlipNone
                End Select
            Catch
                ' No orientation tag: the photo is taken as upright.
            End Try
            Return RotateFlip(img, turn)
        End Function

        Private Shared Function RotateFlip(ByVal src As Bitmap, ByVal turn As RotateFlipType) As Bitmap
            Dim b As Bitmap = MakeBitmap(ReadPixels(src), src.Width, src.Height)
            b.RotateFlip(turn)
            Return b
        End Function

#End Region

#Region " Exposure and colour "

        ''' <summary>
        ''' Stretches each channel on its own so that its darkest and brightest levels (past the
        ''' outer half per cent of pixels) reach 0 and 255.
        ''' </summary>
        Public Shared Function AutoLevel(ByVal data As ImageData) As Bitmap
            Dim hist As ImageData = HistogramsOf(data.ImageBitmap)
            Return ApplyTables(data.ImageBitmap, StretchTable(hist.RedHistogramData, 1), StretchTable(hist.GreenHistogramData, 1), StretchTable(hist.BlueHistogramData, 1))
        End Function

        ''' <summary>
        ''' Fog and under-exposure: the brightness range is stretched (the same for every channel,
        ''' so colours keep their balance) and a dark photo is lifted towards a middle brightness.
        ''' </summary>
        Public Shared Function AutoExposure(ByVal data As ImageData, ByVal key As String) As Bitmap
            Dim gray As Integer() = HistogramsOf(data.ImageBitmap).GrayHistogramData
            Dim table As Integer() = StretchTable(gray, ExposureGamma(gray))
            Return ApplyTables(data.ImageBitmap, table, table, table)
        End Function

        ''' <summary>
        ''' Brightness slider, -100 to 100: moves the midtones and keeps black and white. 100
        ''' is a gamma of 0.5, -100 a gamma of 2.
        ''' </summary>
        Public Shared Function Midtone(ByVal data As ImageData, ByVal value As Integer) As Bitmap
            Dim gamma As Double = Math.Pow(2, -value / 100.0)
            Dim table(255) As Integer
            For v As Integer = 0 To 255
                table(v) = CInt(255 * Math.Pow(v / 255.0, gamma))
            Next
            Return ApplyTables(data.ImageBitmap, table, table, table)
        End Function

        ''' <summary>
        ''' Contrast slider, -100 to 100: spreads the levels away from (or pulls them towards) the
        ''' middle grey. -100 gives flat grey, 100 four times the contrast.
        ''' </summary>
        Public Shared Function Contrast(ByVal data As ImageData, ByVal value As Integer) As Bitmap
            Dim factor As Double = Math.Pow((100 + value) / 100.0, 2)
            Dim table(255) As Integer
            For v As Integer = 0 To 255
                table(v) = Clamp(128 + (v - 128) * factor)
            Next
            Return ApplyTables(data.ImageBitmap, table, table, table)
        End Function

        ''' <summary>
        ''' Grey world over the nearly grey pixels (no channel far from the others, neither black
        ''' nor blown out): each channel is scaled so that their three channel means become equal.
        ''' A photo with no such pixels is copied.
        ''' </summary>
        Public Shared Function AutoWhiteBalance(ByVal data As ImageData, ByVal key As String) As Bitmap
            Dim px As Byte() = ReadPixels(data.ImageBitmap)
            Dim sum(2) As Double, n As Long = 0
            For i As Integer = 0 To px.Length - 1 Step 3
                Dim hi As Integer = Math.Max(px(i), Math.Max(px(i + 1), px(i + 2))), lo As Integer = Math.Min(px(i), Math.Min(px(i + 1), px(i + 2)))
                If hi > 20 And hi < 245 And hi - lo < hi \ 4 + 8 Then
                    sum(0) += px(i + 2) : sum(1) += px(i + 1) : sum(2) += px(i) : n += 1
                End If
            Next
            If n = 0 Then sum(0) = 1 : sum(1) = 1 : sum(2) = 1
            Dim m As Double = (sum(0) + sum(1) + sum(2)) / 3
            Return ApplyTables(data.ImageBitmap, ScaleTable(m / Math.Max(sum(0), 1)), ScaleTable(m / Math.Max(sum(1), 1)), ScaleTable(m / Math.Max(sum(2), 1)))
        End Function

        ''' <summary>
        ''' Saturation slider, -100 to 100: -100 leaves only the grey, 100 doubles the colour.
        ''' </summary>
        Public Shared Function ColorSaturation(ByVal data As ImageData, ByVal value As Integer, ByVal key As String) As Bitmap
            Dim k As Double = 1 + value / 100.0
            Return MapPixels(data.ImageBitmap, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                                   Dim l As Double = Luma(r, g, b)
                                                   r = Clamp(l + (r - l) * k) : g = Clamp(l + (g - l) * k) : b = Clamp(l + (b - l) * k)
                                               End Sub)
        End Function

        Public Shared Function ToGray24Bits(ByVal data As ImageData) As Bitmap
            Return MapPixels(data.ImageBitmap, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                                   r = Clamp(Luma(r, g, b)) : g = r : b = r
                                               End Sub)
        End Function

        Public Shared Function ToSepiaImage(ByVal data As ImageData) As Bitmap
            Return MapPixels(data.ImageBitmap, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                                   Dim r0 As Integer = r, g0 As Integer = g, b0 As Integer = b
                                                   r = Clamp(0.393 * r0 + 0.769 * g0 + 0.189 * b0)
                                                   g = Clamp(0.349 * r0 + 0.686 * g0 + 0.168 * b0)
                                                   b = Clamp(0.272 * r0 + 0.534 * g0 + 0.131 * b0)
                                               End Sub)
        End Function

        ''' <summary>
        ''' Auto level, exposure and colour in one pass, from the histograms the ImageData holds
        ''' (the caller fills them with HistogramDataBuilder): each channel is stretched on its own,
        ''' which also takes out a colour cast, and a dark photo is lifted.
        ''' </summary>
        Public Shared Function AutoFix(ByVal data As ImageData, ByVal key As String) As Bitmap
            Dim gamma As Double = ExposureGamma(data.GrayHistogramData)
            Return ApplyTables(data.ImageBitmap, StretchTable(data.RedHistogramData, gamma), StretchTable(data.GreenHistogramData, gamma), StretchTable(data.BlueHistogramData, gamma))
        End Function

#End Region

#Region " Area tools "

        ''' <summary>
        ''' Inside rect, pixels whose red stands well above green and blue get the red of their
        ''' green and blue.
        ''' </summary>
        Public Shared Function RedEyeReducation(ByVal data As ImageData, ByVal rect As Rectangle, ByVal key As String) As Bitmap
            Return MapPixels(data.ImageBitmap, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                                   If r > 50 And r > 1.5 * (g + b) / 2 Then r = (g + b) \ 2
                                               End Sub, rect)
        End Function

        ''' <summary>
        ''' Inside rect, purple pixels (red and blue above green) lose their colour.
        ''' </summary>
        Public Shared Function PurpleFringeRemoval(ByVal data As ImageData, ByVal rect As Rectangle, ByVal key As String) As Bitmap
            Return MapPixels(data.ImageBitmap, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                                   If b > g + 30 And r > g + 10 Then
                                                       r = Clamp(Luma(r, g, b)) : g = r : b = r
                                                   End If
                                               End Sub, rect)
        End Function

        ''' <summary>
        ''' Smooths the skin inside the ellipse that fills rect, fading out towards its edge.
        ''' </summary>
        Public Shared Function SkinCleaner(ByVal data As ImageData, ByVal rect As Rectangle, ByVal key As String) As Bitmap
            Dim src As Bitmap = data.ImageBitmap
            Dim px As Byte() = ReadPixels(src)
            Dim area As Rectangle = Rectangle.Intersect(rect, New Rectangle(0, 0, src.Width, src.Height))
            ' Only the area and a blur radius around it are blurred.
            Dim radius As Integer = Math.Max(2, rect.Width \ 20)
            Dim around As Rectangle = Rectangle.Intersect(Rectangle.Inflate(area, radius, radius), New Rectangle(0, 0, src.Width, src.Height))
            Dim part(around.Width * around.Height * 3 - 1) As Byte
            For y As Integer = 0 To around.Height - 1
                Array.Copy(px, ((around.Top + y) * src.Width + around.Left) * 3, part, y * around.Width * 3, around.Width * 3)
            Next
            Dim soft As Byte() = BoxBlur(part, around.Width, around.Height, radius)
            Dim cx As Double = rect.X + rect.Width / 2, cy As Double = rect.Y + rect.Height / 2
            For y As Integer = area.Top To area.Bottom - 1
                For x As Integer = area.Left To area.Right - 1
                    Dim dx As Double = (x + 0.5 - cx) / (rect.Width / 2), dy As Double = (y + 0.5 - cy) / (rect.Height / 2)
                    Dim weight As Double = Math.Max(0, 1 - dx * dx - dy * dy)
                    Dim i As Integer = (y * src.Width + x) * 3, j As Integer = ((y - around.Top) * around.Width + x - around.Left) * 3
                    For c As Integer = 0 To 2
                        px(i + c) = CByte(px(i + c) + (CInt(soft(j + c)) - px(i + c)) * weight)
                    Next
                Next
                Report(y - area.Top, area.Height)
            Next
            Return MakeBitmap(px, src.Width, src.Height)
        End Function

#End Region

#Region " Filters "

        ''' <summary>
        ''' Sharpen slider, 0 to 100: unsharp mask over a 3x3 blur, 100 adding twice the detail.
        ''' </summary>
        Public Shared Function SharpenWholeImage(ByVal data As ImageData, ByVal value As Integer) As Bitmap
            Return Sharpen(data.ImageBitmap, value / 50.0)
        End Function

        ''' <summary>
        ''' Takes out sensor noise with a 3x3 median filter on each channel.
        ''' </summary>
        Public Shared Function ISONoiseRemoval(ByVal data As ImageData, ByVal key As String) As Bitmap
            Dim src As Bitmap = data.ImageBitmap
            Dim w As Integer = src.Width, h As Integer = src.Height
            Dim px As Byte() = ReadPixels(src)
            Dim out(px.Length - 1) As Byte
            Dim near(8) As Byte
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    For c As Integer = 0 To 2
                        Dim n As Integer = 0
                        For dy As Integer = -1 To 1
                            For dx As Integer = -1 To 1
                                near(n) = px((Math.Min(h - 1, Math.Max(0, y + dy)) * w + Math.Min(w - 1, Math.Max(0, x + dx))) * 3 + c)
                                n += 1
                            Next
                        Next
                        Array.Sort(near)
                        out((y * w + x) * 3 + c) = near(4)
                    Next
                Next
                Report(y, h)
            Next
            Return MakeBitmap(out, w, h)
        End Function

        ''' <summary>
        ''' Portrait softening: the photo is mixed half and half with a blur whose square is the
        ''' argument's size (3x3 to 13x13). _Nothing returns the photo as it is.
        ''' </summary>
        Public Shared Function SoftLensEffect(ByVal data As ImageData, ByVal argument As SoftLensEffectArgument, ByVal key As String) As Bitmap
            Dim src As Bitmap = data.ImageBitmap
            Dim px As Byte() = ReadPixels(src)
            If argument = SoftLensEffectArgument._Nothing Then Return MakeBitmap(px, src.Width, src.Height)
            Dim soft As Byte() = BoxBlur(px, src.Width, src.Height, 1 + CInt(argument))
            For i As Integer = 0 To px.Length - 1
                px(i) = CByte((CInt(px(i)) + soft(i) + 1) \ 2)
            Next
            Return MakeBitmap(px, src.Width, src.Height)
        End Function

#End Region

#Region " Effects "

        ''' <summary>
        ''' Mode is the mirror combo's index plus one. Modes 1 to 9 pick, across and down, one
        ''' of: keep, left half onto the right, right half onto the left; and keep, top half onto
        ''' the bottom, bottom half onto the top (mode 1 keeps both). Mode 10 mirrors the part
        ''' below the diagonal from top left to bottom right onto the part above it.
        ''' </summary>
        Public Shared Function MagicMirror(ByVal data As ImageData, ByVal mode As Integer, ByVal key As String) As Bitmap
            Dim w As Integer = data.ImageBitmap.Width, h As Integer = data.ImageBitmap.Height
            Dim across As Integer = (mode - 1) Mod 3, down As Integer = ((mode - 1) \ 3) Mod 3
            Return Warp(data.ImageBitmap, Sub(ByVal x As Integer, ByVal y As Integer, ByRef sx As Double, ByRef sy As Double)
                                              sx = x : sy = y
                                              If mode = 10 Then
                                                  If x * h > y * w Then sx = y * w / h : sy = x * h / w
                                                  Return
                                              End If
                                              If (across = 1 And x >= w / 2) Or (across = 2 And x < w / 2) Then sx = w - 1 - x
                                              If (down = 1 And y >= h / 2) Or (down = 2 And y < h / 2) Then sy = h - 1 - y
                                          End Sub)
        End Function

        ''' <summary>
        ''' Narrows what lies around the clicked point: inside an ellipse a fifth of the width
        ''' across and the full height high, the picture is drawn in towards the point's column.
        ''' Mode 0, 1 and 2 slim a little, more and most.
        ''' </summary>
        Public Shared Function SlimUp(ByVal data As ImageData, ByVal mode As Integer, ByVal x0 As Integer, ByVal y0 As Integer, ByVal key As String) As Bitmap
            Dim k As Double = 0.15 + 0.1 * Math.Max(0, Math.Min(2, mode))
            Dim rx As Double = data.ImageBitmap.Width / 5, ry As Double = data.ImageBitmap.Height / 2
            Return Warp(data.ImageBitmap, Sub(ByVal x As Integer, ByVal y As Integer, ByRef sx As Double, ByRef sy As Double)
                                              Dim t As Double = Math.Sqrt(((x - x0) / rx) ^ 2 + ((y - y0) / ry) ^ 2)
                                              sx = x : sy = y
                                              If t < 1 Then sx = x0 + (x - x0) * (1 + k * (1 - t))
                                          End Sub)
        End Function

        ''' <summary>
        ''' Reshapes the round area (a quarter of the shorter side in radius) around the clicked
        ''' point: mode 0 shrinks it, mode 1 enlarges it, mode 2 stretches it up and down.
        ''' </summary>
        Public Shared Function BodyReshape(ByVal data As ImageData, ByVal mode As Integer, ByVal x0 As Integer, ByVal y0 As Integer, ByVal key As String) As Bitmap
            Dim radius As Double = Math.Min(data.ImageBitmap.Width, data.ImageBitmap.Height) / 4
            Return Warp(data.ImageBitmap, Sub(ByVal x As Integer, ByVal y As Integer, ByRef sx As Double, ByRef sy As Double)
                                              Dim t As Double = Math.Sqrt((x - x0) ^ 2 + (y - y0) ^ 2) / radius
                                              sx = x : sy = y
                                              If t >= 1 Then Return
                                              Dim f As Double = 0.3 * (1 - t)
                                              Select Case mode
                                                  Case 1 : sx = x0 + (x - x0) * (1 - f) : sy = y0 + (y - y0) * (1 - f)
                                                  Case 2 : sy = y0 + (y - y0) * (1 - f)
                                                  Case Else : sx = x0 + (x - x0) * (1 + f) : sy = y0 + (y - y0) * (1 + f)
                                              End Select
                                          End Sub)
        End Function

#End Region

#Region " Size "

        ''' <summary>
        ''' Scales the photo to width x height with the interpolation given, and sharpens the
        ''' result lightly when asked.
        ''' </summary>
        Public Shared Function ImageSize(ByVal data As ImageData, ByVal width As Integer, ByVal height As Integer, ByVal mode As InterpolationMode, ByVal sharpenAfter As Boolean) As Bitmap
            Return Scale(data.ImageBitmap, width, height, mode, sharpenAfter)
        End Function

        ''' <summary>
        ''' Fits the photo within maxSize on its longer side, keeping its shape. A maxSize of 0,
        ''' or a photo already small enough, is only copied.
        ''' </summary>
        Public Shared Function ReSizeImage(ByVal img As Bitmap, ByVal maxSize As Integer, ByVal mode As InterpolationMode, ByVal sharpenAfter As Boolean) As Bitmap
            Dim longer As Integer = Math.Max(img.Width, img.Height)
            If maxSize <= 0 Or longer <= maxSize Then Return MakeBitmap(ReadPixels(img), img.Width, img.Height)
            Return Scale(img, Math.Max(1, CInt(img.Width * maxSize / longer)), Math.Max(1, CInt(img.Height * maxSize / longer)), mode, sharpenAfter)
        End Function

        ''' <summary>
        ''' A new white canvas of width x height with the photo, unscaled, placed by the anchor
        ''' pressed on DirectionButtons: 1 to 9 from top left to bottom right, 5 (or 0, before the
        ''' buttons have loaded) in the middle. A smaller canvas crops the photo the same way.
        ''' </summary>
        Public Shared Function CanvasSize(ByVal data As ImageData, ByVal width As Integer, ByVal height As Integer, ByVal anchor As Integer) As Bitmap
            Dim src As Bitmap = data.ImageBitmap
            If anchor < 1 Or anchor > 9 Then anchor = 5
            Dim left As Integer = ((anchor - 1) Mod 3) * (width - src.Width) \ 2
            Dim top As Integer = ((anchor - 1) \ 3) * (height - src.Height) \ 2
            Dim px As Byte() = ReadPixels(src)
            Dim out(width * height * 3 - 1) As Byte
            For y As Integer = 0 To height - 1
                For x As Integer = 0 To width - 1
                    Dim o As Integer = (y * width + x) * 3, sx As Integer = x - left, sy As Integer = y - top
                    If sx >= 0 And sy >= 0 And sx < src.Width And sy < src.Height Then
                        Array.Copy(px, (sy * src.Width + sx) * 3, out, o, 3)
                    Else
                        out(o) = 255 : out(o + 1) = 255 : out(o + 2) = 255
                    End If
                Next
                Report(y, height)
            Next
            Return MakeBitmap(out, width, height)
        End Function

        Private Shared Function Scale(ByVal src As Bitmap, ByVal width As Integer, ByVal height As Integer, ByVal mode As InterpolationMode, ByVal sharpenAfter As Boolean) As Bitmap
            Dim b As New Bitmap(width, height, PixelFormat.Format24bppRgb)
            Using g As Graphics = Graphics.FromImage(b), attributes As New ImageAttributes()
                g.InterpolationMode = mode
                g.PixelOffsetMode = PixelOffsetMode.Half
                attributes.SetWrapMode(WrapMode.TileFlipXY)
                g.DrawImage(src, New Rectangle(0, 0, width, height), 0, 0, src.Width, src.Height, GraphicsUnit.Pixel, attributes)
            End Using
            If Not sharpenAfter Then Return b
            Dim sharp As Bitmap = Sharpen(b, 0.3)
            b.Dispose()
            Return sharp
        End Function

#End Region

#Region " Caption, logo and EXIF "

        ''' <summary>
        ''' Writes the style's text in its font and colour, turned by its orientation, placed at
        ''' its position (LCPosition: a corner, an edge middle or the centre) and moved in by its
        ''' offsets in pixels. Transparency and the drop shadow's dsTrans run from 1 (faint) to
        ''' 100 (solid).
        ''' </summary>
        Public Shared Function Caption(ByVal data As ImageData, ByVal style As CaptionStyle) As Bitmap
            Dim b As Bitmap = MakeBitmap(ReadPixels(data.ImageBitmap), data.ImageBitmap.Width, data.ImageBitmap.Height)
            Using g As Graphics = Graphics.FromImage(b)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                Dim size As SizeF = g.MeasureString(style.text, style.textFont)
                Dim angle As Integer = Turn(style.orientation)
                Dim box As Rectangle = Place(b.Size, If(angle Mod 180 = 0, size, New SizeF(size.Height, size.Width)), style.position, style.xOffset, style.yOffset)
                g.TranslateTransform(box.X + box.Width / 2.0F, box.Y + box.Height / 2.0F)
                g.RotateTransform(angle)
                If style.dropShadow Then
                    Using shadow As New SolidBrush(Color.FromArgb(Alpha(style.dsTrans), style.dsColor))
                        g.DrawString(style.text, style.textFont, shadow, -size.Width / 2 + style.dsXOffset, -size.Height / 2 + style.dsYOffset)
                    End Using
                End If
                Using brush As New SolidBrush(Color.FromArgb(Alpha(style.transparency), style.textColor))
                    g.DrawString(style.text, style.textFont, brush, -size.Width / 2, -size.Height / 2)
                End Using
            End Using
            Return b
        End Function

        ''' <summary>
        ''' Lays the logo over the photo: scaled by scalePercentage, turned by its orientation,
        ''' as solid as its transparency (1 to 100) and placed like a caption. The offsets are
        ''' kept at ten times their pixels (see WebAlbumUploadDialog.UpdateLogoStyleData).
        ''' </summary>
        Public Shared Function Watermark(ByVal data As ImageData, ByVal style As LogoStyle, ByVal logo As Bitmap) As Bitmap
            Dim b As Bitmap = MakeBitmap(ReadPixels(data.ImageBitmap), data.ImageBitmap.Width, data.ImageBitmap.Height)
            Dim mark As New Bitmap(Math.Max(1, logo.Width * style.scalePercentage \ 100), Math.Max(1, logo.Height * style.scalePercentage \ 100), PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(mark)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(logo, New Rectangle(0, 0, mark.Width, mark.Height), 0, 0, logo.Width, logo.Height, GraphicsUnit.Pixel)
            End Using
            mark.RotateFlip(CType(Turn(style.orientation) \ 90, RotateFlipType))
            Dim box As Rectangle = Place(b.Size, mark.Size, style.position, style.xOffset \ 10, style.yOffset \ 10)
            Using g As Graphics = Graphics.FromImage(b), attributes As New ImageAttributes()
                attributes.SetColorMatrix(New ColorMatrix() With {.Matrix33 = Alpha(style.transparency) / 255.0F})
                g.DrawImage(mark, box, 0, 0, mark.Width, mark.Height, GraphicsUnit.Pixel, attributes)
            End Using
            mark.Dispose()
            Return b
        End Function

        ''' <summary>
        ''' A small preview of the photo (at most 160 pixels a side) that carries all of its EXIF
        ''' items, to be the EXIF source when the photo itself is resized or turned.
        ''' </summary>
        Public Shared Function MakeExifBitmap(ByVal img As Bitmap) As Bitmap
            ' Kept as a JPEG: libgdiplus writes EXIF items only into a picture decoded from a
            ' file format. The stream stays open for the bitmap's life.
            Dim stream As New IO.MemoryStream()
            Using small As Bitmap = ReSizeImage(img, 160, InterpolationMode.Bilinear, False)
                small.Save(stream, ImageFormat.Jpeg)
            End Using
            Dim preview As New Bitmap(stream)
            For Each item As PropertyItem In img.PropertyItems
                Try
                    preview.SetPropertyItem(item)
                Catch
                    ' An item GDI+ will not write is left out of the copy.
                End Try
            Next
            Return preview
        End Function

        Private Shared Function Turn(ByVal orientation As LCOrientation) As Integer
            Select Case orientation
                Case LCOrientation._90CW : Return 90
                Case LCOrientation._90CCW : Return 270
                Case LCOrientation._180Deg : Return 180
                Case Else : Return 0
            End Select
        End Function

        ''' <summary>
        ''' The box of an item of the given size at an LCPosition: offsets move it in from the
        ''' left or right edge and from the top or bottom edge; middle positions move right and down.
        ''' </summary>
        Private Shared Function Place(ByVal canvas As Size, ByVal item As SizeF, ByVal position As LCPosition, ByVal xOffset As Integer, ByVal yOffset As Integer) As Rectangle
            Dim col As Integer = CInt(position) Mod 3, row As Integer = CInt(position) \ 3
            Dim w As Integer = CInt(Math.Ceiling(item.Width)), h As Integer = CInt(Math.Ceiling(item.Height))
            Dim x As Integer = If(col = 2, canvas.Width - w - xOffset, col * (canvas.Width - w) \ 2 + xOffset)
            Dim y As Integer = If(row = 2, canvas.Height - h - yOffset, row * (canvas.Height - h) \ 2 + yOffset)
            Return New Rectangle(x, y, w, h)
        End Function

        Private Shared Function Alpha(ByVal percent As Integer) As Integer
            Return Math.Max(0, Math.Min(255, percent * 255 \ 100))
        End Function

#End Region

#Region " Pixels "

        ''' <summary>
        ''' The picture as rows of blue, green and red bytes, 3 per pixel, no padding.
        ''' </summary>
        Friend Shared Function ReadPixels(ByVal b As Bitmap) As Byte()
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim px(w * h * 3 - 1) As Byte
            Dim d As BitmapData = b.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb)
            For y As Integer = 0 To h - 1
                Marshal.Copy(New IntPtr(d.Scan0.ToInt64 + CLng(y) * d.Stride), px, y * w * 3, w * 3)
            Next
            b.UnlockBits(d)
            Return px
        End Function

        Private Shared Function MakeBitmap(ByVal px As Byte(), ByVal w As Integer, ByVal h As Integer) As Bitmap
            Dim b As New Bitmap(w, h, PixelFormat.Format24bppRgb)
            Dim d As BitmapData = b.LockBits(New Rectangle(0, 0, w, h), ImageLockMode.WriteOnly, PixelFormat.Format24bppRgb)
            For y As Integer = 0 To h - 1
                Marshal.Copy(px, y * w * 3, New IntPtr(d.Scan0.ToInt64 + CLng(y) * d.Stride), w * 3)
            Next
            b.UnlockBits(d)
            Return b
        End Function

        Private Shared Function MapPixels(ByVal src As Bitmap, ByVal map As PixelMap) As Bitmap
            Return MapPixels(src, map, New Rectangle(0, 0, src.Width, src.Height))
        End Function

        ''' <summary>
        ''' Runs map on every pixel inside rect (cut to the picture); the rest is copied.
        ''' </summary>
        Private Shared Function MapPixels(ByVal src As Bitmap, ByVal map As PixelMap, ByVal rect As Rectangle) As Bitmap
            Dim px As Byte() = ReadPixels(src)
            Dim area As Rectangle = Rectangle.Intersect(rect, New Rectangle(0, 0, src.Width, src.Height))
            Dim r, g, b As Integer
            For y As Integer = area.Top To area.Bottom - 1
                For i As Integer = (y * src.Width + area.Left) * 3 To (y * src.Width + area.Right) * 3 - 1 Step 3
                    b = px(i) : g = px(i + 1) : r = px(i + 2)
                    map(r, g, b)
                    px(i) = CByte(b) : px(i + 1) = CByte(g) : px(i + 2) = CByte(r)
                Next
                Report(y - area.Top, area.Height)
            Next
            Return MakeBitmap(px, src.Width, src.Height)
        End Function

        Private Shared Function ApplyTables(ByVal src As Bitmap, ByVal red As Integer(), ByVal green As Integer(), ByVal blue As Integer()) As Bitmap
            Return MapPixels(src, Sub(ByRef r As Integer, ByRef g As Integer, ByRef b As Integer)
                                      r = red(r) : g = green(g) : b = blue(b)
                                  End Sub)
        End Function

        ''' <summary>
        ''' Each output pixel takes the colour at the source point map gives, read between the
        ''' four nearest pixels.
        ''' </summary>
        Private Shared Function Warp(ByVal src As Bitmap, ByVal map As PointMap) As Bitmap
            Dim w As Integer = src.Width, h As Integer = src.Height
            Dim px As Byte() = ReadPixels(src)
            Dim out(px.Length - 1) As Byte
            Dim sx, sy As Double
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    map(x, y, sx, sy)
                    sx = Math.Max(0, Math.Min(w - 1, sx)) : sy = Math.Max(0, Math.Min(h - 1, sy))
                    Dim x1 As Integer = CInt(Math.Floor(sx)), y1 As Integer = CInt(Math.Floor(sy))
                    Dim x2 As Integer = Math.Min(w - 1, x1 + 1), y2 As Integer = Math.Min(h - 1, y1 + 1)
                    Dim fx As Double = sx - x1, fy As Double = sy - y1
                    For c As Integer = 0 To 2
                        Dim top As Double = px((y1 * w + x1) * 3 + c) * (1 - fx) + px((y1 * w + x2) * 3 + c) * fx
                        Dim bottom As Double = px((y2 * w + x1) * 3 + c) * (1 - fx) + px((y2 * w + x2) * 3 + c) * fx
                        out((y * w + x) * 3 + c) = Clamp(top * (1 - fy) + bottom * fy)
                    Next
                Next
                Report(y, h)
            Next
            Return MakeBitmap(out, w, h)
        End Function

        ''' <summary>
        ''' The mean of the (2 radius + 1) square around each pixel; the edge pixels repeat.
        ''' </summary>
        Private Shared Function BoxBlur(ByVal px As Byte(), ByVal w As Integer, ByVal h As Integer, ByVal radius As Integer) As Byte()
            Dim across(px.Length - 1) As Byte, out(px.Length - 1) As Byte
            BlurLines(px, across, w, h, 3, w * 3, radius)
            BlurLines(across, out, h, w, w * 3, 3, radius)
            Return out
        End Function

        Private Shared Sub BlurLines(ByVal src As Byte(), ByVal dst As Byte(), ByVal count As Integer, ByVal lines As Integer, ByVal stepAlong As Integer, ByVal stepLine As Integer, ByVal radius As Integer)
            For line As Integer = 0 To lines - 1
                For p As Integer = 0 To count - 1
                    For c As Integer = 0 To 2
                        Dim sum As Integer = 0
                        For k As Integer = p - radius To p + radius
                            sum += src(line * stepLine + Math.Max(0, Math.Min(count - 1, k)) * stepAlong + c)
                        Next
                        dst(line * stepLine + p * stepAlong + c) = CByte((sum + radius) \ (2 * radius + 1))
                    Next
                Next
            Next
        End Sub

        Private Shared Function Sharpen(ByVal src As Bitmap, ByVal amount As Double) As Bitmap
            Dim px As Byte() = ReadPixels(src)
            Dim soft As Byte() = BoxBlur(px, src.Width, src.Height, 1)
            For i As Integer = 0 To px.Length - 1
                px(i) = Clamp(px(i) + (CInt(px(i)) - soft(i)) * amount)
            Next
            Return MakeBitmap(px, src.Width, src.Height)
        End Function

        Private Shared Function HistogramsOf(ByVal b As Bitmap) As ImageData
            Dim counted As New ImageData()
            counted.ImageBitmap = b
            HistogramDataBuilder.BuildHistogramData(counted)
            Return counted
        End Function

        ''' <summary>
        ''' Maps the levels that hold all but the darkest and the brightest half per cent of the
        ''' pixels onto 0 to 255, then applies gamma.
        ''' </summary>
        Private Shared Function StretchTable(ByVal hist As Integer(), ByVal gamma As Double) As Integer()
            Dim total As Long = 0
            For v As Integer = 0 To 255
                total += hist(v)
            Next
            Dim clip As Long = total \ 200, n As Long = 0
            Dim low As Integer = 0, high As Integer = 255
            Do While low < 255 AndAlso n + hist(low) <= clip
                n += hist(low) : low += 1
            Loop
            n = 0
            Do While high > 0 AndAlso n + hist(high) <= clip
                n += hist(high) : high -= 1
            Loop
            If high <= low Then low = 0 : high = 255
            Dim table(255) As Integer
            For v As Integer = 0 To 255
                table(v) = Clamp(255 * Math.Pow(Math.Max(0, Math.Min(1, (v - low) / (high - low))), gamma))
            Next
            Return table
        End Function

        ''' <summary>
        ''' The gamma that lifts a dark photo's mean brightness, after stretching, to 45 per cent.
        ''' A photo already that bright keeps gamma 1.
        ''' </summary>
        Private Shared Function ExposureGamma(ByVal gray As Integer()) As Double
            Dim table As Integer() = StretchTable(gray, 1)
            Dim total As Long = 0, sum As Double = 0
            For v As Integer = 0 To 255
                total += gray(v) : sum += gray(v) * table(v)
            Next
            Dim m As Double = sum / Math.Max(1, total) / 255
            If m >= 0.45 Then Return 1
            Return Math.Max(0.4, Math.Log(0.45) / Math.Log(Math.Max(m, 0.01)))
        End Function

        Private Shared Function ScaleTable(ByVal factor As Double) As Integer()
            Dim table(255) As Integer
            For v As Integer = 0 To 255
                table(v) = Clamp(v * factor)
            Next
            Return table
        End Function

        Friend Shared Function Luma(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer) As Double
            Return 0.299 * r + 0.587 * g + 0.114 * b
        End Function

        Private Shared Function Clamp(ByVal v As Double) As Byte
            Return CByte(Math.Max(0, Math.Min(255, Math.Round(v))))
        End Function

        ''' <summary>
        ''' Row done of total: takes the bar at the first row, moves it and gives it back after
        ''' the last row.
        ''' </summary>
        Private Shared Sub Report(ByVal done As Integer, ByVal total As Integer)
            If progressPanel Is Nothing Then Return
            If done = 0 Then
                progressPanel.StartUsing(ProgressPanel.ProgressBarUser.ImageProcessor)
                lastValue = -1
            End If
            Dim value As Integer = progressPanel.Minimum + (done + 1) * (progressPanel.Maximum - progressPanel.Minimum) \ total
            If value <> lastValue Then
                progressPanel(ProgressPanel.ProgressBarUser.ImageProcessor) = value
                lastValue = value
            End If
            If done = total - 1 Then progressPanel.EndUsing(ProgressPanel.ProgressBarUser.ImageProcessor)
        End Sub

#End Region

    End Class

End Namespace

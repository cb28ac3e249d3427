Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

Public Class ImageProcessorTests

    Private Shared Function Filled(ByVal w As Integer, ByVal h As Integer, ByVal c As Color) As Bitmap
        ' A 24-bit format has no alpha channel, so every pixel reads back opaque and ToArgb
        ' comparisons match plain colours.
        Dim b As New Bitmap(w, h, PixelFormat.Format24bppRgb)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(c)
        End Using
        Return b
    End Function

    Private Shared Function Data(ByVal b As Bitmap) As ImageData
        ' Wraps a bitmap in the ImageData that the processor methods take.
        Dim d As New ImageData()
        d.ImageBitmap = b
        Return d
    End Function

    ' Every pixel of a that differs from b lies inside area; at least one does.
    Private Shared Sub ChangedOnlyInside(ByVal a As Bitmap, ByVal b As Bitmap, ByVal area As Rectangle)
        Dim changed As Integer = 0
        For y As Integer = 0 To a.Height - 1
            For x As Integer = 0 To a.Width - 1
                ' ToArgb compares only the packed colour value, not the other state a Color holds.
                If a.GetPixel(x, y).ToArgb <> b.GetPixel(x, y).ToArgb Then
                    Assert.True(area.Contains(x, y), "changed outside at " & x & "," & y)
                    changed += 1
                End If
            Next
        Next
        ' Fails if nothing changed, so a tool that returns the picture untouched does not pass.
        Assert.True(changed > 0)
    End Sub

    <Fact>
    Public Sub RotationAndFlipMoveKnownPixel()
        ' Red at (0,0) of a 3x2 picture: Rotate 1 sends it to the top right (1,0) and Rotate 2 to
        ' the bottom left (0,2) of a 2x3 picture, Rotate 3 to (2,1), the opposite corner; Flip 2
        ' mirrors it to (2,0) and Flip 1 to (0,1).
        Dim src As Bitmap = Filled(3, 2, Color.Black)
        src.SetPixel(0, 0, Color.Red)
        Dim d As ImageData = Data(src)
        Dim cases As Object()() = {
            New Object() {ImageProcessor.Rotate(d, 1), New Point(1, 0)},
            New Object() {ImageProcessor.Rotate(d, 2), New Point(0, 2)},
            New Object() {ImageProcessor.Rotate(d, 3), New Point(2, 1)},
            New Object() {ImageProcessor.Flip(d, 2), New Point(2, 0)},
            New Object() {ImageProcessor.Flip(d, 1), New Point(0, 1)}}
        For Each c As Object() In cases
            Dim b As Bitmap = c(0), p As Point = c(1)
            ' Only the two quarter turns, the cases at (0,2) and (1,0), swap the sides to 2x3.
            Assert.Equal(If(p.Y = 2 Or (p.X = 1 And p.Y = 0), New Size(2, 3), New Size(3, 2)), b.Size)
            Assert.Equal(Color.Red.ToArgb, b.GetPixel(p.X, p.Y).ToArgb)
        Next
        ' The source keeps its pixel and size, so each operation returns a new bitmap.
        Assert.Equal(Color.Red.ToArgb, src.GetPixel(0, 0).ToArgb)
        Assert.Equal(New Size(3, 2), src.Size)
    End Sub

    <Fact>
    Public Sub AutoRotateFollowsExifOrientation()
        ' A JPEG photo, red in its top left quarter, tagged "turn 90 degrees clockwise".
        Dim drawn As Bitmap = Filled(32, 16, Color.Black)
        Using g As Graphics = Graphics.FromImage(drawn)
            g.FillRectangle(Brushes.Red, 0, 0, 16, 8)
        End Using
        Dim stream As New IO.MemoryStream()
        drawn.Save(stream, ImageFormat.Jpeg)
        Dim src As New Bitmap(stream)
        ' PropertyItem has no public constructor, so it is created through the non-public one.
        Dim item As PropertyItem = CType(Activator.CreateInstance(GetType(PropertyItem), True), PropertyItem)
        ' Tag 274 is the EXIF Orientation, type 3 is SHORT, and the value 6 means turn 90 degrees
        ' clockwise.
        item.Id = 274 : item.Type = 3 : item.Len = 2 : item.Value = BitConverter.GetBytes(CUShort(6))
        src.SetPropertyItem(item)
        ' The upload path reads the tag from the EXIF preview; the editor from the photo itself.
        Dim preview As Bitmap = ImageProcessor.MakeExifBitmap(src)
        For Each b As Bitmap In {ImageProcessor.AutoRotate(src, preview), ImageProcessor.AutoRotate(Data(src))}
            Assert.Equal(New Size(16, 32), b.Size)
            ' A clockwise turn makes 32x16 into 16x32 and moves the red 16x8 block to x 8..15, y
            ' 0..15, so (12,8) is red and (4,8) black; the loose limits allow for JPEG blur.
            Assert.True(b.GetPixel(12, 8).R > 200 And b.GetPixel(4, 8).R < 60)
        Next
        ' Without the tag the photo stays as it is.
        Assert.Equal(New Size(32, 16), ImageProcessor.AutoRotate(Data(drawn)).Size)
    End Sub

    <Fact>
    Public Sub ColourEffects()
        Dim src As Bitmap = Filled(4, 4, Color.FromArgb(200, 120, 40))
        src.SetPixel(1, 1, Color.FromArgb(10, 200, 90))
        Dim gray As Bitmap = ImageProcessor.ToGray24Bits(Data(src))
        ' Saturation -100 must give greys just as the grey conversion does.
        Dim flat As Bitmap = ImageProcessor.ColorSaturation(Data(src), -100, "")
        For Each b As Bitmap In {gray, flat}
            For Each p As Point In {New Point(0, 0), New Point(1, 1)}
                Dim c As Color = b.GetPixel(p.X, p.Y)
                Assert.True(c.R = c.G And c.G = c.B)
            Next
        Next
        ' Different inputs must stay different greys, not collapse to one value.
        Assert.NotEqual(gray.GetPixel(0, 0), gray.GetPixel(1, 1))
        ' Sepia: a grey turns into a warm brown, red over green over blue.
        Dim sepia As Color = ImageProcessor.ToSepiaImage(Data(Filled(2, 2, Color.FromArgb(100, 100, 100)))).GetPixel(0, 0)
        Assert.True(sepia.R > sepia.G And sepia.G > sepia.B And sepia.B > 60)
    End Sub

    <Fact>
    Public Sub AutoLevelStretchesNarrowRange()
        ' The picture holds only the levels 100 and 150, with 150 in the left half.
        Dim src As Bitmap = Filled(20, 20, Color.FromArgb(100, 100, 100))
        Using g As Graphics = Graphics.FromImage(src)
            g.FillRectangle(New SolidBrush(Color.FromArgb(150, 150, 150)), 0, 0, 10, 20)
        End Using
        Dim b As Bitmap = ImageProcessor.AutoLevel(Data(src))
        ' Auto level stretches 150 up to 255 and 100 down to 0.
        Assert.Equal(Color.FromArgb(255, 255, 255).ToArgb, b.GetPixel(0, 0).ToArgb)
        Assert.Equal(Color.FromArgb(0, 0, 0).ToArgb, b.GetPixel(19, 0).ToArgb)
    End Sub

    <Fact>
    Public Sub AreaToolsChangeOnlyInsideTheirRectangle()
        ' Red and purple stripes: red-eye finds the red, purple fringe the purple, the skin
        ' cleaner smooths the stripes.
        Dim src As Bitmap = Filled(40, 40, Color.FromArgb(200, 30, 40))
        For x As Integer = 0 To 39 Step 2
            For y As Integer = 0 To 39
                src.SetPixel(x, y, Color.FromArgb(150, 20, 200))
            Next
        Next
        ' The area covers x 10..25 and y 12..25.
        Dim area As New Rectangle(10, 12, 16, 14)
        ChangedOnlyInside(ImageProcessor.RedEyeReducation(Data(src), area, ""), src, area)
        ChangedOnlyInside(ImageProcessor.PurpleFringeRemoval(Data(src), area, ""), src, area)
        ChangedOnlyInside(ImageProcessor.SkinCleaner(Data(src), area, ""), src, area)
        ' A rectangle reaching past the edge is cut to the picture.
        ChangedOnlyInside(ImageProcessor.RedEyeReducation(Data(src), New Rectangle(-5, -5, 10, 10), ""), src, New Rectangle(0, 0, 5, 5))
    End Sub

    <Fact>
    Public Sub ImageAndCanvasSize()
        Dim src As Bitmap = Filled(10, 10, Color.Blue)
        ' A 10x10 picture is resized exactly to the 25x7 asked for.
        Assert.Equal(New Size(25, 7), ImageProcessor.ImageSize(Data(src), 25, 7, InterpolationMode.HighQualityBicubic, True).Size)
        ' A 20x10 picture given 8 becomes 8x4: the width is 8 and the height keeps the 2:1 ratio.
        Assert.Equal(New Size(8, 4), ImageProcessor.ReSizeImage(Filled(20, 10, Color.Blue), 8, InterpolationMode.Bilinear, False).Size)
        ' Anchor 3 keeps the photo top right, 7 bottom left, 5 in the middle; the rest is white.
        For Each c As Object() In {New Object() {3, New Point(19, 0), New Point(0, 15)},
                                   New Object() {7, New Point(0, 15), New Point(19, 0)},
                                   New Object() {5, New Point(10, 8), New Point(0, 0)}}
            ' The 10x10 photo on a 20x16 canvas: anchor 3 places it at x 10..19, y 0..9, and
            ' anchor 5 at x 5..14, y 3..12.
            Dim b As Bitmap = ImageProcessor.CanvasSize(Data(src), 20, 16, c(0))
            Assert.Equal(New Size(20, 16), b.Size)
            Assert.Equal(Color.Blue.ToArgb, b.GetPixel(c(1).X, c(1).Y).ToArgb)
            Assert.Equal(Color.White.ToArgb, b.GetPixel(c(2).X, c(2).Y).ToArgb)
        Next
    End Sub

    <Fact>
    Public Sub CaptionAndWatermarkDrawWhereTheStylePlaces()
        Dim src As Bitmap = Filled(200, 100, Color.Black)
        Dim caption As New CaptionStyle()
        DefaultCaptionStyle(caption)
        caption.text = "Hi"
        caption.dropShadow = False
        caption.transparency = 100
        caption.xOffset = 5 : caption.yOffset = 5
        ' The caption's default style places "Hi" in the bottom right quarter, x 100..199 and y
        ' 50..99.
        ChangedOnlyInside(ImageProcessor.Caption(Data(src), caption), src, New Rectangle(100, 50, 100, 50))

        Dim logo As Bitmap = Filled(10, 10, Color.White)
        Dim style As New LogoStyle() With {.position = LCPosition.TopLeft, .scalePercentage = 200, .transparency = 100, .xOffset = 30, .yOffset = 0}
        ' At 200% the 10x10 logo covers 20x20; the test expects it within x 3..22, y 0..19, and
        ' fully opaque white at (12,10).
        Dim marked As Bitmap = ImageProcessor.Watermark(Data(src), style, logo)
        ChangedOnlyInside(marked, src, New Rectangle(3, 0, 20, 20))
        Assert.Equal(Color.White.ToArgb, marked.GetPixel(12, 10).ToArgb)
    End Sub

    <Fact>
    Public Sub ProgressBarIsTakenAndGivenBack()
        Using form As New Form(), bar As New ComLib.CustomControl.ProgressStatusBar()
            Dim panel As New ComLib.CustomControl.ProgressPanel()
            bar.Panels.Add(panel)
            form.Controls.Add(bar)
            form.Show()
            ' The processor keeps the panel as shared static state; the Finally block clears it,
            ' so later tests do not reach this disposed panel.
            ImageProcessor.SetReferenceToProgressPanel(panel)
            Try
                panel.StartUsing(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile)
                ImageProcessor.ToGray24Bits(Data(Filled(5, 30, Color.Red)))
                ' The bar was busy opening files, so the operation left it alone.
                panel(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile) = 40
                ' Reading index 0 gives the 40 set for the open-file user, so the grey conversion
                ' did not take the bar.
                Assert.Equal(40, panel(0))
                panel.EndUsing(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile)
                ImageProcessor.ToGray24Bits(Data(Filled(5, 30, Color.Red)))
                ' Free again after the operation, so opening files can take it.
                panel.StartUsing(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile)
                ' StartUsing succeeds again, so the conversion gave the bar back.
                panel(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile) = 50
                Assert.Equal(50, panel(0))
            Finally
                ImageProcessor.SetReferenceToProgressPanel(Nothing)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HistogramCountsMatchKnownPicture()
        Dim src As Bitmap = Filled(20, 20, Color.FromArgb(10, 20, 30))
        Using g As Graphics = Graphics.FromImage(src)
            g.FillRectangle(Brushes.White, 0, 0, 20, 5)
        End Using
        Dim d As ImageData = Data(src)
        HistogramDataBuilder.BuildHistogramData(d)
        ' Of the 400 pixels, 300 are (10,20,30) and 100 are white, from the top five rows.
        Assert.Equal(300, d.RedHistogramData(10))
        Assert.Equal(300, d.GreenHistogramData(20))
        Assert.Equal(300, d.BlueHistogramData(30))
        Assert.Equal(100, d.RedHistogramData(255))
        ' The grey level 18 matches the common luma weighting: 2.99 + 11.74 + 3.42 = 18.15.
        Assert.Equal(300, d.GrayHistogramData(18))
        ' The combined histogram counts each white pixel once per channel: 100 x 3 = 300.
        Assert.Equal(300, d.RGBHistogramData(255))
        ' The framed count leaves out one pixel (a twentieth) on each side.
        HistogramDataBuilder.BuildFramedHistogramData(d)
        ' The framed count covers 18x18 pixels: white rows 1..4 give 4 x 18, and rows 5..18 give
        ' 14 x 18.
        Assert.Equal(18 * 4, d.RedHistogramData(255))
        Assert.Equal(18 * 14, d.RedHistogramData(10))
    End Sub

End Class

Namespace Global.Calrenix.PhotoRite.Toolkit

    ''' <summary>
    ''' Fills the histograms of an ImageData from its bitmap: per level 0 to 255, the number of
    ''' pixels with that red, green, blue and grey (luma) value; the RGB histogram adds the three
    ''' channel counts. HistogramDrawer plots them, the auto fixes read them.
    ''' </summary>
    Public Class HistogramDataBuilder

        Public Shared Sub BuildHistogramData(ByVal data As ComLib.Toolkit.ImageData)
            Build(data, 0)
        End Sub

        ''' <summary>
        ''' Counts only the pixels inside a frame that leaves out a twentieth of the width and
        ''' height on each side, so that borders and edge vignetting do not steer the auto fix.
        ''' </summary>
        Public Shared Sub BuildFramedHistogramData(ByVal data As ComLib.Toolkit.ImageData)
            Build(data, 20)
        End Sub

        Private Shared Sub Build(ByVal data As ComLib.Toolkit.ImageData, ByVal frameDivisor As Integer)
            Dim b As Bitmap = data.ImageBitmap
            Dim px As Byte() = ImageToolkit.ImageProcessor.ReadPixels(b)
            Dim red(256), green(256), blue(256), gray(256), rgb(256) As Integer
            Dim mx As Integer = 0, my As Integer = 0
            If frameDivisor > 0 Then mx = b.Width \ frameDivisor : my = b.Height \ frameDivisor
            For y As Integer = my To b.Height - 1 - my
                For i As Integer = (y * b.Width + mx) * 3 To (y * b.Width + b.Width - mx) * 3 - 1 Step 3
                    blue(px(i)) += 1 : green(px(i + 1)) += 1 : red(px(i + 2)) += 1
                    gray(CInt(ImageToolkit.ImageProcessor.Luma(px(i + 2), px(i + 1), px(i)))) += 1
                Next
            Next
            For v As Integer = 0 To 255
                rgb(v) = red(v) + green(v) + blue(v)
            Next
            data.RedHistogramData = red
            data.GreenHistogramData = green
            data.BlueHistogramData = blue
            data.GrayHistogramData = gray
            data.RGBHistogramData = rgb
        End Sub

    End Class

End Namespace

' Holds one snapshot of an edited image: the bitmap, the algorithm that produced it, and five
' histogram arrays. ImageInfo stores these snapshots as its history. Clone makes an independent
' copy by copying the bitmap through CopyBitmapByGraphics and cloning each array. DisposeData
' releases the bitmap and sets every array to Nothing, so Clone and histogram reads only work
' again after new values are assigned.
Imports ComLib.Common.ConstantDefinition
Namespace Toolkit

    Public Class ImageData

        Private picImage As Bitmap = Nothing
        Private algorithmName As ImageAlgorithmNameEnum = 0 'init by default 0 means normal image
        ''' <summary>
        ''' Declared with upper bound 256, so each array has 257 entries (indices 0 to 256).
        ''' PlotHistogram reads only 0 to 255.
        ''' </summary>
        Private redHistogram(256) As Integer
        Private greenHistogram(256) As Integer
        Private blueHistogram(256) As Integer
        Private grayHistogram(256) As Integer
        Private RGBHistogram(256) As Integer

        ''' <summary>
        ''' The setters in these properties store the caller's array reference, not a copy, so later
        ''' changes by the caller show through here.
        ''' </summary>
        Public Property RedHistogramData() As Integer()
            Get
                Return redHistogram
            End Get
            Set(ByVal Value As Integer())
                redHistogram = Value
            End Set
        End Property

        Public Property GreenHistogramData() As Integer()
            Get
                Return greenHistogram
            End Get
            Set(ByVal Value As Integer())
                greenHistogram = Value
            End Set
        End Property

        Public Property BlueHistogramData() As Integer()
            Get
                Return blueHistogram
            End Get
            Set(ByVal Value As Integer())
                blueHistogram = Value
            End Set
        End Property

        Public Property GrayHistogramData() As Integer()
            Get
                Return grayHistogram
            End Get
            Set(ByVal Value As Integer())
                grayHistogram = Value
            End Set
        End Property

        Public Property RGBHistogramData() As Integer()
            Get
                Return RGBHistogram
            End Get
            Set(ByVal Value As Integer())
                RGBHistogram = Value
            End Set
        End Property

        Public Property AlgorithmNameEnum() As ImageAlgorithmNameEnum
            Get
                If algorithmName = 0 Then
                    Return 0
                Else
                    Return algorithmName
                End If
            End Get
            Set(ByVal Value As ImageAlgorithmNameEnum)
                algorithmName = Value
            End Set
        End Property

        Public Property ImageBitmap() As Bitmap
            Get
                Return picImage
            End Get
            Set(ByVal Value As Bitmap)
                picImage = Value
            End Set
        End Property

        ''' <summary>
        ''' The bitmap is disposed but the field still refers to it, so ImageBitmap must not be used
        ''' after this call.
        ''' </summary>
        Public Sub DisposeData()
            If picImage IsNot Nothing Then picImage.Dispose()
            If Not redHistogram Is Nothing Then redHistogram = Nothing
            If Not greenHistogram Is Nothing Then greenHistogram = Nothing
            If Not blueHistogram Is Nothing Then blueHistogram = Nothing
            If Not grayHistogram Is Nothing Then grayHistogram = Nothing
            If Not RGBHistogram Is Nothing Then RGBHistogram = Nothing
        End Sub


        ''' <summary>
        ''' The algorithm is copied through the property, and every array is cloned, so the two
        ''' objects share no array.
        ''' </summary>
        Public Function Clone() As ImageData
            Dim tmpImageData As New ImageData
            tmpImageData.ImageBitmap = ComLib.Common.GlobalFunction.CopyBitmapByGraphics(picImage)
            tmpImageData.AlgorithmNameEnum = AlgorithmNameEnum
            tmpImageData.RedHistogramData = DirectCast(redHistogram.Clone, Integer())
            tmpImageData.GreenHistogramData = DirectCast(greenHistogram.Clone, Integer())
            tmpImageData.BlueHistogramData = DirectCast(blueHistogram.Clone, Integer())
            tmpImageData.GrayHistogramData = DirectCast(grayHistogram.Clone, Integer())
            tmpImageData.RGBHistogramData = DirectCast(RGBHistogram.Clone, Integer())
            Return tmpImageData
        End Function


    End Class

End Namespace

Imports System.Drawing.Drawing2D
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Resizes each photo to the width and height chosen from the lists, or, with FitToDimension,
''' keeps each photo's proportions and fits it within that size. OptionIndex picks the resampling
''' as the editor's size setting does.
''' </summary>
Public Class BatchResizeDialog

    ''' <summary>
    ''' OptionIndex picks from this array: 0 high-quality bicubic, 1 nearest neighbour, 2
    ''' high-quality bilinear. The option list must stay in that order, and OptionIndex must be 0 to
    ''' 2 when a photo is processed.
    ''' </summary>
    Private Shared ReadOnly interpolationModes() As InterpolationMode = {InterpolationMode.HighQualityBicubic, InterpolationMode.NearestNeighbor, InterpolationMode.HighQualityBilinear}
    ''' <summary>
    ''' Backs AutoSharpening and goes straight to ImageProcessor.ImageSize as its last argument.
    ''' </summary>
    Private autoSharp As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The first entry of each list is chosen so the getters give a usable index before the
        ' caller restores saved settings.
        WidthIndex = 0
        HeightIndex = 0
        OptionIndex = 0
    End Sub

    Public Property WidthIndex() As Integer
        Get
            Return cobWidth.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobWidth, value)
        End Set
    End Property

    Public Property HeightIndex() As Integer
        Get
            Return cobHeight.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobHeight, value)
        End Set
    End Property

    Public Property OptionIndex() As Integer
        Get
            Return cobOption.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobOption, value)
        End Set
    End Property

    Public Property FitToDimension() As Boolean
        Get
            Return chkFitToDimension.Checked
        End Get
        Set(ByVal value As Boolean)
            chkFitToDimension.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' Sharpens each photo lightly after resizing.
    ''' </summary>
    Public Property AutoSharpening() As Boolean
        Get
            Return autoSharp
        End Get
        Set(ByVal value As Boolean)
            autoSharp = value
        End Set
    End Property

    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        ' The size comes from the lists' text, not their index, so each entry must read as a whole
        ' number; CInt throws on any other text.
        Dim width As Integer = CInt(cobWidth.Text)
        Dim height As Integer = CInt(cobHeight.Text)
        If FitToDimension Then
            ' Floating division picks the tighter side: a 4000 x 2000 photo in 800 x 600 gives
            ' ratios 0.2 and 0.3, so 0.2 is used and the result is 800 x 400.
            Dim ratio As Double = Math.Min(width / photo.Width, height / photo.Height)
            ' Math.Max keeps a very thin photo from shrinking to nothing: 2 pixels times 0.2
            ' rounds to 0 and becomes 1.
            width = Math.Max(1, CInt(photo.Width * ratio))
            height = Math.Max(1, CInt(photo.Height * ratio))
        End If
        Return ImageProcessor.ImageSize(AsImageData(photo), width, height, interpolationModes(OptionIndex), autoSharp)
    End Function

End Class

Imports System.IO
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Lays the chosen logo picture (FileName in ImageDir) over each photo at the chosen position,
''' offset in pixels, orientation, scale of the logo's own size and opacity.
''' </summary>
Public Class BatchWatermarkDialog

    ''' <summary>
    ''' Never Nothing: both setters turn Nothing into an empty string before the path is joined.
    ''' </summary>
    Private logoFilename As String = ""
    Private logoDirectory As String = ""
    ''' <summary>
    ''' The decoded logo, drawn onto every photo; it is Nothing while the path cannot be read, which
    ''' is what CanStart tests.
    ''' </summary>
    Private logoBitmap As Bitmap

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The first position and orientation are chosen so the getters give a usable index before
        ' the caller restores saved settings.
        PositionIndex = 0
        OrientationIndex = 0
    End Sub

    Public Property FileName() As String
        Get
            Return logoFilename
        End Get
        Set(ByVal value As String)
            logoFilename = If(value, "")
            ' Each setter reloads the logo, so a caller setting ImageDir and then FileName decodes
            ' it twice, and only the second load counts.
            LogoChanged()
        End Set
    End Property

    Public Property ImageDir() As String
        Get
            Return logoDirectory
        End Get
        Set(ByVal value As String)
            logoDirectory = If(value, "")
            LogoChanged()
        End Set
    End Property

    ''' <summary>
    ''' The numeric box's value rounded to Integer; it becomes the logo's scale percentage.
    ''' </summary>
    Public Property ScaleIndex() As Integer
        Get
            Return CInt(nudScale.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudScale, value)
        End Set
    End Property

    Public Property OrientationIndex() As Integer
        Get
            Return cobOrientation.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobOrientation, value)
        End Set
    End Property

    Public Property PositionIndex() As Integer
        Get
            Return cobPosition.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobPosition, value)
        End Set
    End Property

    Public Property OffsetXIndex() As Integer
        Get
            Return CInt(nudOffsetX.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudOffsetX, value)
        End Set
    End Property

    Public Property OffsetYIndex() As Integer
        Get
            Return CInt(nudOffsetY.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudOffsetY, value)
        End Set
    End Property

    Public Property TransparencyIndex() As Integer
        Get
            Return CInt(nudTransparency.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudTransparency, value)
        End Set
    End Property

    ''' <summary>
    ''' A logo that cannot be read leaves OK off.
    ''' </summary>
    Private Sub LogoChanged()
        ' The joined path is kept in the text box, and ProcessPhoto reads it back from there as
        ' the style's file location.
        txtLogo.Text = Path.Combine(logoDirectory, logoFilename)
        ' The old logo is released before it is replaced, since each change of name or folder
        ' loads a new one.
        If logoBitmap IsNot Nothing Then logoBitmap.Dispose()
        Try
            logoBitmap = LoadPhoto(txtLogo.Text)
        Catch
            logoBitmap = Nothing
        End Try
        UpdateOKButton()
        ShowPreview(picPreview)
    End Sub

    Protected Overrides Function CanStart() As Boolean
        Return logoBitmap IsNot Nothing
    End Function

    Private Sub btnLogoBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLogoBrowse.Click
        Dim dlgLogo As New OpenFileDialog
        dlgLogo.Filter = Multilingual.GetResourcesString("ML_Image_LogoFileFilter")
        dlgLogo.InitialDirectory = logoDirectory
        If dlgLogo.ShowDialog(Me) <> DialogResult.OK Then Return
        ' The folder goes into the field directly, not through ImageDir, so the logo is loaded
        ' only once, by the FileName setter below.
        logoDirectory = Path.GetDirectoryName(dlgLogo.FileName)
        FileName = Path.GetFileName(dlgLogo.FileName)
    End Sub

    ''' <summary>
    ''' Shown is among the events so the preview is drawn once the dialog is first on screen.
    ''' </summary>
    Private Sub Option_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles nudScale.ValueChanged, nudOffsetX.ValueChanged, nudOffsetY.ValueChanged, nudTransparency.ValueChanged, cobPosition.SelectedIndexChanged, cobOrientation.SelectedIndexChanged, MyBase.Shown
        ShowPreview(picPreview)
    End Sub

    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        Dim style As New LogoStyle
        style.fileLocation = txtLogo.Text
        style.transparency = TransparencyIndex
        style.scalePercentage = ScaleIndex
        style.position = PositionIndex
        style.orientation = OrientationIndex
        ' LogoStyle keeps the offsets at ten times their pixels.
        style.xOffset = OffsetXIndex * 10
        ' The vertical offset is scaled the same way: 5 pixels are stored as 50.
        style.yOffset = OffsetYIndex * 10
        ' The same logo bitmap is handed in for every photo; only the photo's data changes from
        ' call to call.
        Return ImageProcessor.Watermark(AsImageData(photo), style, logoBitmap)
    End Function

End Class

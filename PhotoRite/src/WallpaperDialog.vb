Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports ComLib.Common
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit
Imports DesktopWallpaper

''' <summary>
''' Makes the photo handed in the desktop's wallpaper: centred at its own size, tiled from the top
''' left or stretched over the screen. The preview shows the screen as the wallpaper picture will
''' fill it; OK saves that picture and hands it to the desktop.
''' </summary>
Public Class WallpaperDialog

    Private photo As Bitmap

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetWallpaperImage(ByVal img As Bitmap)
        photo = img
        UpdatePreview()
    End Sub

    Private Function ChosenStyle() As WallpaperStyle
        If rabTile.Checked Then Return WallpaperStyle.Tiled
        If rabStretch.Checked Then Return WallpaperStyle.Stretched
        Return WallpaperStyle.Centered
    End Function

    ''' <summary>
    ''' The wallpaper picture, the size of the screen: black around a centred photo.
    ''' </summary>
    Private Function MakeWallpaper() As Bitmap
        Dim screenSize As Size = Screen.PrimaryScreen.Bounds.Size
        If ChosenStyle() = WallpaperStyle.Stretched Then
            Dim data As New ImageData
            data.ImageBitmap = photo
            Return ImageProcessor.ImageSize(data, screenSize.Width, screenSize.Height, InterpolationMode.HighQualityBicubic, False)
        End If
        Dim picture As New Bitmap(screenSize.Width, screenSize.Height, PixelFormat.Format24bppRgb)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.Black)
            If ChosenStyle() = WallpaperStyle.Centered Then
                g.DrawImage(photo, (screenSize.Width - photo.Width) \ 2, (screenSize.Height - photo.Height) \ 2, photo.Width, photo.Height)
            Else
                For y As Integer = 0 To screenSize.Height - 1 Step photo.Height
                    For x As Integer = 0 To screenSize.Width - 1 Step photo.Width
                        g.DrawImage(photo, x, y, photo.Width, photo.Height)
                    Next
                Next
            End If
        End Using
        Return picture
    End Function

    Private Sub UpdatePreview() Handles rabCenter.CheckedChanged, rabTile.CheckedChanged, rabStretch.CheckedChanged
        If photo Is Nothing Then Return
        Dim oldImage As Image = picPreview.Image
        picPreview.Image = MakeWallpaper()
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

    ''' <summary>
    ''' The picture is saved as a bitmap file, the format the desktop takes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim file As String = Path.Combine(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "PhotoRite Deluxe"), "Wallpaper.bmp")
        Try
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            picPreview.Image.Save(file, ImageFormat.Bmp)
            If Desktop.SetWallpaper(file, ChosenStyle()) Then
                DialogResult = DialogResult.OK
                Return
            End If
        Catch
        End Try
        ErrorMessage(Me, "The wallpaper could not be set.", Text)
    End Sub

End Class

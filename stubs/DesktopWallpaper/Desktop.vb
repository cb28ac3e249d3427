' Stand-in for the operating system's call that sets the desktop wallpaper (on Windows,
' SystemParametersInfo with SPI_SETDESKWALLPAPER, and the WallpaperStyle and TileWallpaper values
' under HKCU\Control Panel\Desktop), which has no desktop to change here. It records the picture
' file and the style it was given; the last call stands.
Namespace DesktopWallpaper

    Public Enum WallpaperStyle
        Centered
        Tiled
        Stretched
    End Enum

    Public Class Desktop

        Private Shared currentFile As String
        Private Shared currentStyle As WallpaperStyle

        ''' <summary>
        ''' False, with the wallpaper left as it was, when the picture file is not there.
        ''' </summary>
        Public Shared Function SetWallpaper(ByVal filename As String, ByVal style As WallpaperStyle) As Boolean
            If Not IO.File.Exists(filename) Then Return False
            currentFile = IO.Path.GetFullPath(filename)
            currentStyle = style
            Return True
        End Function

        ''' <summary>
        ''' The picture file of the wallpaper set last, or Nothing.
        ''' </summary>
        Public Shared ReadOnly Property Wallpaper() As String
            Get
                Return currentFile
            End Get
        End Property

        Public Shared ReadOnly Property Style() As WallpaperStyle
            Get
                Return currentStyle
            End Get
        End Property

    End Class

End Namespace

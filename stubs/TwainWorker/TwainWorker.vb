' Stand-in for the image toolkit's TWAIN scanner and camera interface
' (Calrenix.PhotoRite.Toolkit.TwainOrganizer.TwainWorker), which needs a TWAIN device and driver
' that cannot be had here. Its source is a folder named by the appSettings key TwainSourceFolder
' (a relative path is taken from the program's folder): each picture in it is one scanned page.
' No folder set, or none there, is a session with no source chosen.
Imports System.Configuration
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

Namespace Calrenix.PhotoRite.Toolkit.TwainOrganizer

    Public Class TwainWorker

        Public Event OnImageTransferred(ByVal filenames() As String)

        Public Property OutputDir As String
        Public Property FilenamePrefix As String
        Public Property JPEGQuality As Integer

        ' The window that owns the TWAIN session; the folder source needs none.
        Public Sub New(ByVal hwnd As IntPtr)
        End Sub

        ''' <summary>
        ''' Takes every picture in the source folder as a page, saves each as a JPEG of the set
        ''' quality in OutputDir (made when missing) under the next free name FilenamePrefix + number, and raises
        ''' OnImageTransferred with those files. Files that are no picture are passed over.
        ''' </summary>
        Public Sub SelectTwainSource()
            Dim source As String = ConfigurationManager.AppSettings("TwainSourceFolder")
            If String.IsNullOrEmpty(source) Then Return
            source = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, source)
            If Not Directory.Exists(source) Then Return

            Dim jpegCodec As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
            Dim quality As New EncoderParameters(1)
            quality.Param(0) = New EncoderParameter(Encoder.Quality, CLng(JPEGQuality))
            Dim pages() As String = Directory.GetFiles(source)
            Directory.CreateDirectory(OutputDir)
            Array.Sort(pages)
            Dim transferred As New List(Of String)
            Dim number As Integer = 0
            For Each page As String In pages
                Dim scanned As Bitmap
                Try
                    Using picture As Image = Image.FromFile(page)
                        scanned = New Bitmap(picture)
                    End Using
                Catch
                    Continue For
                End Try
                Dim target As String
                Do
                    number += 1
                    target = Path.Combine(OutputDir, FilenamePrefix & number.ToString("0000") & ".jpg")
                Loop While File.Exists(target)
                scanned.Save(target, jpegCodec, quality)
                scanned.Dispose()
                transferred.Add(target)
            Next
            RaiseEvent OnImageTransferred(transferred.ToArray())
        End Sub

    End Class

End Namespace

Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Drawing.Drawing2D
Imports ComLib.Common
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Exports the photos handed in as a web album in ExportDir: index.html with a thumbnail of each
''' photo, and a page per photo (page1.html, page2.html, ...) showing it at the chosen size with
''' links to the previous and next pages and back to the index. The pictures are JPEGs of the
''' chosen quality in the folders "images" and "thumbnails"; the chosen background picture is
''' copied beside the pages. The export runs under the batch dialogs' progress dialog.
''' </summary>
Public Class WebAlbumDialog

    Private Shared ReadOnly pictureSizes() As Integer = {640, 800, 1024, 1280}
    Private Const thumbnailSize As Integer = 120
    Private Const indexColumns As Integer = 4

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AnotherOutputDir = True
        ImageSize = 0
    End Sub

    Public Sub SetWebImageFilenames(ByVal filenames() As String)
        SetFilenames(New ArrayList(filenames))
    End Sub

    ''' <summary>
    ''' Shows the settings of the pages: title, footer and background.
    ''' </summary>
    Public Sub SetWebSettingVisible()
        grbWebPage.Visible = True
    End Sub

    Public Property Title() As String
        Get
            Return txtTitle.Text
        End Get
        Set(ByVal value As String)
            txtTitle.Text = value
        End Set
    End Property

    Public Property Footer() As String
        Get
            Return txtFooter.Text
        End Get
        Set(ByVal value As String)
            txtFooter.Text = value
        End Set
    End Property

    Public Property ExportDir() As String
        Get
            Return OutputDir
        End Get
        Set(ByVal value As String)
            OutputDir = value
        End Set
    End Property

    ''' <summary>
    ''' The background's place in the list; -1 (or one the list does not hold) is none.
    ''' </summary>
    Public Property Bg() As Integer
        Get
            Return lsbBackground.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < 0 Or value >= lsbBackground.Items.Count Then value = -1
            lsbBackground.SelectedIndex = value
        End Set
    End Property

    Public Property Quality() As Integer
        Get
            Return CInt(nudQuality.Value)
        End Get
        Set(ByVal value As Integer)
            SetValue(nudQuality, value)
        End Set
    End Property

    ''' <summary>
    ''' The picture size's place in the list (the longer side in pixels).
    ''' </summary>
    Public Property ImageSize() As Integer
        Get
            Return cobImageSize.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            SelectIndex(cobImageSize, value)
        End Set
    End Property

    ''' <summary>
    ''' Writes the photo's picture, thumbnail and page, then the index of the photos done so far,
    ''' so a stopped export leaves a working album. Nothing is left for the batch to save.
    ''' </summary>
    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        Dim number As Integer = photoFilenames.IndexOf(filename) + 1
        SavePicture(photo, "images", number, pictureSizes(ImageSize))
        SavePicture(photo, "thumbnails", number, thumbnailSize)
        Dim page As StringBuilder = PageStart()
        page.Append("<p>")
        If number > 1 Then page.Append("<a href=""page" & (number - 1) & ".html"">Previous</a> | ")
        page.Append("<a href=""index.html"">Index</a>")
        If number < photoFilenames.Count Then page.Append(" | <a href=""page" & (number + 1) & ".html"">Next</a>")
        page.AppendLine("</p>")
        page.AppendLine("<p><img src=""images/photo" & number & ".jpg"" alt=""" & Encode(Path.GetFileName(filename)) & """></p>")
        page.AppendLine("<p>" & Encode(Path.GetFileName(filename)) & "</p>")
        File.WriteAllText(Path.Combine(ExportDir, "page" & number & ".html"), PageEnd(page))

        Dim index As StringBuilder = PageStart()
        index.AppendLine("<table>")
        For i As Integer = 1 To number
            If i Mod indexColumns = 1 Then index.AppendLine("<tr>")
            Dim name As String = Encode(Path.GetFileName(CStr(photoFilenames(i - 1))))
            index.AppendLine("<td align=""center""><a href=""page" & i & ".html""><img src=""thumbnails/photo" & i & ".jpg"" alt=""" & name & """></a><br>" & name & "</td>")
            If i Mod indexColumns = 0 Or i = number Then index.AppendLine("</tr>")
        Next
        index.AppendLine("</table>")
        File.WriteAllText(Path.Combine(ExportDir, "index.html"), PageEnd(index))
        Return Nothing
    End Function

    ''' <summary>
    ''' The photo fitted within maxSize pixels, saved as folder\photoN.jpg with the photo's EXIF.
    ''' </summary>
    Private Sub SavePicture(ByVal photo As Bitmap, ByVal folder As String, ByVal number As Integer, ByVal maxSize As Integer)
        Dim dir As String = Path.Combine(ExportDir, folder)
        Directory.CreateDirectory(dir)
        Using picture As Bitmap = ImageProcessor.ReSizeImage(photo, maxSize, InterpolationMode.HighQualityBicubic, False)
            If GlobalFunction.SaveImageToFile(picture, Path.Combine(dir, "photo" & number & ".jpg"), Quality, True, photo, False) <> FileAccessResponse.Success Then
                Throw New IOException(folder & " " & number)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The head and title of a page; the background chosen is copied beside the pages.
    ''' </summary>
    Private Function PageStart() As StringBuilder
        Dim html As New StringBuilder
        html.AppendLine("<!DOCTYPE html>")
        html.AppendLine("<html><head><meta charset=""utf-8""><title>" & Encode(Title) & "</title></head>")
        If Bg >= 0 Then
            Dim background As String = "background" & Path.GetExtension(CStr(lsbBackground.Items(Bg)))
            Dim source As String = Path.Combine(Path.Combine(Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location), "Web Resources"), "background"), CStr(lsbBackground.Items(Bg)))
            File.Copy(source, Path.Combine(ExportDir, background), True)
            html.AppendLine("<body style=""background-image: url('" & background & "')"">")
        Else
            html.AppendLine("<body>")
        End If
        html.AppendLine("<h1>" & Encode(Title) & "</h1>")
        Return html
    End Function

    Private Function PageEnd(ByVal html As StringBuilder) As String
        html.AppendLine("<p>" & Encode(Footer) & "</p>")
        html.AppendLine("</body></html>")
        Return html.ToString()
    End Function

    Private Shared Function Encode(ByVal text As String) As String
        Return WebUtility.HtmlEncode(text)
    End Function

End Class

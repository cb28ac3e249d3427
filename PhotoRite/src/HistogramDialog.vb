Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit

''' <summary>
''' The histogram of the photo on display, drawn by ComLib's HistogramDrawer from the counts
''' HistogramDataBuilder makes. The main window makes one at start-up; it also holds the small
''' picture whose EXIF items every saved JPEG takes its own from.
''' </summary>
Public Class HistogramDialog

    Private drawer As New HistogramDrawer
    Private histogramData As ImageData
    Private exifSource As Bitmap

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        cobChannel.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Counts the levels of the photo handed in (its ImageData is left as it is) and draws them.
    ''' </summary>
    Public Sub SetImageData(ByVal data As ImageData)
        histogramData = New ImageData
        histogramData.ImageBitmap = data.ImageBitmap
        HistogramDataBuilder.BuildHistogramData(histogramData)
        lblSize.Text = data.ImageBitmap.Width & " x " & data.ImageBitmap.Height & " pixels"
        DrawHistogram()
    End Sub

    ''' <summary>
    ''' A tiny JPEG (HistogramDialog.ExifSource.jpg, built into the program) carrying the EXIF
    ''' items 270 (description), 305 (software) and 306 (date and time) that
    ''' GlobalFunction.SaveImageToFile fills in for each JPEG it saves. It is decoded from a file:
    ''' libgdiplus reads EXIF items from a file only, not from a stream.
    ''' </summary>
    Public Function GetHiddenExifSrcBitmap() As Bitmap
        If exifSource Is Nothing Then
            Dim file As String = IO.Path.GetTempFileName()
            Using resource As IO.Stream = GetType(HistogramDialog).Assembly.GetManifestResourceStream("PhotoRite.HistogramDialog.ExifSource.jpg"), copy As IO.Stream = IO.File.Create(file)
                resource.CopyTo(copy)
            End Using
            Using picture As Bitmap = CType(Image.FromFile(file), Bitmap)
                exifSource = CType(picture.Clone(), Bitmap)
            End Using
            Try
                IO.File.Delete(file)
            Catch
                ' GDI+ on Windows may keep the file open for the copy; it stays in the temp folder.
            End Try
        End If
        Return exifSource
    End Function

    Private Sub DrawHistogram() Handles cobChannel.SelectedIndexChanged
        drawer.Clear(Color.White)
        If histogramData IsNot Nothing Then
            Select Case cobChannel.SelectedIndex
                Case 0
                    drawer.PlotHistogram(histogramData.RedHistogramData, "Red")
                    drawer.PlotHistogram(histogramData.GreenHistogramData, "Green")
                    drawer.PlotHistogram(histogramData.BlueHistogramData, "Blue")
                Case 1 : drawer.PlotHistogram(histogramData.RedHistogramData, "Red")
                Case 2 : drawer.PlotHistogram(histogramData.GreenHistogramData, "Green")
                Case 3 : drawer.PlotHistogram(histogramData.BlueHistogramData, "Blue")
                Case Else : drawer.PlotHistogram(histogramData.GrayHistogramData, "Gray")
            End Select
        End If
        picHistogram.Image = drawer.Image
        picHistogram.Invalidate()
    End Sub

    ''' <summary>
    ''' The one dialog serves the whole session: shown modeless, closing only hides it.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If Not Modal And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
        MyBase.OnFormClosing(e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        If Not Modal Then Hide()
    End Sub

End Class

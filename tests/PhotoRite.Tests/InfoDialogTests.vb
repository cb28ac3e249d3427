Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports PhotoRite
Imports DesktopWallpaper

''' <summary>
''' The contact sheet, web album, wallpaper and histogram dialogs, set up as the main window sets
''' them up; their buttons are pressed from a timer and the files they write are read back.
''' </summary>
Public Class InfoDialogTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh instance in xUnit, so every test writes under its own uniquely named
    ''' temporary folder.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "infodlg" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the sheets and album subfolders that the dialogs
        ' create inside the folder.
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Presses the button once the dialog is up; a progress dialog left open has its button
    ''' pressed every four seconds.
    ''' </summary>
    Private Shared Function Press(ByVal dlg As Form, ByVal button As Button) As DialogResult
        Dim ticks As Integer = 0
        ' A Windows Forms timer ticks on the UI thread, so its handler keeps running inside the
        ' modal loop that ShowDialog starts below.
        Dim driver As New Timer With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    ticks += 1
                                    ' Only the first tick clicks the dialog's own button; at 50 ms
                                    ' a tick, ticks 80, 160 and so on fall every four seconds.
                                    If ticks = 1 Then button.PerformClick()
                                    If ticks Mod 80 = 0 Then
                                        ' The open progress dialogs are copied to an array first,
                                        ' because clicking Cancel can close a form and change
                                        ' Application.OpenForms while it is being walked.
                                        For Each f As IxreDex.ProgressDialog In Application.OpenForms.OfType(Of IxreDex.ProgressDialog)().ToArray()
                                            f.btnCancel.PerformClick()
                                        Next
                                    End If
                                End Sub
        driver.Start()
        Dim result As DialogResult = dlg.ShowDialog()
        ' Disposing the timer once ShowDialog returns stops it from clicking buttons on dialogs of
        ' later tests.
        driver.Dispose()
        Return result
    End Function

    Private Shared Function Filled(ByVal width As Integer, ByVal height As Integer, ByVal c As Color) As Bitmap
        Dim b As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(c)
        End Using
        Return b
    End Function

    <Fact>
    Public Sub ContactSheetsHoldEachThumbnailInsideItsCell()
        ' Seven colours against six boxes a sheet force a second sheet that holds a single photo.
        Dim colours() As Color = {Color.Red, Color.Lime, Color.Blue, Color.Yellow, Color.Magenta, Color.Cyan, Color.Black}
        Dim files As New ArrayList, thumbnails As New ArrayList, sizes As New ArrayList
        For i As Integer = 0 To colours.Length - 1
            files.Add(Path.Combine(folder, "photo" & i & ".jpg"))
            ' Wide and tall thumbnails by turns.
            thumbnails.Add(If(i Mod 2 = 0, Filled(200, 50, colours(i)), Filled(50, 200, colours(i))))
            sizes.Add(New Size(1600, 400))
        Next
        Dim dlg As New IndexImageDialog
        dlg.SetImageFilenames(files, thumbnails, sizes)
        dlg.OutputDir = Path.Combine(folder, "sheets")
        dlg.FilenamePrefix = "Sheet"
        dlg.ImageSize = 0
        dlg.ThumbnailSize = 3
        dlg.PortraitOrientation = True
        Assert.Equal(DialogResult.OK, Press(dlg, dlg.btnOK))

        ' 480 x 640 holds two columns and three rows of 200 x 150 boxes: 7 photos take 2 sheets.
        Dim boxes() As Rectangle = dlg.ThumbnailBoxes()
        Assert.Equal(6, boxes.Length)
        Assert.Equal(New ArrayList({Path.Combine(folder, "sheets", "Sheet1.jpg"), Path.Combine(folder, "sheets", "Sheet2.jpg")}), dlg.GetSavedFilenames)
        Dim sheets() As Bitmap = {Load(dlg.GetSavedFilenames(0)), Load(dlg.GetSavedFilenames(1))}
        For i As Integer = 0 To colours.Length - 1
            ' Photo i sits on sheet i \ 6 in box i Mod 6: photos 0 to 5 fill the first sheet, and
            ' photo 6 takes the first box of the second.
            Dim sheet As Bitmap = sheets(i \ 6)
            Dim box As Rectangle = boxes(i Mod 6)
            Dim middle As New Point(box.X + box.Width \ 2, box.Y + box.Height \ 2)
            Assert.Equal(New Size(480, 640), sheet.Size)
            Assert.True(New Rectangle(Point.Empty, sheet.Size).Contains(box))
            Assert.True(IsColour(sheet.GetPixel(middle.X, middle.Y), colours(i)))
            ' The box's own edges stay white where the shape leaves room, and so does all around it.
            For Each p As Point In {If(i Mod 2 = 0, New Point(middle.X, box.Y + 4), New Point(box.X + 4, middle.Y)), New Point(box.X - 3, middle.Y), New Point(box.Right + 2, middle.Y), New Point(middle.X, box.Y - 3)}
                Assert.True(IsColour(sheet.GetPixel(p.X, p.Y), Color.White), "photo " & i & " at " & p.ToString())
            Next
        Next
        ' Box 1 of the second sheet is empty because that sheet holds only photo 6; (X + 100, Y +
        ' 75) is the centre of a 200 x 150 box.
        Assert.True(IsColour(sheets(1).GetPixel(boxes(1).X + 100, boxes(1).Y + 75), Color.White))
    End Sub

    <Fact>
    Public Sub WebAlbumLinksAnIndexAndAPagePerPhoto()
        Dim files(1) As String
        For i As Integer = 0 To 1
            files(i) = Path.Combine(folder, "photo" & i & ".jpg")
            ' The first photo is wide at 1000 x 500 and the second is tall at 300 x 600, so both
            ' scaling directions are checked below.
            Filled(If(i = 0, 1000, 300), If(i = 0, 500, 600), Color.SteelBlue).Save(files(i), ImageFormat.Jpeg)
        Next
        Dim export As String = Path.Combine(folder, "album")
        Dim dlg As New WebAlbumDialog
        dlg.SetWebImageFilenames(files)
        dlg.SetWebSettingVisible()
        dlg.Title = "Summer & Sea"
        dlg.Footer = "Footer text"
        dlg.ExportDir = export
        dlg.Bg = -1
        dlg.Quality = 80
        dlg.ImageSize = 0
        Assert.Equal(DialogResult.OK, Press(dlg, dlg.btnOK))
        ' The pages and images checked below are read only after this call returns.
        dlg.CallProgressDialogStartAction()

        Dim pages As New Dictionary(Of String, String)
        For Each page As String In {"index.html", "page1.html", "page2.html"}
            pages(page) = File.ReadAllText(Path.Combine(export, page))
            ' The "&" in the title must come out HTML-encoded on every page.
            Assert.Contains("<h1>Summer &amp; Sea</h1>", pages(page))
            Assert.Contains("Footer text", pages(page))
            ' Every link and picture of every page is there.
            For Each link As Match In Regex.Matches(pages(page), "(?:href|src)=""([^""]+)""")
                Assert.True(File.Exists(Path.Combine(export, link.Groups(1).Value)), page & ": " & link.Groups(1).Value)
            Next
        Next
        ' Output names count from 1 while the alt text keeps the source name: photo0.jpg becomes
        ' page1.html, thumbnails/photo1.jpg and images/photo1.jpg.
        Assert.Contains("<a href=""page1.html""><img src=""thumbnails/photo1.jpg"" alt=""photo0.jpg"">", pages("index.html"))
        Assert.Contains("<a href=""page2.html""><img src=""thumbnails/photo2.jpg"" alt=""photo1.jpg"">", pages("index.html"))
        Assert.Contains("<img src=""images/photo1.jpg""", pages("page1.html"))
        ' The first page has no previous link and the last has no next link, so each links to the
        ' index and its one neighbour, in the order shown.
        Assert.Equal({"index.html", "page2.html"}, LinksOf(pages("page1.html")))
        Assert.Equal({"page1.html", "index.html"}, LinksOf(pages("page2.html")))
        ' The 1000 x 500 photo comes out 640 x 320, keeping its 2:1 shape. The 300 x 600 photo
        ' keeps its size, and its thumbnail is 60 x 120, again 1:2.
        Assert.Equal(New Size(640, 320), Load(Path.Combine(export, "images", "photo1.jpg")).Size)
        Assert.Equal(New Size(300, 600), Load(Path.Combine(export, "images", "photo2.jpg")).Size)
        Assert.Equal(New Size(60, 120), Load(Path.Combine(export, "thumbnails", "photo2.jpg")).Size)
    End Sub

    Private Shared Function LinksOf(ByVal html As String) As String()
        ' Only href values are collected, not src, and in the order they appear in the page.
        Return Regex.Matches(html, "href=""([^""]+)""").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    <Fact>
    Public Sub WallpaperIsSavedAsTheScreenShowsEachStyle()
        ' The red 20 x 20 square in the gray image's top-left corner marks where the image's
        ' origin landed on the wallpaper.
        Dim photo As Bitmap = Filled(200, 100, Color.Gray)
        Using g As Graphics = Graphics.FromImage(photo)
            g.FillRectangle(Brushes.Red, 0, 0, 20, 20)
        End Using
        ' Whatever the style, the saved wallpaper is expected to be exactly the size of the
        ' primary screen.
        Dim screenSize As Size = Screen.PrimaryScreen.Bounds.Size
        For Each style As WallpaperStyle In {WallpaperStyle.Centered, WallpaperStyle.Tiled, WallpaperStyle.Stretched}
            Dim dlg As New WallpaperDialog
            dlg.SetWallpaperImage(photo)
            ' Centered is the case with both options unchecked.
            dlg.rabTile.Checked = style = WallpaperStyle.Tiled
            dlg.rabStretch.Checked = style = WallpaperStyle.Stretched
            Assert.Equal(DialogResult.OK, Press(dlg, dlg.btnOK))
            Assert.Equal(style, Desktop.Style)
            Using wallpaper As Bitmap = Load(Desktop.Wallpaper)
                Assert.Equal(screenSize, wallpaper.Size)
                ' These are where a centred 200 x 100 image starts; on a 1920 x 1080 screen that
                ' is left 860, top 490.
                Dim left As Integer = (screenSize.Width - 200) \ 2, top As Integer = (screenSize.Height - 100) \ 2
                Select Case style
                    Case WallpaperStyle.Centered
                        Assert.True(IsColour(wallpaper.GetPixel(left + 10, top + 10), Color.Red) And IsColour(wallpaper.GetPixel(left + 100, top + 50), Color.Gray))
                        ' Outside the centred image, two pixels to its left and in the screen's
                        ' corner, the fill is black.
                        Assert.True(IsColour(wallpaper.GetPixel(left - 2, top + 10), Color.Black) And IsColour(wallpaper.GetPixel(5, 5), Color.Black))
                    Case WallpaperStyle.Tiled
                        ' Tiles repeat every 200 x 100 pixels, so (210, 110) lies in the red
                        ' corner of the diagonally next tile, while (100, 50) is the gray middle
                        ' of the first tile.
                        Assert.True(IsColour(wallpaper.GetPixel(10, 10), Color.Red) And IsColour(wallpaper.GetPixel(210, 110), Color.Red))
                        Assert.True(IsColour(wallpaper.GetPixel(100, 50), Color.Gray))
                    Case Else
                        ' Stretched to the screen, the red square covers a tenth of the width and
                        ' a fifth of the height. Its centre (10, 10) therefore maps to (W / 20, H
                        ' / 10), for example (96, 108) on 1920 x 1080.
                        Assert.True(IsColour(wallpaper.GetPixel(screenSize.Width \ 20, screenSize.Height \ 10), Color.Red))
                        Assert.True(IsColour(wallpaper.GetPixel(screenSize.Width - 5, screenSize.Height - 5), Color.Gray))
                End Select
            End Using
        Next
    End Sub

    <Fact>
    Public Sub HistogramDialogGivesTheExifSourceTheSavedJpegsTakeTheirItemsFrom()
        Dim source As Bitmap = New HistogramDialog().GetHiddenExifSrcBitmap()
        ' GetPropertyItem throws when the bitmap lacks the item, so the loop also proves that all
        ' three items exist.
        For Each id As Integer In {270, 305, 306}
            ' ASCII items, as GlobalFunction.SaveImageToFile writes its text into them.
            Assert.Equal(2S, source.GetPropertyItem(id).Type)
        Next
    End Sub

End Class

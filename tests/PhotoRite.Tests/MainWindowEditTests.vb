Imports System.Reflection

''' <summary>
''' The editing jobs of the main window, driven through its menus and buttons.
''' </summary>
Public Class MainWindowEditTests
    Inherits MainWindowFixture

    ''' <summary>
    ''' The picture the window shows: the current step of the photo's history.
    ''' </summary>
    Friend Shared Function Displayed(ByVal form As PhotoRiteMainForm) As Bitmap
        ' The window's current image and its history position are private fields, so they are read
        ' by reflection.
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim info As ComLib.Toolkit.ImageInfo = CType(GetType(PhotoRiteMainForm).GetField("currentImageInfo", flags).GetValue(form), ComLib.Toolkit.ImageInfo)
        ' The history index picks which step is current, so after an undo this returns the step
        ' before the last edit rather than the newest bitmap.
        Return info.GetHistory(CInt(GetType(PhotoRiteMainForm).GetField("historyListIndex", flags).GetValue(form))).ImageBitmap
    End Function

    Private Function Open(ByVal width As Integer, ByVal height As Integer) As Bitmap
        ' The test fails unless the photo finished loading and is shown before its bitmap is read.
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "photo.jpg", width, height, Color.White)))
        Return Displayed(form)
    End Function

    Private Shared Function IsDark(ByVal c As Color) As Boolean
        ' A channel at 60 or above counts as not dark, which leaves room for JPEG noise.
        Return c.R < 60 And c.G < 60 And c.B < 60
    End Function

    <Fact>
    Public Sub AdjustMenuRotatesFlipsAndOpensItsPanels()
        ' The file is tagged "turn a quarter clockwise" (a big-endian EXIF block with orientation 6),
        ' which Automatic does.
        Dim photo As String = MakePhoto(dir, "photo.jpg", 320, 240, Color.White)
        Dim jpeg As Byte() = IO.File.ReadAllBytes(photo)
        Dim orientation6 As Byte() = {&HFF, &HE1, 0, 34, 69, 120, 105, 102, 0, 0, 77, 77, 0, 42, 0, 0, 0, 8, 0, 1, 1, 18, 0, 3, 0, 0, 0, 1, 0, 6, 0, 0, 0, 0, 0, 0}
        ' The block goes right after the first two bytes, the JPEG start-of-image marker, so it
        ' becomes the file's first segment.
        IO.File.WriteAllBytes(photo, jpeg.Take(2).Concat(orientation6).Concat(jpeg.Skip(2)).ToArray())
        Assert.True(MainWindowTests.OpenPhotos(form, photo))
        ' Automatic turns the 320 x 240 photo upright to 240 x 320.
        form.meiAdj_RotateAuto.PerformClick()
        Assert.Equal(New Size(240, 320), Displayed(form).Size)
        ' Undo returns to the unturned photo, so the manual quarter turn also starts from 320 x
        ' 240.
        form.meiEdit_Undo.PerformClick()
        form.meiAdj_Rotate90CW.PerformClick()
        Dim turned As Bitmap = Displayed(form)
        Assert.Equal(New Size(240, 320), turned.Size)
        ' After the clockwise turn the dark pixel sits near the top-right corner. A horizontal
        ' flip moves it to the top left, and undoing the flip puts it back.
        Assert.True(IsDark(turned.GetPixel(230, 10)))
        form.meiAdj_Flip_Horizontal.PerformClick()
        Assert.True(IsDark(Displayed(form).GetPixel(10, 10)))
        form.meiEdit_Undo.PerformClick()
        Assert.True(IsDark(Displayed(form).GetPixel(230, 10)))
        ' Opening the colour panel is expected to check its own menu item and uncheck the file
        ' panel's item.
        form.meiAdj_Color.PerformClick()
        Assert.True(form.meiAdj_Color.Checked)
        Assert.False(form.meiFile_Show.Checked)
    End Sub

    <Fact>
    Public Sub ViewMenuZoomsToTheChosenLevel()
        Open(320, 240)
        form.meiView_Magnify_200.PerformClick()
        ' The 200% item sets a zoom factor of 2 and replaces fit-to-window as the checked view.
        Assert.Equal(2.0F, form.pipImagePanel.GetZoomValue())
        Assert.True(form.meiView_Magnify_200.Checked)
        Assert.False(form.meiView_FitToWin.Checked)
    End Sub

    <Fact>
    Public Sub FreeCropCutsTheChosenRatio()
        Open(400, 200)
        form.rabSize_FreeCropOpt1.Checked = True
        form.btnSize_FreeCrop_StartStop.PerformClick()
        form.btnSize_FreeCrop_Crop.PerformClick()
        Dim cropped As Bitmap = Displayed(form)
        ' The 400 x 200 photo is 2:1, so a 4:3 result shows the crop used the chosen ratio; the
        ' third argument compares to one decimal place, so 1.33 is taken as 1.3.
        Assert.Equal(4.0 / 3.0, cropped.Width / cropped.Height, 1)
        ' A height under 200 shows the crop frame does not span the photo's full height.
        Assert.True(cropped.Height < 200)
    End Sub

    <Fact>
    Public Sub RotateByTheChosenAngle()
        Open(320, 240)
        form.nudSize_RotateDegree.Value = 90
        ' The slider counts tenths of a degree, so 90 degrees is 900.
        Assert.Equal(900, form.trbSize_RotateDegree.Value)
        form.rabSize_Rotate_FitImage.Checked = True
        form.btnSize_Rotate.PerformClick()
        Dim turned As Bitmap = Displayed(form)
        ' A quarter turn with the fit option turns 320 x 240 into about 240 x 320; one pixel
        ' either way allows for rounding.
        Assert.InRange(turned.Width, 239, 241)
        Assert.InRange(turned.Height, 319, 321)
        Assert.True(IsDark(turned.GetPixel(turned.Width - 10, 10)))
        ' Typed text stays as typed while the slider follows it.
        Dim box As TextBox = form.nudSize_RotateDegree.Controls.OfType(Of TextBox)().First()
        box.SelectAll()
        box.SelectedText = "4"
        box.SelectedText = "5"
        Assert.Equal("45", form.nudSize_RotateDegree.Text)
        ' While the text stays "45", the slider already shows 45 degrees as 450.
        Assert.Equal(450, form.trbSize_RotateDegree.Value)
    End Sub

    <Fact>
    Public Sub LogoAndFrameArePutOnThePhoto()
        Open(320, 240)
        Dim logo As String = MakePhoto(dir, "logo" & Guid.NewGuid().ToString("N") & ".png", 40, 40, Color.Red)
        Assert.True(form.lsbLogoImage.AddImage(logo, True))
        form.lsbLogoImage.SelectedIndex = 0
        form.cobDecorate_Logo_Position.SelectedIndex = ComLib.Common.ConstantDefinition.LCPosition.BottomRight
        form.nudDecorate_Logo_Transparency.Value = 100
        form.nudDecorate_Logo_XOffset.Value = 0
        form.nudDecorate_Logo_YOffset.Value = 0
        ' Bottom right with no offsets puts the 40 x 40 logo on x 280 to 319 and y 200 to 239 of
        ' the 320 x 240 photo, so (290, 215) lies inside it.
        form.btnDecorate_Logo_OK.PerformClick()
        Dim marked As Bitmap = Displayed(form)
        Assert.True(marked.GetPixel(290, 215).R > 200 And marked.GetPixel(290, 215).G < 80)
        Assert.Equal(Color.White.ToArgb(), marked.GetPixel(160, 120).ToArgb() Or &HF0F0F0)

        Dim frameFile As String = IO.Path.Combine(dir, "frame" & Guid.NewGuid().ToString("N") & ".png")
        Using frame As New Bitmap(100, 100)
            Using g As Graphics = Graphics.FromImage(frame)
                g.Clear(Color.Transparent)
                ' The frame image is a 10-pixel blue border around a transparent middle.
                g.DrawRectangle(New Pen(Color.Blue, 10), 0, 0, 99, 99)
            End Using
            frame.Save(frameFile, Imaging.ImageFormat.Png)
        End Using
        Assert.True(form.lsbFrameImage.AddImage(frameFile, True))
        form.lsbFrameImage.SelectedIndex = 0
        form.btnDecorate_Frame_OK.PerformClick()
        Dim framed As Bitmap = Displayed(form)
        ' At (2, 120), near the left edge, the frame's blue shows, while the logo at (290, 215)
        ' still shows red through the transparent middle.
        Assert.True(framed.GetPixel(2, 120).B > 200 And framed.GetPixel(2, 120).R < 80)
        Assert.True(framed.GetPixel(290, 215).R > 200)
        ' The logo and the frame are taken off their lists again, as they were before the test.
        form.lsbLogoImage.DelImage(0)
        form.lsbFrameImage.DelImage(0)
    End Sub

    <Fact>
    Public Sub CopyAndMovePutTheSelectedFilesInTheChosenFolder()
        Dim a As String = MakePhoto(dir, "a.jpg", 40, 30, Color.Red)
        Dim b As String = MakePhoto(dir, "b.jpg", 40, 30, Color.Blue)
        Assert.True(MainWindowTests.OpenPhotos(form, a, b))
        ' Both files must be selected, since copy and move act on the selection.
        form.meiEdit_SelectAll.PerformClick()
        Dim copies As String = NewFolder()
        ChooseFolder(form.addFolderBrowser, copies)
        form.meiEdit_CopyFiles.PerformClick()
        Assert.True(IO.File.Exists(IO.Path.Combine(copies, "a.jpg")) And IO.File.Exists(IO.Path.Combine(copies, "b.jpg")))
        ' Copying leaves the source file in place.
        Assert.True(IO.File.Exists(a))

        Dim moved As String = NewFolder()
        ChooseFolder(form.addFolderBrowser, moved)
        form.meiEdit_MoveFiles.PerformClick()
        Assert.False(IO.File.Exists(a) Or IO.File.Exists(b))
        Dim listed As New List(Of String)
        For Each item As ComLib.Toolkit.MyListViewItem In form.lsvImageFile.Items
            listed.Add(item.ImageFilePath)
        Next
        ' The list keeps its order but now points at the moved files.
        Assert.Equal({IO.Path.Combine(moved, "a.jpg"), IO.Path.Combine(moved, "b.jpg")}, listed.ToArray())
        Assert.True(IO.File.Exists(listed(0)) And IO.File.Exists(listed(1)))
    End Sub

    <Fact>
    Public Sub TheJpegQualityChosenInSettingsIsUsedByTheNextSave()
        Dim photo As String = MakeNoisyPhoto(dir, "noisy.jpg")
        Dim sizes As New List(Of Long)
        Assert.True(MainWindowTests.OpenPhotos(form, photo))
        ' The last pass puts the default quality back for later runs.
        For Each quality As Integer In {95, 20, 90}
            ' The settings dialog is modal, so its handler is registered before the menu click
            ' that opens it; the handler sets the quality and confirms.
            WhenShown("CustomSettings", Sub(f)
                                            CType(f, CustomSettings).JPEGQuality = quality
                                            CType(f, CustomSettings).btnOK.PerformClick()
                                        End Sub)
            form.meiTools_Setting.PerformClick()
            ' Rotating gives each pass an edit, so each save writes the file again with the
            ' quality just chosen.
            form.meiAdj_Rotate180.PerformClick()
            form.meiFile_Save.PerformClick()
            sizes.Add(New IO.FileInfo(photo).Length)
        Next
        ' Quality 20 must give a file under half the size of quality 95; the sizes go into the
        ' failure message.
        Assert.True(sizes(1) < sizes(0) / 2, String.Join(",", sizes))
    End Sub

End Class

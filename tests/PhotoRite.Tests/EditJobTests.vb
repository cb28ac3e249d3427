Imports System.Reflection
Imports ComLib.CustomControl

''' <summary>
''' The viewing jobs of the main window: zoom, fit, pointer and hand, full screen, the bars it
''' shows, slide show and media.
''' </summary>
Public Class ViewJobTests
    Inherits MainWindowFixture

    Private Sub PressImageTool(ByVal index As Integer)
        ' Flipping Pushed first copies what a real click does to a toggle button before the
        ' toolbar raises its click event. The window then reads the new state.
        form.tbrImage.Buttons(index).Pushed = Not form.tbrImage.Buttons(index).Pushed
        EditJobTests.Raise(form.tbrImage, "OnButtonClick", New ToolBarButtonClickEventArgs(form.tbrImage.Buttons(index)))
    End Sub

    <Fact>
    Public Sub ZoomsInAndOutByMenuAndZoomToolAndFitsTheWindow()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "big.jpg", 1600, 1200, Color.White)))
        Dim panel As PCImagePanel = form.pipImagePanel
        Dim fit As Single = panel.GetZoomValue()
        ' The fit zoom must be below 1 and must scale either the 1600 width or the 1200 height to
        ' the panel's size, within 2 pixels.
        Assert.True(fit < 1 And (Math.Abs(1600 * fit - panel.Width) < 2 Or Math.Abs(1200 * fit - panel.Height) < 2), fit.ToString())
        form.meiView_ZoomIn.PerformClick()
        Dim larger As Single = panel.GetZoomValue()
        Assert.True(larger > fit)
        form.meiView_ZoomIn.PerformClick()
        ' One zoom in followed by one zoom out must land on the same value, so the two steps undo
        ' each other exactly.
        form.meiView_ZoomOut.PerformClick()
        Assert.Equal(larger, panel.GetZoomValue())

        ' Button 2 is the zoom tool. A left click on the photo zooms in, and a right click zooms
        ' back out to the same value.
        PressImageTool(2)
        EditJobTests.ClickPhoto(form, New Point(800, 600))
        Assert.True(panel.GetZoomValue() > larger)
        EditJobTests.ClickPhoto(form, New Point(800, 600), button:=MouseButtons.Right)
        Assert.Equal(larger, panel.GetZoomValue())
        ' The zoom box shows the value as a percentage, so a zoom of 0.5 gives "50%".
        Assert.StartsWith(CInt(larger * 100).ToString() & "%", form.cobImageZoom.Text)

        form.meiView_FitToWin.PerformClick()
        Assert.Equal(fit, panel.GetZoomValue())
        ' Fit to window is shown as checked as well as applied.
        Assert.True(form.meiView_FitToWin.Checked)
    End Sub

    <Fact>
    Public Sub HandToolPansThePhotoAndPointerEndsIt()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "big.jpg", 1600, 1200, Color.White)))
        ' Actual size makes the 1600x1200 photo larger than the panel, so the panel can scroll.
        form.meiView_ActualSize.PerformClick()
        Dim panel As PCImagePanel = form.pipImagePanel
        PressImageTool(1)
        Assert.NotEqual(Cursors.Default, panel.Cursor)
        Dim start As Point = panel.AutoScrollPosition
        ' The hand follows the pointer itself, so the pointer is moved for real.
        Cursor.Position = panel.PointToScreen(New Point(200, 200))
        EditJobTests.Raise(panel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 200, 200, 0))
        Cursor.Position = panel.PointToScreen(New Point(150, 170))
        EditJobTests.Raise(panel, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 150, 170, 0))
        EditJobTests.Raise(panel, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 150, 170, 0))
        ' Moving the hand 50 pixels left and 30 up moves the scroll position by the same amounts,
        ' from start to start minus (50,30).
        Assert.Equal(New Point(start.X - 50, start.Y - 30), panel.AutoScrollPosition)

        ' Button 0 is the pointer. Choosing it releases the hand button and brings back the arrow
        ' cursor.
        PressImageTool(0)
        Assert.False(form.tbrImage.Buttons(1).Pushed)
        Assert.Equal(Cursors.Arrow, panel.Cursor)
    End Sub

    ''' <summary>
    ''' The picture a PCImagePanel is showing.
    ''' </summary>
    Private Shared Function ShownIn(ByVal panel As PCImagePanel) As Bitmap
        ' Reads a private field by reflection. If that field is renamed, GetField returns Nothing
        ' and this line throws.
        Return CType(GetType(PCImagePanel).GetField("im", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel), Bitmap)
    End Function

    <Fact>
    Public Sub FullScreenPreviewShowsTheEditedPhotoUntilClicked()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "photo.jpg", 320, 240, Color.White)))
        form.meiAdj_Rotate90CW.PerformClick()
        Dim shown As Bitmap = Nothing
        Dim closed As Boolean
        ' The callback runs while the modal preview is open, so anything it checks must be kept in
        ' locals for the asserts that run after PerformClick returns.
        WhenShown("FullScreenDisplayDlg", Sub(f)
                                              Dim preview As FullScreenDisplayDlg = CType(f, FullScreenDisplayDlg)
                                              shown = ShownIn(preview.pipImagePanel)
                                              AddHandler preview.FormClosing, Sub() closed = True
                                              Try
                                                  EditJobTests.Raise(preview.pipImagePanel, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 100, 0))
                                              Finally
                                                  ' A click that left it open is a failure; Escape then ends it.
                                                  Dim byClick As Boolean = closed
                                                  If Not byClick Then EditJobTests.Raise(f, "ProcessDialogKey", Keys.Escape)
                                                  ' Putting the flag back hides the close by Escape
                                                  ' from the assertion below.
                                                  closed = byClick
                                              End Try
                                          End Sub)
        form.meiView_FullScreenDisplay.PerformClick()
        ' Same rather than Equal: the preview must show the very Bitmap object the window holds
        ' after the rotation.
        Assert.Same(MainWindowEditTests.Displayed(form), shown)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub FullScreenWindowDropsItsBorderUntilEscape()
        Dim normal As Rectangle = form.Bounds
        form.meiView_FullScreen.PerformClick()
        Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
        Assert.True(form.tbbMain_FullScreen.Pushed)
        EditJobTests.Raise(form, "ProcessDialogKey", Keys.Escape)
        Assert.Equal(FormBorderStyle.Sizable, form.FormBorderStyle)
        ' Leaving full screen must give back the exact bounds the window had before.
        Assert.Equal(normal, form.Bounds)
        Assert.False(form.meiView_FullScreen.Checked)
    End Sub

    <Fact>
    Public Sub ViewMenuHidesAndShowsTheBars()
        Dim bars As New Dictionary(Of MenuItem, Control) From {
            {form.meiView_LargeIconToolbar, form.palMainToolbar}, {form.meiView_ImageToolbar, form.tbrImage},
            {form.meiView_Statusbar, form.stbMain}, {form.meiView_ShortcutTab, form.palShortCutMain}}
        ' With an edit panel open, its pane keeps the edit panel's width.
        form.meiAdj_Exposure.PerformClick()
        Dim paneWidth As Integer = form.palLeftMain.Width
        For Each bar As KeyValuePair(Of MenuItem, Control) In bars
            ' Twice, so the settings saved on closing stay as they were.
            For Each shown As Boolean In {Not bar.Key.Checked, bar.Key.Checked}
                bar.Key.PerformClick()
                Assert.Equal(shown, bar.Key.Checked)
                Assert.Equal(shown, bar.Value.Visible)
            Next
        Next
        ' Hiding and showing the bars must not resize the left pane that holds the open edit
        ' panel.
        Assert.Equal(paneWidth, form.palLeftMain.Width)
    End Sub

    <Fact>
    Public Sub SlideShowPlaysTheListedPhotosFromTheCurrentOne()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "red.jpg", 320, 240, Color.Red), MakePhoto(dir, "blue.jpg", 320, 240, Color.Blue)))
        Dim colours As New List(Of Color)
        Dim interval As Integer
        WhenShown("FullScreenDisplayDlg", Sub(f)
                                              Dim show As FullScreenDisplayDlg = CType(f, FullScreenDisplayDlg)
                                              ' Pixel (300,200) lies inside the 320x240 photos.
                                              ' The colour limits leave room for JPEG colour loss.
                                              colours.Add(ShownIn(show.pipImagePanel).GetPixel(300, 200))
                                              ' A stopped timer records 0, which fails the check
                                              ' below, so the show must already be advancing by
                                              ' itself.
                                              interval = If(show.slideShowTimer.Enabled, show.slideShowTimer.Interval, 0)
                                              show.meiNext.PerformClick()
                                              colours.Add(ShownIn(show.pipImagePanel).GetPixel(300, 200))
                                              ' Escape closes the show so that PerformClick can
                                              ' return.
                                              EditJobTests.Raise(f, "ProcessDialogKey", Keys.Escape)
                                          End Sub)
        form.meiTools_SlideShow.PerformClick()
        Assert.Equal(2, colours.Count)
        ' The first colour must be red because the show starts from the current photo, and meiNext
        ' must then bring blue.
        Assert.True(colours(0).R > 200 And colours(0).B < 60, colours(0).ToString())
        Assert.True(colours(1).B > 200 And colours(1).R < 60, colours(1).ToString())
        Assert.True(interval >= 1000, interval.ToString())
    End Sub

    <Fact>
    Public Sub AMediaFileIsPlayedInThePanelInsteadOfThePhoto()
        Dim clip As String = IO.Path.Combine(dir, "clip.avi")
        ' A file of 100 zero bytes is enough here; only its .avi name is used to open it as media.
        IO.File.WriteAllBytes(clip, New Byte(99) {})
        Assert.True(MainWindowTests.OpenPhotos(form, clip, MakePhoto(dir, "photo.jpg", 320, 240, Color.White)))
        ' Clearing the other item first leaves only the clip selected.
        form.lsvImageFile.Items(1).Selected = False
        form.lsvImageFile.Items(0).Selected = True
        ' The player does not appear at once, so the test waits for it.
        Assert.True(WaitFor(Function() form.myMediaPlayer.Visible))
        Assert.Equal(clip, form.myMediaPlayer.FileName)
        Assert.False(form.tbrImage.Visible)
        form.lsvImageFile.Items(0).Selected = False
        form.lsvImageFile.Items(1).Selected = True
        Assert.True(WaitFor(Function() Not form.myMediaPlayer.Visible))
        Assert.True(form.tbrImage.Visible)
        ' Selecting the photo again must put a picture back in the panel.
        Assert.NotNull(MainWindowEditTests.Displayed(form))
    End Sub

End Class

''' <summary>
''' The editing jobs of the side panels and their quick commands, each checked on the picture the
''' window shows.
''' </summary>
Public Class EditJobTests
    Inherits MainWindowFixture

    ''' <summary>
    ''' Calls a protected member, as the control's own input handling would.
    ''' </summary>
    Friend Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As Object)
        ' The runtime type of e picks the overload, so e must have the parameter's declared type.
        ' A boxed Keys finds ProcessDialogKey(Keys), and EventArgs.Empty finds
        ' OnScroll(EventArgs). With no match, GetMethod returns Nothing and Invoke throws.
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Presses the mouse on the shown photo's pixel from and lets it go over the pixel [to].
    ''' </summary>
    Friend Shared Sub ClickPhoto(ByVal form As PhotoRiteMainForm, ByVal from As Point, Optional ByVal [to] As Point? = Nothing, Optional ByVal button As MouseButtons = MouseButtons.Left)
        Dim panel As PCImagePanel = form.pipImagePanel
        ' Repaints the panel before its private padding fields are read.
        panel.Refresh()
        Dim at = Function(p As Point)
                     Dim pad = Function(name As String) CInt(GetType(PCImagePanel).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel))
                     ' Maps a photo pixel to panel coordinates: the pixel's centre (p+0.5) times
                     ' the zoom, plus the private padding and the scroll offset, which is negative
                     ' when scrolled. At zoom 2 with padding (10,20) and no scroll, pixel (125,45)
                     ' becomes (261,111).
                     Return New MouseEventArgs(button, 1, CInt((p.X + 0.5) * panel.GetZoomValue()) + pad("paddingX") + panel.AutoScrollPosition.X, CInt((p.Y + 0.5) * panel.GetZoomValue()) + pad("paddingY") + panel.AutoScrollPosition.Y, 0)
                 End Function
        Raise(panel, "OnMouseDown", at(from))
        ' With no [to] given, the button is released where it was pressed, which makes a plain
        ' click.
        Raise(panel, "OnMouseUp", at(If([to], from)))
    End Sub

    ''' <summary>
    ''' Moves the slider to value and lets it go, as a drag does.
    ''' </summary>
    Private Shared Sub Drag(ByVal slider As TrackBar, ByVal value As Integer)
        ' Setting Value raises no Scroll event, so OnScroll and the release are raised by hand, as
        ' a user's drag would raise them.
        slider.Value = value
        Raise(slider, "OnScroll", EventArgs.Empty)
        Raise(slider, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Sub

    ''' <summary>
    ''' A dim brownish photo (200x160, lossless) with a black block at the top left, a red eye at
    ''' (120-129, 40-49), a purple fringe at (40-59, 100-119) and one white speck at (150, 120).
    ''' </summary>
    Private Function OpenScene() As Bitmap
        Dim file As String = IO.Path.Combine(dir, "scene.bmp")
        Using bmp As New Bitmap(200, 160), g As Graphics = Graphics.FromImage(bmp)
            ' The background (90,75,65) is dim, which leaves room for brightening to show a clear
            ' rise.
            g.Clear(Color.FromArgb(90, 75, 65))
            g.FillRectangle(Brushes.Black, 0, 0, 50, 40)
            g.FillRectangle(New SolidBrush(Color.FromArgb(220, 40, 40)), 120, 40, 10, 10)
            g.FillRectangle(New SolidBrush(Color.FromArgb(170, 60, 200)), 40, 100, 20, 20)
            bmp.SetPixel(150, 120, Color.White)
            ' BMP keeps every pixel exact, so single pixels and changed areas can be compared
            ' exactly.
            bmp.Save(file, Imaging.ImageFormat.Bmp)
        End Using
        Assert.True(MainWindowTests.OpenPhotos(form, file))
        Return MainWindowEditTests.Displayed(form)
    End Function

    ''' <summary>
    ''' The smallest rectangle holding every pixel that differs between two pictures of one size.
    ''' </summary>
    Private Shared Function ChangedArea(ByVal a As Bitmap, ByVal b As Bitmap) As Rectangle
        Dim area As Rectangle = Rectangle.Empty
        For y As Integer = 0 To a.Height - 1
            For x As Integer = 0 To a.Width - 1
                ' ToArgb compares the full colour values, so a named colour and the same colour
                ' built from ARGB count as equal.
                If a.GetPixel(x, y).ToArgb() <> b.GetPixel(x, y).ToArgb() Then
                    ' Each differing pixel grows the union. Pixels differing only at (120,40) and
                    ' (129,49) give (120,40,10,10). Identical pictures give Rectangle.Empty, and b
                    ' must be at least as large as a.
                    area = If(area.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(area, New Rectangle(x, y, 1, 1)))
                End If
            Next
        Next
        Return area
    End Function

    Private Shared Function Sum(ByVal c As Color) As Integer
        ' Converting R to Integer first makes the sum an Integer. Adding the three Bytes directly
        ' would overflow above 255. The result ranges from 0 to 765.
        Return CInt(c.R) + c.G + c.B
    End Function

    <Fact>
    Public Sub AutoFixBrightensTheCurrentPhotoOnce()
        Dim before As Bitmap = OpenScene()
        form.meiAdj_AutoFix.PerformClick()
        Dim fixedPhoto As Bitmap = MainWindowEditTests.Displayed(form)
        ' The dim background must gain more than 200 in summed channels.
        Assert.True(Sum(fixedPhoto.GetPixel(100, 80)) > Sum(before.GetPixel(100, 80)) + 200)
        ' The watcher answers the message box with OK, so the second press does not block the
        ' test.
        Using watcher As New MessageBoxWatcher(DialogResult.OK)
            form.meiAdj_AutoFix.PerformClick()
            ' A second auto fix must keep the same Bitmap object and show exactly one message,
            ' with the localized text.
            Assert.Same(fixedPhoto, MainWindowEditTests.Displayed(form))
            Assert.Equal(Multilingual.GetResourcesString("ML_PhotoAlreadyFixed"), watcher.Texts.Single().Trim())
        End Using
    End Sub

    <Fact>
    Public Sub AutoFixOfSelectedOrAllPhotosGoesThroughTheBatchDialog()
        Dim files() As String = {MakePhoto(dir, "a.jpg", 80, 60, Color.FromArgb(100, 100, 100)), MakePhoto(dir, "b.jpg", 80, 60, Color.FromArgb(100, 100, 100)), MakePhoto(dir, "c.jpg", 80, 60, Color.FromArgb(100, 100, 100))}
        Assert.True(MainWindowTests.OpenPhotos(form, files))
        ' The third item is added to whatever selection the opening left, which the assertion
        ' expects to be a and c for the selected run.
        form.lsvImageFile.Items(2).Selected = True
        For Each run As MenuItem In {form.meiAutoFix_Selected, form.meiAutoFix_All}
            ' Each run gets its own new output folder, so the two runs' files stay apart.
            Dim export As String = NewFolder()
            WhenShown("BatchAutoFixDialog", Sub(f)
                                                CType(f, BatchAutoFixDialog).OutputDir = export
                                                CType(f, BatchAutoFixDialog).btnOK.PerformClick()
                                            End Sub)
            run.PerformClick()
            ' Sorting the names means the order of writing does not matter.
            Dim written As String() = IO.Directory.GetFiles(export).Select(Function(f) IO.Path.GetFileName(f)).OrderBy(Function(f) f).ToArray()
            Assert.Equal(If(run Is form.meiAutoFix_All, {"a.jpg", "b.jpg", "c.jpg"}, {"a.jpg", "c.jpg"}), written)
            Using photo As New Bitmap(IO.Path.Combine(export, "c.jpg"))
                ' The grey photo of 100 must come out brighter, with green above 200.
                Assert.True(photo.GetPixel(60, 40).G > 200)
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Opens the panel on page, presses button and gives back the picture it made, undone again.
    ''' </summary>
    Private Function Apply(ByVal panel As MenuItem, ByVal page As TabPage, ByVal button As Button) As Bitmap
        panel.PerformClick()
        ' The page is selected through its own TabControl, so one helper serves every panel.
        CType(page.Parent, TabControl).SelectedTab = page
        button.PerformClick()
        ' The result is the displayed bitmap right after the edit. The undo that follows restores
        ' the window's picture, while this object is still the one returned.
        Apply = MainWindowEditTests.Displayed(form)
        form.meiEdit_Undo.PerformClick()
    End Function

    <Fact>
    Public Sub OneClickExposureColourEnhanceAndEffectButtons()
        Dim before As Bitmap = OpenScene()
        Dim bg As Color = before.GetPixel(100, 80)
        Dim c As Color = Apply(form.meiAdj_Exposure, form.tabExposure_AutoLevel, form.btnExposure_AutoLevel).GetPixel(100, 80)
        ' Auto level must stretch the dim background so that green passes 240 while red and blue
        ' both rise.
        Assert.True(c.G > 240 And c.R > bg.R + 30 And c.B > bg.B, c.ToString())
        c = Apply(form.meiAdj_Exposure, form.tabExposure_AutoUnderExpo, form.btnExposure_AutoUnderExpo).GetPixel(100, 80)
        Assert.True(Sum(c) > Sum(bg) + 200 And c.R > c.G And c.G > c.B, c.ToString())
        c = Apply(form.meiAdj_Color, form.tabColor_WB, form.btnColor_WB).GetPixel(100, 80)
        ' White balance must bring the red and blue of the brownish background within 8 of each
        ' other.
        Assert.True(Math.Abs(CInt(c.R) - c.B) < 8, c.ToString())
        Dim clean As Bitmap = Apply(form.meiAdj_Enhancement, form.tabEnhance_Noise, form.btnEnhance_Noise)
        ' Noise removal must turn the lone white speck into background, yet leave the 10x10 red
        ' eye untouched.
        Assert.Equal(bg, clean.GetPixel(150, 120))
        Assert.Equal(before.GetPixel(125, 45), clean.GetPixel(125, 45))
        c = Apply(form.meiAdj_Effect, form.tabEffect_Gray, form.btnEffect_Gray).GetPixel(100, 80)
        Assert.True(c.R = c.G And c.G = c.B, c.ToString())
        c = Apply(form.meiAdj_Effect, form.tabEffect_Sepia, form.btnEffect_Sepia).GetPixel(100, 80)
        Assert.True(c.R > c.G And c.G > c.B And Sum(c) > Sum(bg), c.ToString())
        ' Every edit above was undone, so the window must be back on the original object.
        Assert.Same(before, MainWindowEditTests.Displayed(form))
    End Sub

    <Fact>
    Public Sub SlidersApplyTheirLevelWhenLetGo()
        Dim before As Bitmap = OpenScene()
        Dim bg As Color = before.GetPixel(100, 80)
        Drag(form.trbTabExposure_Brightness, 50)
        Dim brighter As Bitmap = MainWindowEditTests.Displayed(form)
        ' Brightness must raise the background by over 60 while the black block stays at red 0.
        Assert.True(Sum(brighter.GetPixel(100, 80)) > Sum(bg) + 60 And brighter.GetPixel(10, 10).R = 0, "brightness " & brighter.GetPixel(100, 80).ToString())
        ' Saturation at -100 must leave the background an even grey.
        Drag(form.trbTabColor_Saturation, -100)
        Dim grey As Color = MainWindowEditTests.Displayed(form).GetPixel(100, 80)
        Assert.True(grey.R = grey.G And grey.G = grey.B, grey.ToString())
        form.meiEdit_Undo.PerformClick()
        ' Two undos remove the saturation and then the brightness.
        form.meiEdit_Undo.PerformClick()

        Drag(form.trbTabExposure_Contrast, 50)
        Dim contrast As Bitmap = MainWindowEditTests.Displayed(form)
        ' Contrast must darken the dim background by over 60 and push the white speck's green to
        ' 255.
        Assert.True(Sum(contrast.GetPixel(100, 80)) < Sum(bg) - 60 And contrast.GetPixel(150, 120).G = 255, "contrast " & contrast.GetPixel(100, 80).ToString())
        form.meiEdit_Undo.PerformClick()
        ' Sharpening lifts the edge beside the black block; the soft lens blurs it into the block.
        Drag(form.trbTabEnhance_Sharp, 100)
        Assert.True(Sum(MainWindowEditTests.Displayed(form).GetPixel(50, 20)) > Sum(bg) + 30, "sharp " & MainWindowEditTests.Displayed(form).GetPixel(50, 20).ToString())
        form.meiEdit_Undo.PerformClick()
        Drag(form.trbTabEffect_SoftLensEffect, 3)
        Dim soft As Bitmap = MainWindowEditTests.Displayed(form)
        ' Column 50 lies just right of the black block and column 49 is its last black column, so
        ' the blur must darken the first and lighten the second.
        Assert.True(Sum(soft.GetPixel(50, 20)) < Sum(bg) - 30 And Sum(soft.GetPixel(49, 20)) > 30, "soft " & soft.GetPixel(50, 20).ToString() & soft.GetPixel(49, 20).ToString())
        ' With the soft lens undone from the menu, zero on the slider finds nothing to undo and
        ' still ends the busy cursor.
        form.meiEdit_Undo.PerformClick()
        Drag(form.trbTabEffect_SoftLensEffect, 0)
        Assert.Same(before, MainWindowEditTests.Displayed(form))
        Assert.Same(Cursors.Default, form.Cursor)
    End Sub

    <Fact>
    Public Sub MagicMirrorReflectsAndTurnsBackOff()
        Dim before As Bitmap = OpenScene()
        form.meiAdj_Effect.PerformClick()
        form.tabEffect.SelectedTab = form.tabEffect_MagicMirror
        ' Index 1 must put a dark copy of the top-left block at (190,10) and leave (10,10) as it
        ' was.
        form.cobEffect_MagicMirror.SelectedIndex = 1
        Dim mirrored As Bitmap = MainWindowEditTests.Displayed(form)
        Assert.True(Sum(mirrored.GetPixel(190, 10)) < 20, mirrored.GetPixel(190, 10).ToString())
        Assert.Equal(before.GetPixel(10, 10), mirrored.GetPixel(10, 10))
        form.cobEffect_MagicMirror.SelectedIndex = 0
        ' Index 0 turns the effect off and must bring back the very original bitmap.
        Assert.Same(before, MainWindowEditTests.Displayed(form))
    End Sub

    <Fact>
    Public Sub ClickToolsChangeThePhotoWhereClicked()
        Dim before As Bitmap = OpenScene()
        form.meiAdj_Color.PerformClick()
        form.tabColor.SelectedTab = form.tabColor_RedEyeRemoval
        form.btnColor_RedEye.Checked = True
        ClickPhoto(form, New Point(125, 45))
        Dim fixedEye As Bitmap = MainWindowEditTests.Displayed(form)
        ' The red eye tool must change exactly the 10x10 red square that was clicked, and darken
        ' it.
        Assert.Equal(New Rectangle(120, 40, 10, 10), ChangedArea(before, fixedEye))
        Assert.True(fixedEye.GetPixel(125, 45).R < 60)
        form.btnColor_RedEye.Checked = False

        form.tabColor.SelectedTab = form.tabColor_PurpleFringe
        form.btnColor_PurpleFringe.Checked = True
        ' The drag runs from (35,95) to (65,110). The changed area is the fringe's columns 40 to
        ' 59, cut at the drag's bottom edge to rows 100 to 110, hence a height of 11.
        ClickPhoto(form, New Point(35, 95), New Point(65, 110))
        Dim fringe As Rectangle = ChangedArea(fixedEye, MainWindowEditTests.Displayed(form))
        Assert.Equal(New Rectangle(40, 100, 20, 11), fringe)
        form.btnColor_PurpleFringe.Checked = False

        form.meiAdj_Effect.PerformClick()
        Dim tools As New Dictionary(Of CheckBox, TabPage) From {
            {form.btnEffect_SlimUp, form.tabEffect_SlimUp}, {form.btnEffect_BodyReshape, form.tabEffect_Invert}, {form.btnEffect_SkinCleaner, form.tabEffect_SkinCleaner}}
        For Each tool As KeyValuePair(Of CheckBox, TabPage) In tools
            Dim last As Bitmap = MainWindowEditTests.Displayed(form)
            form.tabEffect.SelectedTab = tool.Value
            tool.Key.Checked = True
            ClickPhoto(form, New Point(125, 45))
            Dim area As Rectangle = ChangedArea(last, MainWindowEditTests.Displayed(form))
            ' Each tool's change must include the pixel (124,44) and stay within 41 pixels
            ' sideways and 80 up or down of (125,45), which is the rectangle (84,-35,82,160).
            Assert.True(Not area.IsEmpty And area.Contains(124, 44) And Rectangle.Inflate(New Rectangle(125, 45, 0, 0), 41, 80).Contains(area), tool.Key.Name & " " & area.ToString())
            tool.Key.Checked = False
        Next
    End Sub

    <Fact>
    Public Sub ImageSizeResamplesAndCanvasSizeAddsRoomByTheAnchor()
        OpenScene()
        form.meiAdj_Size.PerformClick()
        form.tabSize.SelectedTab = form.tabSize_ImageSize
        form.chkSize_ImageSize_LockAspectRatio.Checked = True
        form.cobSize_ImageWidth.Text = "100"
        ' With the lock on, setting the width from 200 to 100 halves the height, so 160 becomes
        ' 80.
        Assert.Equal("80", form.cobSize_ImageHeight.Text)
        form.btnSize_ImageSize.PerformClick()
        Dim smaller As Bitmap = MainWindowEditTests.Displayed(form)
        Assert.Equal(New Size(100, 80), smaller.Size)
        ' After scaling down, (10,10) still lies in the black block and (60,60) in the background.
        Assert.True(smaller.GetPixel(10, 10).G < 20 And smaller.GetPixel(60, 60).G > 50)

        form.tabSize.SelectedTab = form.tabSize_CanvasSize
        form.chkSize_CanvasSize_LockAspectRatio.Checked = False
        ' The anchor grid's ninth box is found by its name.
        CType(form.dibSize_Anchor.Controls.Find("chk9", True).Single(), CheckBox).Checked = True
        form.nudSize_CanvasWidth.Value = 150
        form.nudSize_CanvasHeight.Value = 100
        form.btnSize_CanvasSize.PerformClick()
        Dim canvas As Bitmap = MainWindowEditTests.Displayed(form)
        Assert.Equal(New Size(150, 100), canvas.Size)
        Assert.Equal(Color.White.ToArgb(), canvas.GetPixel(20, 10).ToArgb())
        ' The old pixel (10,10) appears at (60,30), so the 100x80 picture sits at offset (50,20),
        ' the far corner of the 150x100 canvas. The added room, tested at (20,10), is white.
        Assert.Equal(smaller.GetPixel(10, 10), canvas.GetPixel(60, 30))
    End Sub

    <Fact>
    Public Sub CaptionIsWrittenWithTheDropShadowChosen()
        Dim before As Bitmap = OpenScene()
        form.meiAdj_Decorate.PerformClick()
        form.tabDecorate.SelectedTab = form.tabDecorate_Caption
        form.txtDecorate_Caption_Text.Text = "WWWW"
        form.cpbTabLCCaptionColor.SelectedColor = Color.Yellow
        form.nudTabLCCaptionTransparency.Value = 100
        ' Centred with zero offsets, the caption must cover the photo's middle (100,80).
        form.cobDecorate_Caption_Position.SelectedIndex = ComLib.Common.ConstantDefinition.LCPosition.Center
        form.nudDecorate_Caption_XOffset.Value = 0
        form.nudDecorate_Caption_YOffset.Value = 0
        form.chkTabLCDropShadow.Checked = True
        ' The shadow dialog is filled in and confirmed while it is shown modally.
        WhenShown("DropShadowMoreDlg", Sub(f)
                                           Dim shadow As DropShadowMoreDlg = CType(f, DropShadowMoreDlg)
                                           shadow.DSColor = Color.Blue
                                           shadow.DSTrans = 100
                                           shadow.DSXOffset = 6
                                           shadow.DSYOffset = 6
                                           shadow.btnOK.PerformClick()
                                       End Sub)
        form.btnTabLCDropShadowMore.PerformClick()
        form.btnDecorate_Caption_OK.PerformClick()
        Dim captioned As Bitmap = MainWindowEditTests.Displayed(form)
        Dim area As Rectangle = ChangedArea(before, captioned)
        ' The changed area must hold the centre and be narrower than 150.
        Assert.True(area.Contains(100, 80) And area.Width < 150, area.ToString())
        Dim yellow, blue As Boolean
        For x As Integer = area.Left To area.Right - 1
            For y As Integer = area.Top To area.Bottom - 1
                Dim c As Color = captioned.GetPixel(x, y)
                ' Yellow pixels come from the text and blue ones from the shadow, and both must
                ' appear within the changed area.
                yellow = yellow Or (c.R > 200 And c.G > 200 And c.B < 80)
                blue = blue Or (c.B > 200 And c.R < 80 And c.G < 80)
            Next
        Next
        Assert.True(yellow And blue)
    End Sub

End Class

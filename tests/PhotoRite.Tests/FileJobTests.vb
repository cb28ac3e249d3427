Imports System.IO
Imports System.Reflection
Imports ComLib.Common

''' <summary>
''' The file list, file management and undo/redo jobs of the main window, driven through its
''' menus, toolbars and dialogs.
''' </summary>
Public Class FileJobTests
    Inherits MainWindowFixture

    ''' <summary>
    ''' A toolbar button clicked: a toggle button changes state first, as under the mouse.
    ''' </summary>
    Private Shared Sub Press(ByVal bar As ToolBar, ByVal button As ToolBarButton)
        ' A toggle button's Pushed flips before the click is raised, so the form's click handler
        ' reads the new state and can act on it, for example to show or hide the file list.
        If button.Style = ToolBarButtonStyle.ToggleButton Then button.Pushed = Not button.Pushed
        ' OnButtonClick is protected, so it is reached through reflection with the fixture's
        ' Hidden binding flags; invoking it raises the toolbar's ButtonClick with this button, the
        ' same event the form's handler receives from a real click.
        GetType(ToolBar).GetMethod("OnButtonClick", Hidden).Invoke(bar, New Object() {New ToolBarButtonClickEventArgs(button)})
    End Sub

    ''' <summary>
    ''' A menu opened, as it reports its Popup.
    ''' </summary>
    Private Shared Sub Popup(ByVal menu As Menu)
        ' OnPopup is looked up on the menu's runtime type, so both context menus and menu items
        ' work; the tests call this before reading the Visible and Text of items that the form's
        ' Popup handlers set, such as the recent files and undo history.
        menu.GetType().GetMethod("OnPopup", Hidden).Invoke(menu, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Invokes any protected On-event method of Control by name, such as OnDragDrop, OnMouseMove or
    ''' OnMouseLeave, so events fire without real input; an override in the target's class still
    ''' runs through virtual dispatch.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, Hidden).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>
    ''' Returns the item texts in display order, so assertions check both which files are listed and
    ''' how they are ordered.
    ''' </summary>
    Private Function Listed() As String()
        Return form.lsvImageFile.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' Waits until adding files has finished and the filename status panel begins with the name and
    ''' a space, so a name cannot match a longer one that starts with it; the result is WaitFor's,
    ''' which the tests assert.
    ''' </summary>
    Private Function Shows(ByVal name As String) As Boolean
        Return WaitFor(Function() AddingDone(form) AndAlso form.sbpMainPanelFilename.Text.StartsWith(name & " "))
    End Function

    ''' <summary>
    ''' The whole file is read into memory before decoding, so the photo can be deleted or
    ''' overwritten afterwards without the image holding it open.
    ''' </summary>
    Private Shared Function SizeOnDisk(ByVal file As String) As Size
        Using picture As Image = Image.FromStream(New MemoryStream(IO.File.ReadAllBytes(file)))
            Return picture.Size
        End Using
    End Function

    <Fact>
    Public Sub OpenDialogAddsTheChosenFilesFromMenuAndToolbar()
        Dim a As String = MakePhoto(dir, "a.jpg", 64, 48, Color.Red)
        Dim b As String = MakePhoto(dir, "b.jpg", 64, 48, Color.Blue)
        Dim c As String = MakePhoto(dir, "c.jpg", 64, 48, Color.Green)
        ' Sets a and b as the dialog's choice before the menu click opens it.
        ChooseFiles(a, b)
        form.meiFile_OpenFile.PerformClick()
        ' Waits for both files to be listed before the second open, so c is appended after them
        ' and the order checked at the end is fixed.
        Assert.True(WaitFor(Function() AddingDone(form) AndAlso form.lsvImageFile.Items.Count = 2))
        ChooseFiles(c)
        ' The toolbar is reached through the button's Parent; this second open adds to the list
        ' instead of replacing it, so all three names are expected.
        Press(form.tbbMain_Open.Parent, form.tbbMain_Open)
        Assert.True(Shows("c.jpg"))
        Assert.Equal({"a.jpg", "b.jpg", "c.jpg"}, Listed())
    End Sub

    ''' <summary>
    ''' Sets Tools > Settings' "open subfolders too" and confirms.
    ''' </summary>
    Private Sub OpenSubfolders(ByVal subfolders As Boolean)
        WhenShown("CustomSettings", Sub(f)
                                        CType(f, CustomSettings).OpenSubDirectory = subfolders
                                        CType(f, CustomSettings).btnOK.PerformClick()
                                    End Sub)
        form.meiTools_Setting.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenFolderTakesItsPhotosAndItsSubfoldersOnlyWhenSetTo()
        MakePhoto(dir, "top.jpg", 64, 48, Color.Red)
        ' The photo in the subfolder is left out on the first open, when the setting is off.
        MakePhoto(Directory.CreateDirectory(Path.Combine(dir, "sub")).FullName, "inner.jpg", 64, 48, Color.Blue)
        ChooseFolder(form.addFolderBrowser, dir)
        form.meiFile_OpenFolder.PerformClick()
        Assert.True(Shows("top.jpg"))
        Assert.Equal({"top.jpg"}, Listed())

        ' The setting is changed through the Settings dialog, and the Finally block turns it off
        ' again even if an assertion fails, so later tests start with subfolders off.
        OpenSubfolders(True)
        Try
            ' Closing everything first means the count of 2 covers only the reopened folder.
            form.meiFile_CloseAll.PerformClick()
            ChooseFolder(form.addFolderBrowser, dir)
            form.meiFile_OpenFolder.PerformClick()
            Assert.True(WaitFor(Function() AddingDone(form) AndAlso form.lsvImageFile.Items.Count = 2))
            ' The names are sorted before comparing because the test does not fix the order
            ' between a folder's files and its subfolder's.
            Assert.Equal({"inner.jpg", "top.jpg"}, Listed().OrderBy(Function(n) n).ToArray())
        Finally
            OpenSubfolders(False)
        End Try
    End Sub

    <Fact>
    Public Sub AcquireAddsEachScannedPage()
        ' page.jpg is placed in the twain-source folder beside the test assembly; the acquired
        ' page is then recognised by its 90x60 size below.
        Dim source As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "twain-source")
        Directory.CreateDirectory(source)
        ' The pages go to the user's Pictures folder, which a desktop always has.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures))
        MakePhoto(source, "page.jpg", 90, 60, Color.Red)
        Try
            form.meiFile_Acquire.PerformClick()
            ' Waits on the count and a non-empty filename panel rather than using Shows, because
            ' the name of the scanned page is not known beforehand.
            Assert.True(WaitFor(Function() form.lsvImageFile.Items.Count = 1 AndAlso form.sbpMainPanelFilename.Text <> ""))
            Dim scanned As String = CType(form.lsvImageFile.Items(0), ComLib.Toolkit.MyListViewItem).ImageFilePath
            Assert.Equal(New Size(90, 60), SizeOnDisk(scanned))
            ' Removes the page that was written to the Pictures folder, so runs do not pile up
            ' files there.
            IO.File.Delete(scanned)
        Finally
            Directory.Delete(source, True)
        End Try
    End Sub

    <Fact>
    Public Sub RecentFileReopensAClosedPhoto()
        ' A GUID in the name keeps this entry apart from recent files that earlier runs left in
        ' the persisted list, which the exit test reads back as recentFile0.
        Dim photo As String = MakePhoto(dir, "recent" & Guid.NewGuid().ToString("N") & ".jpg", 64, 48, Color.Red)
        Assert.True(MainWindowTests.OpenPhotos(form, photo))
        form.meiFile_CloseAll.PerformClick()
        Assert.Equal(0, form.lsvImageFile.Items.Count)
        ' Opening the File menu lets its Popup handler refresh the recent-file items before their
        ' visibility and text are read.
        Popup(form.meiFile)
        Assert.True(form.meiFile_RecentFile1.Visible)
        ' EndsWith is used because the check relies only on the file name coming last in the
        ' item's text.
        Assert.EndsWith(Path.GetFileName(photo), form.meiFile_RecentFile1.Text)
        form.meiFile_RecentFile1.PerformClick()
        Assert.True(Shows(Path.GetFileName(photo)))
    End Sub

    <Fact>
    Public Sub DroppedFilesAndFoldersAreOpened()
        Dim dropped As String = MakePhoto(dir, "dropped.jpg", 64, 48, Color.Red)
        Dim folder As String = NewFolder()
        MakePhoto(folder, "infolder.jpg", 64, 48, Color.Blue)
        ' Both the file list and the image panel must accept drops; And evaluates both sides.
        Assert.True(form.lsvImageFile.AllowDrop And form.pipImagePanel.AllowDrop)
        ' The drop carries one path in FileDrop format, with Copy as both the allowed and the
        ' chosen effect.
        Raise(form.lsvImageFile, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {dropped}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.True(Shows("dropped.jpg"))
        ' A folder dropped on the image panel opens the photos inside it, and they are appended
        ' after the dropped file.
        Raise(form.pipImagePanel, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {folder}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.True(Shows("infolder.jpg"))
        Assert.Equal({"dropped.jpg", "infolder.jpg"}, Listed())
    End Sub

    <Fact>
    Public Sub ASelectedMediaFilePlaysInThePlayer()
        Dim photo As String = MakePhoto(dir, "still.jpg", 64, 48, Color.Red)
        Dim clip As String = Path.Combine(dir, "clip.avi")
        ' The 100 zero bytes only give the file an .avi name; the test checks that the player is
        ' shown with this file, not that anything plays.
        IO.File.WriteAllBytes(clip, New Byte(99) {})
        Assert.True(MainWindowTests.OpenPhotos(form, photo, clip))
        ' Deselecting first leaves only one item selected, so the selection clearly points at the
        ' clip.
        form.lsvImageFile.Items(0).Selected = False
        form.lsvImageFile.Items(1).Selected = True
        Assert.True(WaitFor(Function() form.myMediaPlayer.Visible))
        Assert.Equal("clip.avi", Path.GetFileName(form.myMediaPlayer.FileName))
        form.lsvImageFile.Items(1).Selected = False
        form.lsvImageFile.Items(0).Selected = True
        Assert.True(Shows("still.jpg"))
        Assert.False(form.myMediaPlayer.Visible)
    End Sub

    <Fact>
    Public Sub SaveAsWritesTheEditedPhotoToTheChosenFile()
        Dim photo As String = MakePhoto(dir, "orig.jpg", 320, 240, Color.White)
        Assert.True(MainWindowTests.OpenPhotos(form, photo))
        ' A 90 degree turn changes 320x240 into 240x320, so the size of the saved copy proves the
        ' edit went into it.
        form.meiAdj_Rotate90CW.PerformClick()
        Dim copy As String = Path.Combine(dir, "copy.jpg")
        ChooseFiles(copy)
        form.meiFile_SaveAs.PerformClick()
        Assert.True(WaitFor(Function() IO.File.Exists(copy)))
        Assert.Equal(New Size(240, 320), SizeOnDisk(copy))
        ' The original file keeps its size, so Save As leaves the source unchanged.
        Assert.Equal(New Size(320, 240), SizeOnDisk(photo))
        ' After saving, the list item points at the new file.
        Assert.Equal(copy, CType(form.lsvImageFile.Items(0), ComLib.Toolkit.MyListViewItem).ImageFilePath)
    End Sub

    <Fact>
    Public Sub CloseTakesTheSelectedTheDisplayedOrAllFilesOffTheList()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "a.jpg", 64, 48, Color.Red), MakePhoto(dir, "b.jpg", 64, 48, Color.Blue), MakePhoto(dir, "c.jpg", 64, 48, Color.Green)))
        ' With a.jpg displayed, Close removes it and the display moves on to b.jpg.
        form.meiFile_Close.PerformClick()
        Assert.Equal({"b.jpg", "c.jpg"}, Listed())
        Assert.True(Shows("b.jpg"))
        ' The image panel's own Close removes b.jpg, the photo now on display.
        form.meiImagePanel_Close.PerformClick()
        Assert.Equal({"c.jpg"}, Listed())
        form.meiFile_CloseAll.PerformClick()
        Assert.Empty(Listed())
        Assert.Equal("", form.sbpMainPanelFilename.Text)
        ' Closing removes files from the list only; they stay on disk.
        Assert.True(IO.File.Exists(Path.Combine(dir, "a.jpg")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheDisplayedFileFromDisk()
        Dim a As String = MakePhoto(dir, "a.jpg", 64, 48, Color.Red)
        Assert.True(MainWindowTests.OpenPhotos(form, a, MakePhoto(dir, "b.jpg", 64, 48, Color.Blue)))
        ' The confirmation is answered before the click because the message box is modal and would
        ' otherwise block the test.
        AnswerMessageBox(DialogResult.Yes)
        form.meiFile_Delete.PerformClick()
        Assert.False(IO.File.Exists(a))
        Assert.Equal({"b.jpg"}, Listed())
        Assert.True(Shows("b.jpg"))
        ' A file selected alone that cannot be shown is the one deleted, not the one on display.
        Dim bad As String = Path.Combine(dir, "bad.jpg")
        IO.File.WriteAllText(bad, "not a photo")
        ' AddFile is called directly with a file that is not a photo, so it is listed without
        ' being displayed.
        form.AddFile({bad})
        Assert.True(WaitFor(Function() AddingDone(form) AndAlso form.lsvImageFile.Items.Count = 2))
        form.lsvImageFile.Items(0).Selected = False
        form.lsvImageFile.Items(1).Selected = True
        AnswerMessageBox(DialogResult.Yes)
        form.meiFile_Delete.PerformClick()
        Assert.False(IO.File.Exists(bad))
        Assert.True(IO.File.Exists(Path.Combine(dir, "b.jpg")))
    End Sub

    <Fact>
    Public Sub RevertShowsTheOriginalPhotoAgain()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "photo.jpg", 320, 240, Color.White)))
        form.meiAdj_Rotate90CW.PerformClick()
        form.meiAdj_Flip_Vertical.PerformClick()
        ' Revert after two edits is expected to bring back the photo as first opened.
        form.meiFile_Revert.PerformClick()
        Dim shown As Bitmap = MainWindowEditTests.Displayed(form)
        Assert.Equal(New Size(320, 240), shown.Size)
        ' The red channel at (10,10) is the same marker the undo test checks, dark in the photo as
        ' opened.
        Assert.True(shown.GetPixel(10, 10).R < 60)
    End Sub

    <Fact>
    Public Sub SelectAllAndInvertSelection()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "a.jpg", 64, 48, Color.Red), MakePhoto(dir, "b.jpg", 64, 48, Color.Blue), MakePhoto(dir, "c.jpg", 64, 48, Color.Green)))
        form.meiEdit_SelectAll.PerformClick()
        Assert.Equal(3, form.lsvImageFile.SelectedItems.Count)
        ' After selecting all three, deselecting the middle one leaves items 0 and 2 selected, so
        ' inverting must select only item 1.
        form.lsvImageFile.Items(1).Selected = False
        form.meiEdit_Inverse.PerformClick()
        Assert.Equal({1}, form.lsvImageFile.SelectedIndices.Cast(Of Integer)().ToArray())
    End Sub

    <Fact>
    Public Sub SortOrdersTheListByNameSizeDimensionAndDate()
        ' The noisy picture is expected to be the largest file, which the size sort relies on.
        Dim big As String = MakeNoisyPhoto(dir, "a.jpg")
        Dim wide As String = MakePhoto(dir, "b.jpg", 400, 300, Color.Red)
        Dim small As String = MakePhoto(dir, "c.jpg", 20, 10, Color.Blue)
        ' Write times are set to 2010 for b, 2015 for c and 2020 for a, so sorting by date
        ' ascending gives b, c, a.
        IO.File.SetLastWriteTime(big, New Date(2020, 1, 1))
        IO.File.SetLastWriteTime(wide, New Date(2010, 1, 1))
        IO.File.SetLastWriteTime(small, New Date(2015, 1, 1))
        Assert.True(MainWindowTests.OpenPhotos(form, wide, big, small))
        ' Sub-item 2 holds the dimensions, which stay "0 x 0" until filled in; the wait makes the
        ' dimension sort work on real values.
        Assert.True(WaitFor(Function() form.lsvImageFile.Items.Cast(Of ListViewItem)().All(Function(i) i.SubItems(2).Text <> "0 x 0")))
        form.meiEdit_SortDec_Filename.PerformClick()
        Assert.Equal({"c.jpg", "b.jpg", "a.jpg"}, Listed())
        form.meiEdit_SortAsc_Size.PerformClick()
        ' Ascending size gives c (20x10), then b (one red colour), then the noisy a.
        Assert.Equal({"c.jpg", "b.jpg", "a.jpg"}, Listed())
        form.meiEdit_SortDec_Dimension.PerformClick()
        ' Descending dimension puts b (400x300) first and c (20x10) last.
        Assert.Equal({"b.jpg", "a.jpg", "c.jpg"}, Listed())
        form.meiEdit_SortAsc_Date.PerformClick()
        Assert.Equal({"b.jpg", "c.jpg", "a.jpg"}, Listed())
    End Sub

    <Fact>
    Public Sub FileListShowsTheChosenColumnsAndSwitchesWithTheEditPanels()
        Dim oneColumn As Integer = form.palLeftMain.Width
        ' Switching to tab 2 checks the Color adjust item and leaves the file-list toolbar button
        ' up.
        form.tabShortcut.SelectedIndex = 2
        Assert.True(form.meiAdj_Color.Checked)
        Assert.False(form.tbbMain_FileList.Pushed)
        form.meiFile_3Col.PerformClick()
        Assert.True(form.meiFile_Show.Checked And form.meiFile_3Col.Checked And form.meiFileControl_3Col.Checked)
        ' Three columns make the left panel 244 pixels wider than one column.
        Assert.Equal(oneColumn + 244, form.palLeftMain.Width)
        form.meiAdj_Effect.PerformClick()
        ' Pressing the file-list button after choosing Effect brings the list back on tab 0 and
        ' keeps the three-column width.
        Press(form.tbbMain_Open.Parent, form.tbbMain_FileList)
        Assert.True(form.meiFile_Show.Checked)
        Assert.Equal(0, form.tabShortcut.SelectedIndex)
        Assert.Equal(oneColumn + 244, form.palLeftMain.Width)
        form.meiAdj_Size.PerformClick()
        form.meiFile_Show.PerformClick()
        ' File > Show and the edit panels exclude each other: showing the list unchecks Size.
        Assert.True(form.meiFile_Show.Checked And Not form.meiAdj_Size.Checked)
        form.meiFile_1Col.PerformClick()
        ' Going back to one column restores the width recorded at the start.
        Assert.Equal(oneColumn, form.palLeftMain.Width)
    End Sub

    <Fact>
    Public Sub AClipboardPictureIsSavedAndOpened()
        ' Mono's X11 clipboard gives no picture back, so the picture Edit > Paste as new file
        ' would read from it is handed to the save the menu item calls.
        Dim picture As New Bitmap(50, 40)
        Using g As Graphics = Graphics.FromImage(picture)
            g.Clear(Color.Red)
        End Using
        Dim target As String = Path.Combine(dir, "pasted.jpg")
        ChooseFiles(target)
        ' The save reads its target from the dialog choice set just above.
        form.SaveClipboardImage(picture)
        Assert.True(Shows("pasted.jpg"))
        Assert.Equal(New Size(50, 40), SizeOnDisk(target))
    End Sub

    <Fact>
    Public Sub PropertiesAndHistogramWindowsDescribeTheDisplayedPhoto()
        ' libgdiplus writes no EXIF items, so the photo is the tagged picture the program carries
        ' (description and software "PhotoRite", taken 2000:01:01).
        Dim file As String = Path.Combine(dir, "exif.jpg")
        Using tagged As Stream = GetType(HistogramDialog).Assembly.GetManifestResourceStream("PhotoRite.HistogramDialog.ExifSource.jpg"), copy As Stream = IO.File.Create(file)
            tagged.CopyTo(copy)
        End Using
        Assert.True(MainWindowTests.OpenPhotos(form, file))
        form.meiTools_Property.PerformClick()
        ' Single fails if there is no properties window, or more than one.
        Dim exifWindow As MetaDataDialog = Application.OpenForms.OfType(Of MetaDataDialog)().Single()
        Assert.True(exifWindow.Visible)
        Assert.Contains(exifWindow.lsbExif.Items.Cast(Of String)(), Function(line) line.Contains("PhotoRite"))
        Assert.Contains(exifWindow.lsbExif.Items.Cast(Of String)(), Function(line) line.Contains("2000"))
        form.meiTools_Histogram.PerformClick()
        Dim histogram As HistogramDialog = Application.OpenForms.OfType(Of HistogramDialog)().Single()
        Assert.True(histogram.Visible)
        ' The label is expected to begin with the carried picture's size, 8 x 8.
        Assert.StartsWith("8 x 8", histogram.lblSize.Text)
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAModifiedPhotoThenClosesAndKeepsTheSettings()
        Dim photo As String = MakePhoto(dir, "exit" & Guid.NewGuid().ToString("N") & ".jpg", 320, 240, Color.White)
        Assert.True(MainWindowTests.OpenPhotos(form, photo))
        form.meiAdj_Rotate90CW.PerformClick()
        ' Cancelling the save question stops the exit, so the window stays open.
        AnswerMessageBox(DialogResult.Cancel)
        form.meiFile_Exit.PerformClick()
        Assert.True(form.Visible)
        ' Yes, then cancelling the Save As dialog, keeps the window and the change.
        AnswerMessageBox(DialogResult.Yes)
        ' Setting no files makes the Save As dialog come back cancelled.
        ChooseFiles()
        form.meiFile_Exit.PerformClick()
        Assert.True(form.Visible)
        ' Answering No closes the window without saving, so the file on disk keeps its unrotated
        ' 320x240 size.
        AnswerMessageBox(DialogResult.No)
        form.meiFile_Exit.PerformClick()
        Assert.True(form.IsDisposed)
        Assert.Equal(New Size(320, 240), SizeOnDisk(photo))
        ' The settings file written on exit records the photo as the first recent file.
        Assert.Equal(photo, CStr(New ComLib.Toolkit.AppSettingReader("PhotoRite_Settings.config").GetValue("recentFile0")))
    End Sub

    <Fact>
    Public Sub StatusBarHintsNameTheToolbarButtonAndThePixelUnderThePointer()
        Dim save As Rectangle = form.tbbMain_Save.Rectangle
        ' The pointer moves to the middle of the Save button; its hint appears in the info panel,
        ' and leaving the toolbar clears it.
        Raise(form.tbbMain_Open.Parent, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, save.X + save.Width \ 2, save.Y + save.Height \ 2, 0))
        Assert.Equal(ConstantDefinition.msg_maintbr_Save, form.sbpMainPanelInfoMsg.Text)
        Raise(form.tbbMain_Open.Parent, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal("", form.sbpMainPanelInfoMsg.Text)
        ' Image toolbar button 11 is the one whose hint is the undo message; the undo test presses
        ' the same button.
        Dim undo As Rectangle = form.tbrImage.Buttons(11).Rectangle
        Raise(form.tbrImage, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, undo.X + undo.Width \ 2, undo.Y + undo.Height \ 2, 0))
        Assert.Equal(ConstantDefinition.msgUndo, form.sbpMainPanelInfoMsg.Text)

        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "photo.jpg", 320, 240, Color.White)))
        Dim panel As Size = form.pipImagePanel.ClientSize
        Raise(form.pipImagePanel, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, panel.Width \ 2, panel.Height \ 2, 0))
        ' The colour panel shows the pixel as "(r,g,b)"; the photo's middle is white, so red and
        ' blue must both be above 240.
        Dim rgb As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(form.sbpMainPanelColor.Text, "\((\d+),(\d+),(\d+)\)")
        Assert.True(rgb.Success, form.sbpMainPanelColor.Text)
        Assert.True(CInt(rgb.Groups(1).Value) > 240 And CInt(rgb.Groups(3).Value) > 240)
        ' The location must lie within x 150..169 and y 110..129, around (160,120), the middle of
        ' the 320x240 photo, with some allowance for how the panel fits it.
        Assert.Matches("\(1[56]\d,1[12]\d\)", form.sbpMainPanelLocation.Text)
    End Sub

    <Fact>
    Public Sub UndoAndRedoByOneStepAndFromTheHistoryLists()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "photo.jpg", 320, 240, Color.White)))
        form.meiAdj_Rotate90CW.PerformClick()
        form.meiAdj_Flip_Horizontal.PerformClick()
        form.meiAdj_Rotate180.PerformClick()
        ' Undoing the 180 degree turn leaves the 90 degree turn and the flip, which put the dark
        ' marker at (10,10).
        Press(form.tbrImage, form.tbrImage.Buttons(11))
        Assert.True(MainWindowEditTests.Displayed(form).GetPixel(10, 10).R < 60)

        Popup(form.ctmUndo)
        ' Two edits are left to undo, so only the first two history items are shown.
        Assert.True(form.meiUndo_1.Visible And form.meiUndo_2.Visible And Not form.meiUndo_3.Visible)
        ' The second item undoes two steps at once, back to the original 320x240.
        form.meiUndo_2.PerformClick()
        Assert.Equal(New Size(320, 240), MainWindowEditTests.Displayed(form).Size)

        Popup(form.ctmRedo)
        ' All three edits are now redoable.
        Assert.True(form.meiRedo_3.Visible And Not form.meiRedo_4.Visible)
        Dim flipping As String = ConstantDefinition.ImageAlgorithmName(ConstantDefinition.ImageAlgorithmNameEnum.Flipping)
        ' The undo list from the first popup was flipping, then rotation, so meiUndo_1 still reads
        ' flipping; the redo list is rotation, flipping, 180 degree turn, so meiRedo_2 also reads
        ' flipping.
        Assert.Equal({flipping, flipping}, {form.meiUndo_1.Text, form.meiRedo_2.Text})
        ' Redoing two steps brings back the turn and the flip, with the marker at (10,10) again.
        form.meiRedo_2.PerformClick()
        Assert.True(MainWindowEditTests.Displayed(form).GetPixel(10, 10).R < 60)
        Press(form.tbrImage, form.tbrImage.Buttons(12))
        ' Button 12 redoes the 180 degree turn, which sends (10,10) to about (229,309) in the
        ' 240x320 photo, so the dark marker is checked at (230,310).
        Assert.True(MainWindowEditTests.Displayed(form).GetPixel(230, 310).R < 60)
    End Sub

End Class

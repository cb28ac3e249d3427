Imports System.IO
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.CustomControl
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Menus: Edit, View, Adjust, Tools, Services"

    Private Sub meiAdj_RotateAuto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_RotateAuto.Click
        RotateAuto_Action()
    End Sub

    Private Sub meiAdj_AutoFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_AutoFix.Click
        AutoFix_Selected()
    End Sub

    Private Sub meiEdit_Undo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_Undo.Click
        Undo()
    End Sub

    Private Sub meiEdit_Redo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_Redo.Click
        Redo()
    End Sub

    Private Sub meiEdit_ClipboardImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_ClipboardImage.Click
        ' GetClipboardBitmap returning Nothing means the clipboard holds no bitmap, so the user
        ' gets the no-image warning and nothing is saved.
        Dim clip As Bitmap = GetClipboardBitmap()
        If clip Is Nothing Then
            NoImageWarning()
        Else
            SaveClipboardImage(clip)
        End If
    End Sub

    Private Sub meiEdit_CopyFiles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_CopyFiles.Click
        ' False selects copying, so the source files stay in place and the list items keep their
        ' paths.
        CopyOrMoveSelectedFiles(False)
    End Sub

    Private Sub meiEdit_MoveFiles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_MoveFiles.Click
        CopyOrMoveSelectedFiles(True)
    End Sub

    ''' <summary>
    ''' Copies (or moves) the selected files into a folder the user picks. A moved file stays in
    ''' the list under its new path.
    ''' </summary>
    Private Sub CopyOrMoveSelectedFiles(ByVal move As Boolean)
        ' With nothing selected, the user is warned before any dialog opens.
        If lsvImageFile.SelectedItems.Count = 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"))
            Exit Sub
        End If
        ' A move first asks about unsaved changes to the displayed photo; when
        ' AskSaveDisplayingImage returns False, the move is abandoned before the folder dialog.
        If move AndAlso Not AskSaveDisplayingImage(True) Then Exit Sub
        ' Copy and move each remember their own folder, so each dialog opens where that command
        ' last went.
        addFolderBrowser.SelectedPath = If(move, MoveFiles_OutputDir, CopyFiles_OutputDir)
        If addFolderBrowser.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Dim folder As String = addFolderBrowser.SelectedPath
        ' The folder is remembered only after the dialog is confirmed with OK.
        If move Then MoveFiles_OutputDir = folder Else CopyFiles_OutputDir = folder
        ' The displayed photo is dropped before any file moves, and DisplayTheOnlyOneSelectedItem
        ' is called after the loop to show the selection again.
        If move Then NoImageToDisplay()
        For Each item As ComLib.Toolkit.MyListViewItem In lsvImageFile.SelectedItems
            ' The file keeps its own name in the new folder, e.g. C:\a\b.jpg with folder D:\x
            ' gives D:\x\b.jpg.
            Dim target As String = Path.Combine(folder, Path.GetFileName(item.ImageFilePath))
            Try
                If move Then
                    ' File.Move throws when the target already exists, as File.Copy does with
                    ' overwrite False, so no file in the folder is replaced; the error is reported
                    ' and the loop goes on with the next file.
                    File.Move(item.ImageFilePath, target)
                    ' The opened-path table is used as a set with "" values; rekeying it keeps
                    ' later duplicate checks and saves pointing at the file's new location.
                    OpenedFilePathHashtable.Remove(item.ImageFilePath)
                    OpenedFilePathHashtable(target) = ""
                    ' The item's path changes only after the move has succeeded, so a failed move
                    ' leaves it untouched.
                    item.ImageFilePath = target
                Else
                    File.Copy(item.ImageFilePath, target, False)
                End If
            Catch ex As Exception
                ' Each failing file gets its own message naming it, and it does not stop the
                ' remaining files.
                GlobalFunction.ErrorMessage(Me, ex.Message & " " & GlobalFunction.ShortenedFileDisplayString(item.ImageFilePath))
            End Try
        Next
        If move Then DisplayTheOnlyOneSelectedItem()
    End Sub

    Private Sub meiFile_Show_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFile_Show.Click
        ' The toolbar button is pushed first so that it matches the file list being shown.
        tbbMain_FileList.Pushed = True
        ViewFileList()
    End Sub

    Private Sub meiView_ActualSize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_ActualSize.Click
        ' Index 5 of the zoom scale is the 100% step, counting 12, 25, 50, 75, 100 as indices 1 to
        ' 5.
        ZoomToZoomIndex(5)
    End Sub

    ''' <summary>
    ''' The Magnify items run from 12% to 6400%, zoomFactorScale indices 1 to 13.
    ''' </summary>
    Private Sub meiView_Magnify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_Magnify_12.Click, meiView_Magnify_25.Click, meiView_Magnify_50.Click, meiView_Magnify_75.Click, meiView_Magnify_100.Click, meiView_Magnify_125.Click, meiView_Magnify_150.Click, meiView_Magnify_200.Click, meiView_Magnify_400.Click, meiView_Magnify_800.Click, meiView_Magnify_1600.Click, meiView_Magnify_3200.Click, meiView_Magnify_6400.Click
        ' Index is the item's zero-based position in its parent menu, so the thirteen items must
        ' sit at positions 0 to 12 in the listed order; e.g. the 100% item at Index 4 zooms to
        ' index 5.
        ZoomToZoomIndex(CType(sender, MenuItem).Index + 1)
    End Sub

    Private Sub meiView_FullScreenDisplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_FullScreenDisplay.Click
        DisplayFullScreenImage()
    End Sub

    Private Sub meiView_ImageToolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_ImageToolbar.Click
        ' Each View toggle flips one setting and lets ApplySettingsToLayout lay out the window
        ' again from all settings; nothing is written out here, since settings are saved when
        ' closing goes ahead.
        Setting_UI_ShowImageToolbar = Not Setting_UI_ShowImageToolbar
        ApplySettingsToLayout()
    End Sub

    Private Sub meiView_LargeIconToolbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_LargeIconToolbar.Click
        Setting_UI_ShowLargeIconToolbar = Not Setting_UI_ShowLargeIconToolbar
        ApplySettingsToLayout()
    End Sub

    Private Sub meiView_ShortcutTab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_ShortcutTab.Click
        Setting_UI_ShowShortcutTab = Not Setting_UI_ShowShortcutTab
        ApplySettingsToLayout()
    End Sub

    Private Sub meiView_Statusbar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_Statusbar.Click
        Setting_UI_ShowStatusBar = Not Setting_UI_ShowStatusBar
        ApplySettingsToLayout()
    End Sub

    Private Sub meiTools_SlideShow_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiTools_SlideShow.Click
        SlideShow()
    End Sub

    ''' <summary>
    ''' Opens Preferences with the current settings, and applies and saves them on OK.
    ''' </summary>
    Private Sub meiTools_Setting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiTools_Setting.Click
        ' The dialog is filled from the current settings, so Cancel changes nothing and OK can
        ' copy every field back.
        Dim dlg As New CustomSettings
        dlg.JPEGQuality = Setting_SaveImage_JPEGQuality
        dlg.AskOverwrite = Setting_SaveImage_Overwrite
        dlg.SlideShowTime = Setting_SlideShow_Time
        dlg.SlideShowLoop = Setting_SlideShow_Loop
        dlg.ImageZoomInMethod = Setting_ZoomIn_Method
        dlg.ImageReSizeAlgorithm = Setting_ImageSize_Algorithm
        dlg.AutoSharp = Setting_ImageSize_AutoSharp
        dlg.ShowStatusBar = Setting_UI_ShowStatusBar
        dlg.ShowImageToolbar = Setting_UI_ShowImageToolbar
        dlg.ShowLargeIconToolbar = Setting_UI_ShowLargeIconToolbar
        dlg.ShowShortcutTab = Setting_UI_ShowShortcutTab
        dlg.OpenSubDirectory = Setting_File_SubDir
        ' The dialog's image-toolbar option follows the same constant that enables the View menu's
        ' image toolbar item.
        dlg.SetImageToolbarUIEnable(CUSTOM_SETTING_SetImageToolbarUIEnable)
        ' Cancel returns before any setting is touched.
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        Setting_SaveImage_JPEGQuality = dlg.JPEGQuality
        Setting_SaveImage_Overwrite = dlg.AskOverwrite
        Setting_SlideShow_Time = dlg.SlideShowTime
        Setting_SlideShow_Loop = dlg.SlideShowLoop
        Setting_ZoomIn_Method = dlg.ImageZoomInMethod
        Setting_ImageSize_Algorithm = dlg.ImageReSizeAlgorithm
        Setting_ImageSize_AutoSharp = dlg.AutoSharp
        Setting_UI_ShowStatusBar = dlg.ShowStatusBar
        Setting_UI_ShowImageToolbar = dlg.ShowImageToolbar
        Setting_UI_ShowLargeIconToolbar = dlg.ShowLargeIconToolbar
        Setting_UI_ShowShortcutTab = dlg.ShowShortcutTab
        Setting_File_SubDir = dlg.OpenSubDirectory
        ' The new settings take effect at once and are then written out so they last beyond this
        ' session.
        ApplySettingsToLayout()
        SaveApplicationSettings()
    End Sub

    ''' <summary>
    ''' The edit commands need a displayed photo.
    ''' </summary>
    Private Sub meiAdj_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj.Popup
        ' Opening any of these menus first stops a running slide show.
        StopSlideShow()
        ' Or evaluates both sides; a selection in the list is enough to enable the commands even
        ' when no image is decoded.
        Dim hasPhoto As Boolean = GetParentImageData() IsNot Nothing Or lsvImageFile.SelectedIndices.Count > 0
        For Each item As MenuItem In New MenuItem() {meiAdj_AutoFix, meiAdj_Rotate90CW, meiAdj_Rotate90CCW, meiAdj_Rotate180, meiAdj_RotateAuto, meiAdj_Flip_Horizontal, meiAdj_Flip_Vertical}
            item.Enabled = hasPhoto
        Next
    End Sub

    ''' <summary>
    ''' The tools work on the photos of the file list.
    ''' </summary>
    Private Sub meiTools_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles meiTools.Popup
        StopSlideShow()
        Dim hasFiles As Boolean = lsvImageFile.Items.Count > 0
        ' The batch tools need only files in the list, not a selection.
        For Each item As MenuItem In New MenuItem() {meiTools_AutoFix, meiTools_Resize, meiTools_RotateFlip, meiTools_Rename, meiTools_AddDate, meiTools_watermark, meiTools_SlideShow, meiTools_WebAlbum, meiTools_ThumbnailIndex, meiTools_Print, meiTools_PrintPhotos}
            item.Enabled = hasFiles
        Next
        ' Properties, histogram and wallpaper need a current decoded image; files in the list
        ' alone do not enable them.
        meiTools_Property.Enabled = GetParentImageData() IsNot Nothing
        meiTools_Histogram.Enabled = meiTools_Property.Enabled
        meiTools_Wallpaper.Enabled = meiTools_Property.Enabled
    End Sub

    Private Sub meiView_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles meiView.Popup
        StopSlideShow()
        ' The check mark is refreshed from the full-screen flag each time the menu opens.
        meiView_FullScreen.Checked = FullScreenDisplay_IsFullScreenNow
        meiView_ImageToolbar.Enabled = CUSTOM_SETTING_SetImageToolbarUIEnable
    End Sub

    Private Sub meiService_Popup(ByVal sender As Object, ByVal e As EventArgs) Handles meiService.Popup
        StopSlideShow()
    End Sub

#End Region

#Region "Size tab: free crop and rotate"

    Private Sub btnSize_FreeCrop_StartStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSize_FreeCrop_StartStop.Click
        ' The same button starts and stops cropping; when a crop is active, it ends it and
        ' returns.
        If IsFreeCropEnabled() Then
            ClearFreeCropFunction()
            Exit Sub
        End If
        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        ' The current image tool is saved before the toolbar buttons are reset, so
        ' RestoreImageToolAction can bring it back later.
        SaveImageToolAction()
        ResetAllImageToolbarButtons()
        ' The panel switches to a rectangle tracker whose shape comes from the option buttons.
        pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.RectTracker)
        SetCropStyleFromOptions()
        btnSize_FreeCrop_StartStop.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")
        ' The Crop button is enabled once a crop has started.
        btnSize_FreeCrop_Crop.Enabled = True
    End Sub

    Private Sub btnSize_FreeCrop_Crop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSize_FreeCrop_Crop.Click
        ' The crop uses the tracker rectangle as it stands; a click while no crop is running does
        ' nothing.
        If IsFreeCropEnabled() Then FreeCrop(pipImagePanel.GetCropImageRectangle())
    End Sub

    ''' <summary>
    ''' The six options are 4:3, 3:4, 3:2, 2:3, free and the custom W:H ratio. A running crop
    ''' starts again in the new shape.
    ''' </summary>
    Private Sub rabSize_FreeCropOpt_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rabSize_FreeCropOpt1.CheckedChanged, rabSize_FreeCropOpt2.CheckedChanged, rabSize_FreeCropOpt3.CheckedChanged, rabSize_FreeCropOpt4.CheckedChanged, rabSize_FreeCropOpt5.CheckedChanged, rabSize_FreeCropOpt6.CheckedChanged, nudSize_FreeCrop_W.ValueChanged, nudSize_FreeCrop_H.ValueChanged
        ' Changes made while no crop is running stay in the controls and are read when the next
        ' crop starts.
        If IsFreeCropEnabled() Then SetCropStyleFromOptions()
    End Sub

    Private Sub SetCropStyleFromOptions()
        Dim options As RadioButton() = {rabSize_FreeCropOpt1, rabSize_FreeCropOpt2, rabSize_FreeCropOpt3, rabSize_FreeCropOpt4, rabSize_FreeCropOpt5, rabSize_FreeCropOpt6}
        Dim styles As ComLib.CropHelper.CropStyle() = {ComLib.CropHelper.CropStyle._4to3, ComLib.CropHelper.CropStyle._3to4, ComLib.CropHelper.CropStyle._3to2, ComLib.CropHelper.CropStyle._2to3, ComLib.CropHelper.CropStyle._FreeCrop, ComLib.CropHelper.CropStyle._Custom}
        ' Free crop is the fallback when no option is checked; the two arrays must keep the same
        ' order, since option i maps to style i.
        Dim style As ComLib.CropHelper.CropStyle = ComLib.CropHelper.CropStyle._FreeCrop
        For i As Integer = 0 To options.Length - 1
            If options(i).Checked Then style = styles(i)
        Next
        pipImagePanel.SetCropStyle(style)
        ' The custom W and H values are passed every time, whichever style was chosen.
        pipImagePanel.SetCustomCropRatio(CInt(nudSize_FreeCrop_W.Value), CInt(nudSize_FreeCrop_H.Value))
        pipImagePanel.SetRectTrackerEnable(True)
        ' While cropping, the free-crop context menu replaces the panel's menu.
        pipImagePanel.ContextMenu = ctmFreeCrop
    End Sub

    ''' <summary>
    ''' The slider counts tenths of a degree; the box shows degrees.
    ''' </summary>
    Private Sub trbSize_RotateDegree_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbSize_RotateDegree.Scroll
        ' For example, slider 125 sets 12.5; the division is done in Double, which keeps the
        ' tenth.
        nudSize_RotateDegree.Value = CDec(trbSize_RotateDegree.Value / 10)
    End Sub

    ''' <summary>
    ''' The slider follows the box as it is typed in: its text is read as it stands, since reading
    ''' Value would rewrite the text under the caret.
    ''' </summary>
    Private Sub nudSize_RotateDegree_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nudSize_RotateDegree.ValueChanged, nudSize_RotateDegree.TextChanged
        Dim degree As Decimal
        ' Text that does not parse, or that lies beyond ±180, leaves the slider alone, so
        ' half-typed input such as "-" is tolerated; 12.5 moves the slider to 125.
        If Decimal.TryParse(nudSize_RotateDegree.Text, degree) AndAlso Math.Abs(degree) <= 180 Then
            trbSize_RotateDegree.Value = CInt(degree * 10)
        End If
    End Sub

#End Region

#Region "Decorate tab: logo and frame"

    Private Sub btnDecorate_Logo_BrowseImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDecorate_Logo_BrowseImage.Click
        ' The logo and frame lists share one add routine, and each keeps its own last folder.
        AddDecorationPicture(lsbLogoImage, lastLogoImageDirectory, Multilingual.GetResourcesString("ML_AddLogo_Title"))
    End Sub

    Private Sub btnFrame_Add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFrame_Add.Click
        AddDecorationPicture(lsbFrameImage, lastFrameImageDirectory, Multilingual.GetResourcesString("ML_AddLogo_Title"))
    End Sub

    ''' <summary>
    ''' Asks for a picture and adds a copy of it to the list; the folder is remembered.
    ''' </summary>
    Private Sub AddDecorationPicture(ByVal list As LogoImageListBox, ByRef lastDirectory As String, ByVal title As String)
        ' The file dialog is a form field, so each of its settings is applied again before every
        ' use.
        dlgAddFile.Multiselect = False
        dlgAddFile.Filter = Multilingual.GetResourcesString("ML_Image_LogoFileFilter")
        dlgAddFile.InitialDirectory = lastDirectory
        dlgAddFile.CheckFileExists = True
        If dlgAddFile.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        ' The folder is remembered through the ByRef argument even when the picture later proves
        ' invalid.
        lastDirectory = Path.GetDirectoryName(dlgAddFile.FileName)
        ' When AddImage reports success, the list's first entry is selected; otherwise the user is
        ' warned with the given title.
        If list.AddImage(dlgAddFile.FileName, True) Then
            list.SelectedIndex = 0
        Else
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddLogo_InvalidImage") & "!", title)
        End If
    End Sub

    Private Sub cobDecorate_Logo_Position_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cobDecorate_Logo_Position.SelectedIndexChanged
        ' Right-hand positions measure X from the right, bottom positions Y from the bottom.
        Select Case cobDecorate_Logo_Position.SelectedIndex
            Case LCPosition.TopLeft, LCPosition.TopMiddle, LCPosition.MidLeft, LCPosition.Center
                ' Image indices 10 and 11 show X measured from the left or from the right, and 12
                ' and 13 show Y from the top or from the bottom; an index not listed leaves both
                ' icons as they were.
                lblDecorate_Logo_XOffsetImg.ImageIndex = 10
                lblDecorate_Logo_YOffsetImg.ImageIndex = 12
            Case LCPosition.TopRight, LCPosition.MidRight
                lblDecorate_Logo_XOffsetImg.ImageIndex = 11
                lblDecorate_Logo_YOffsetImg.ImageIndex = 12
            Case LCPosition.BottomLeft, LCPosition.BottomMid
                lblDecorate_Logo_XOffsetImg.ImageIndex = 10
                lblDecorate_Logo_YOffsetImg.ImageIndex = 13
            Case LCPosition.BottomRight
                lblDecorate_Logo_XOffsetImg.ImageIndex = 11
                lblDecorate_Logo_YOffsetImg.ImageIndex = 13
        End Select
    End Sub

    ''' <summary>
    ''' Reads the chosen picture of a decoration list; Nothing when none is chosen or it cannot be
    ''' read.
    ''' </summary>
    Private Function ChosenDecorationPicture(ByVal list As LogoImageListBox) As Bitmap
        ' With no selection, the function returns Nothing without touching the disk.
        If list.SelectedIndex < 0 Then Return Nothing
        Try
            ' The file is read fully into memory and decoded from a stream, so the Bitmap does not
            ' keep the file open; any read or decode error yields Nothing.
            Return New Bitmap(New MemoryStream(File.ReadAllBytes(list.GetImagePath(list.SelectedIndex))))
        Catch
            Return Nothing
        End Try
    End Function

    Private Sub btnDecorate_Logo_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDecorate_Logo_OK.Click
        ' A logo needs both a displayed photo and a readable logo picture, and either one missing
        ' ends with a warning.
        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        Dim logo As Bitmap = ChosenDecorationPicture(lsbLogoImage)
        If logo Is Nothing Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddLogo_InvalidImage"), Multilingual.GetResourcesString("ML_AddLogo_Title"))
            Exit Sub
        End If
        ' The logo style is filled from the current controls each time the logo is applied.
        logoStyle.fileLocation = lsbLogoImage.GetImagePath(lsbLogoImage.SelectedIndex)
        logoStyle.transparency = CInt(nudDecorate_Logo_Transparency.Value)
        logoStyle.scalePercentage = CInt(nudDecorate_Logo_ScaleFactor_Percentage.Value)
        ' Position and orientation are stored as combo-box indices, which this form compares with
        ' LCPosition values, so the item order must match those values.
        logoStyle.position = cobDecorate_Logo_Position.SelectedIndex
        logoStyle.orientation = cobDecorate_Logo_Orientation.SelectedIndex
        ' Offsets are kept at ten times the box value, as the engine reads them.
        logoStyle.xOffset = CInt(nudDecorate_Logo_XOffset.Value * 10)
        logoStyle.yOffset = CInt(nudDecorate_Logo_YOffset.Value * 10)
        ' The wait cursor covers the watermark work, and the result is added as a new history
        ' step.
        SystemBusy()
        CreateAddHistory(ImageProcessor.Watermark(GetParentImageData(ImageAlgorithmNameEnum.Logo), logoStyle, logo), ImageAlgorithmNameEnum.Logo)
        SystemFree()
    End Sub

    ''' <summary>
    ''' Draws the chosen frame picture over the whole photo.
    ''' </summary>
    Private Sub btnDecorate_Frame_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDecorate_Frame_OK.Click
        Dim data As ComLib.Toolkit.ImageData = GetParentImageData(ImageAlgorithmNameEnum.Frame)
        If data Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        Dim frame As Bitmap = ChosenDecorationPicture(lsbFrameImage)
        If frame Is Nothing Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddLogo_InvalidImage"), Multilingual.GetResourcesString("ML_AddLogo_Title"))
            Exit Sub
        End If
        SystemBusy()
        ' The canvas is 24-bit RGB at the photo's size, and the photo and then the frame are
        ' stretched over all of it, so the photo shows through the frame's transparent parts while
        ' any alpha in the photo is lost.
        Dim framed As New Bitmap(data.ImageBitmap.Width, data.ImageBitmap.Height, Imaging.PixelFormat.Format24bppRgb)
        Using g As Graphics = Graphics.FromImage(framed)
            g.DrawImage(data.ImageBitmap, 0, 0, framed.Width, framed.Height)
            g.DrawImage(frame, 0, 0, framed.Width, framed.Height)
        End Using
        CreateAddHistory(framed, ImageAlgorithmNameEnum.Frame)
        SystemFree()
    End Sub

    ''' <summary>
    ''' Deletes the chosen picture from the list (logo or frame) the menu was opened on.
    ''' </summary>
    Private Sub meiDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiDelete.Click
        ' SourceControl tells which list the shared context menu was opened on; opened from any
        ' other control, the menu does nothing.
        Dim list As LogoImageListBox = TryCast(comDelete.SourceControl, LogoImageListBox)
        If list Is Nothing OrElse list.SelectedIndex < 0 Then Exit Sub
        Try
            ' Errors from deleting are ignored, and the selection then moves to the first
            ' remaining entry.
            list.DelImage(list.SelectedIndex)
        Catch
        End Try
        If list.Items.Count > 0 Then list.SelectedIndex = 0
    End Sub

#End Region

End Class

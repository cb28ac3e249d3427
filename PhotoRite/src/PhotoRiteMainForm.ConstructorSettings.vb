Imports System.IO
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.CustomControl
Imports Calrenix.PhotoRite.Toolkit

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Enumerations and delegates"

    ''' <summary>
    ''' FileList to Decorate double as the tabShortcut page indices.
    ''' </summary>
    Private Enum displayWhichTabPage
        ''' <summary>
        ''' None is outside the tab page indices and marks that no page has been shown yet; the
        ''' constructor starts both currentDisplayingTabPage and lastDisplayTab at it.
        ''' </summary>
        None = -1
        FileList = 0
        Exposure = 1
        Color = 2
        Enhance = 3
        Effect = 4
        Size = 5
        Decorate = 6
    End Enum

    ''' <summary>
    ''' Chooses what DeleteFile and RemoveFile act on: the selected items, the displayed image, or
    ''' the whole list. RemoveFile turns CloseSelected into CloseAll when every item is selected.
    ''' </summary>
    Private Enum CloseFileMode
        CloseSelected
        CloseDisplaying
        CloseAll
    End Enum

    Private Enum AddFileToListViewFileTypeEnum
        Photo
        CorruptedPhoto
        MediaFile
    End Enum

    Private Enum EnhanceFunction
        NoAction
        Sharp
        Noise
        Contrast
    End Enum

    Private Enum EffectFunction
        NoAction
        Gray
        Sepia
        SoftLensEffect
        MagicMirror
        SlimUp
        BodyReshape
        SkinCleaner
    End Enum

    Private Enum SizeFunction
        NoAction
        ImageSize
        CanvasSize
        Rotate
        FreeCrop
    End Enum

    ''' <summary>
    ''' NoAction is the value SetDecorateTabVisibility passes to ResetControls_Decorate, so that no
    ''' page's tool is spared by the reset.
    ''' </summary>
    Private Enum DecorateFunction
        NoAction
        Caption
        Frame
        Logo
    End Enum

    ''' <summary>
    ''' The file list pane's width for one to five columns of thumbnails, each 122 pixels apart.
    ''' </summary>
    Private Enum FileListColumnNum
        Col1 = FILE_LIST_PANEL_WIDTH
        ''' <summary>
        ''' SetListViewColumn_DonotCall_meiFile_Show_Click rebuilds these widths as Col1 + 122 * i
        ''' to tick the column menus, so the 122 step here and that formula must change together;
        ''' for example, Col3 is Col1 + 244, which is i = 2 there.
        ''' </summary>
        Col2 = FILE_LIST_PANEL_WIDTH + 122
        Col3 = FILE_LIST_PANEL_WIDTH + 244
        Col4 = FILE_LIST_PANEL_WIDTH + 366
        Col5 = FILE_LIST_PANEL_WIDTH + 488
    End Enum

    ''' <summary>
    ''' Each delegate type gets exactly one instance in the constructor (SLVI, AFLV, UPB, SAF, EAF),
    ''' bound to the matching method of this form.
    ''' </summary>
    Private Delegate Sub SelectListViewItem(ByVal index As Integer)
    Private Delegate Sub AddFileToListView(ByRef openImage As System.Drawing.Bitmap, ByVal openFileName As String, ByVal addType As AddFileToListViewFileTypeEnum, ByVal myFileFormat As FileFormatEnum)
    Private Delegate Sub UpdateProgressBar(ByVal value As Integer)
    Private Delegate Sub StartAddFile(ByVal filenames As String())
    Private Delegate Sub EndAddFile(ByVal successImageCnt As Integer, ByVal errorImageCnt As Integer, ByVal errorImageMsg As String)

    Private Const settingsFile As String = "PhotoRite_Settings.config"

#End Region

#Region "Construction"

    ''' <summary>
    ''' Defaults are set before LoadApplicationSettings runs, so any value found in the settings
    ''' file replaces them and any missing or unreadable value keeps them. The layout is applied
    ''' only after loading, so it sees the loaded values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Five slots, 0 to 4, which is the fixed range the save and load loops use for the
        ' recentFile0 to recentFile4 entries.
        recentFileArray = New String(4) {}
        zoomFactorScale = ConstantDefinition.zoomFactorArray
        OpenedFilePathHashtable = New Hashtable
        ToBeOpenedFilesHashtable = New Hashtable
        cookies = New System.Net.CookieContainer
        SLVI = New SelectListViewItem(AddressOf SelectListViewItem_Action)
        AFLV = New AddFileToListView(AddressOf AddFileToListView_Action)
        UPB = New UpdateProgressBar(AddressOf UpdateProgressBarValue)
        SAF = New StartAddFile(AddressOf StartAddFile_Action)
        EAF = New EndAddFile(AddressOf EndAddFile_Action)
        logoImageFolderName = "Logo"
        frameImageFolderName = "Frame"
        systemHasMediaPlayer = True
        currentFileListWidth = FileListColumnNum.Col1
        currentDisplayingTabPage = displayWhichTabPage.None
        lastDisplayTab = displayWhichTabPage.None
        Setting_SlideShow_Time = 3
        Setting_SaveImage_JPEGQuality = 90
        Setting_ImageSize_AutoSharp = True
        Setting_UI_ShowStatusBar = True
        Setting_UI_ShowImageToolbar = True
        Setting_UI_ShowLargeIconToolbar = True
        Setting_UI_ShowShortcutTab = True
        ' This name is not in savedSettingNames, so the settings file never changes it;
        ' ApplySettingsToLayout passes it to SetImageControlToolbarVisible.
        CUSTOM_SETTING_SetImageToolbarUIEnable = True

        ' Order matters: components and tabs exist before settings are loaded, and the layout and
        ' file list width are applied from the loaded values before FinalInitialization.
        ApplicationComponentInitialization()
        TabInitialization()
        LoadApplicationSettings()
        ApplySettingsToLayout()
        SetListViewColumn_DonotCall_meiFile_Show_Click(currentFileListWidth)
        FinalInitialization()
        AddHandler Me.Closing, AddressOf PhotoRiteMainForm_Closing
        ' Set last, after every initialization step and the Closing handler are in place.
        initFinished = True
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Settings"

    ''' <summary>
    ''' The fields kept between runs, stored under their own names.
    ''' </summary>
    Private Shared ReadOnly savedSettingNames As String() = { _
        "Setting_SlideShow_Time", "Setting_SlideShow_Loop", "Setting_ImageSize_Algorithm", "Setting_ZoomIn_Method", _
        "Setting_ImageSize_AutoSharp", "Setting_SaveImage_JPEGQuality", "Setting_SaveImage_Overwrite", "Setting_UI_ShowStatusBar", _
        "Setting_UI_ShowImageToolbar", "Setting_UI_ShowLargeIconToolbar", "Setting_File_SubDir", "Setting_UI_ShowShortcutTab", _
        "Rename_NeedPrefix", "Rename_NeedSuffix", "Rename_Prefix", "Rename_Suffix", "Rename_NeedNumbering", "Rename_DigitNum", _
        "Rename_StartValue", "Rename_Ordering", "Registration_SerialNo", "Registration_RefererID", "Registration_Name", _
        "Registration_Email", "Registration_RegCode", "WebAlbum_Title", "WebAlbum_Footer", "WebAlbum_ExportDir", "WebAlbum_Bg", _
        "WebAlbum_Quality", "WebAlbum_Size", "BatchResize_WidthIndex", "BatchResize_HeightIndex", "BatchResize_OptionIndex", _
        "BatchResize_AutoFit", "BatchResize_OutputDir", "BatchResize_OutputAnotherDir", "BatchAddDate_color", "BatchAddDate_timecheck", _
        "BatchAddDate_datecheck", "BatchAddDate_date", "BatchAddDate_OutputDir", "BatchAddDate_DateFormat", "batchAddDate_ApplyAll", _
        "BatchAddDate_OutputAnotherDir", "BatchAddWatermark_FileName", "BatchAddWatermark_ImageDir", "BatchAddWatermark_Orientation", _
        "BatchAddWatermark_Transparency", "BatchAddWatermark_Scale", "BatchAddWatermark_Position", "BatchAddWatermark_OffsetX", _
        "BatchAddWatermark_OffsetY", "BatchAddWatermark_OutputDir", "BatchAddWatermark_OutputAnotherDir", "BatchRotateFlip_OutputDir", _
        "BatchRotateFlip_OutputAnotherDir", "AcquirePhoto_OutputDir", "AcquirePhoto_FilenamePrefix", "IndexImage_OutputDir", _
        "IndexImage_FilenamePrefix", "IndexImage_ImageSize", "IndexImage_ThumbnailSize", "IndexImage_Portrait", "CopyFiles_OutputDir", _
        "CopyFiles_UpdateFileList", "MoveFiles_OutputDir", "AUTOFIX_EXPORT_DIR", "lastSaveFileDirectory", "lastAddFileDirectory", _
        "lastSaveClipboardImageDirectory", "lastAddFolder", "lastLogoImageDirectory", "lastFrameImageDirectory", "currentFileListWidth", _
        "WebAlbum_LoginName", "WebAlbum_LoginPassword", "WebAlbum_LoginRememberMe", "WebUpload_AddWatermark", "WebUpload_SortFormat", _
        "WebUpload_NoCaption", "WebUpload_SortAscending", "WebUpload_AutoRotate", "lastWatermarkImageIndexName"}

    ''' <summary>
    ''' GetField without IgnoreCase is case-sensitive and sees only non-public instance fields
    ''' declared on this class, so each entry in savedSettingNames must match such a field's name
    ''' exactly. For a name with no such field it returns Nothing, and GetValue or SetValue on it
    ''' then throws.
    ''' </summary>
    Private Function SettingField(ByVal name As String) As Reflection.FieldInfo
        Return GetType(PhotoRiteMainForm).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
    End Function

    ''' <summary>
    ''' Writes every named field as text, followed by the five recent files. Any exception,
    ''' including a name with no matching field, ends the whole save with one error message.
    ''' </summary>
    Private Sub SaveApplicationSettings()
        Try
            Dim writer As New ComLib.Toolkit.AppSettingsWriter(settingsFile)
            For Each name As String In savedSettingNames
                Dim value As Object = SettingField(name).GetValue(Me)
                ' Colors are stored as HTML color text, which ColorTranslator.FromHtml reads back
                ' in LoadApplicationSettings; the alpha channel is not kept.
                If TypeOf value Is Color Then
                    writer(name) = ColorTranslator.ToHtml(CType(value, Color))
                Else
                    ' The invariant culture keeps numbers readable under any locale: 0.5 is
                    ' written as "0.5", not "0,5". A field holding Nothing is written as an empty
                    ' string.
                    writer(name) = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                End If
            Next
            ' The password is kept only when the user asked for it.
            If Not WebAlbum_LoginRememberMe Then writer("WebAlbum_LoginPassword") = ""
            ' Written after the loop, so these keys are never affected by the password blanking
            ' above.
            For i As Integer = 0 To 4
                writer("recentFile" & i) = recentFileArray(i)
            Next
            writer.SaveFile()
        Catch
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_SaveConfig_CannotSaveFile") & " ", "PhotoRite FX")
        End Try
    End Sub

    ''' <summary>
    ''' Reads what SaveApplicationSettings stored; a value missing or unreadable keeps its default.
    ''' </summary>
    Private Sub LoadApplicationSettings()
        ' When the settings file cannot be opened, the method returns at once and every field,
        ' including recentFileArray, keeps what the constructor gave it.
        Dim reader As ComLib.Toolkit.AppSettingReader
        Try
            reader = New ComLib.Toolkit.AppSettingReader(settingsFile)
        Catch
            Exit Sub
        End Try
        For Each name As String In savedSettingNames
            ' Each name has its own Try, so a missing key, an unreadable value or a failed
            ' conversion skips that one field and the rest still load.
            Try
                Dim field As Reflection.FieldInfo = SettingField(name)
                Dim text As String = CStr(reader.GetValue(name))
                If field.FieldType Is GetType(Color) Then
                    field.SetValue(Me, ColorTranslator.FromHtml(text))
                Else
                    ' Converts the stored text back to the field's own type under the invariant
                    ' culture, for example "90" to Integer 90 or "True" to Boolean True, mirroring
                    ' the Convert.ToString call in SaveApplicationSettings.
                    field.SetValue(Me, Convert.ChangeType(text, field.FieldType, Globalization.CultureInfo.InvariantCulture))
                End If
            Catch
            End Try
        Next
        For i As Integer = 0 To 4
            Try
                recentFileArray(i) = CStr(reader.GetValue("recentFile" & i))
            Catch
            End Try
        Next
    End Sub

    ''' <summary>
    ''' The image toolbar follows CUSTOM_SETTING_SetImageToolbarUIEnable; the large icon toolbar,
    ''' the shortcut tab and the status bar are made visible with True. The four View menu ticks
    ''' take the loaded Setting_UI_* values.
    ''' </summary>
    Private Sub ApplySettingsToLayout()
        pipImagePanel.ImageZoomInMethod(Setting_ZoomIn_Method)
        SetImageControlToolbarVisible(CUSTOM_SETTING_SetImageToolbarUIEnable)
        SetLargeIconToolbarVisible(True)
        SetShortcutTabVisible(True)
        SetImageControlStatusbarVisible(True)
        meiView_ImageToolbar.Checked = Setting_UI_ShowImageToolbar
        meiView_LargeIconToolbar.Checked = Setting_UI_ShowLargeIconToolbar
        meiView_ShortcutTab.Checked = Setting_UI_ShowShortcutTab
        meiView_Statusbar.Checked = Setting_UI_ShowStatusBar
    End Sub

#End Region

#Region "Decorate tab"

    ''' <summary>
    ''' captionStyle is filled with its defaults before UpdateCaptionStyleLayout reads it. The logo
    ''' combo boxes are set by enum value, so their item order must follow LCPosition and
    ''' LCOrientation.
    ''' </summary>
    Private Sub InitDecorate()
        captionStyle = New ComLib.Toolkit.CaptionStyle
        DefaultCaptionStyle(captionStyle)
        dropShadowDlg = New DropShadowMoreDlg
        UpdateCaptionStyleLayout()
        logoStyle = New ComLib.Toolkit.LogoStyle
        cobDecorate_Logo_Position.SelectedIndex = LCPosition.BottomRight
        cobDecorate_Logo_Orientation.SelectedIndex = LCOrientation._Zero
    End Sub

    ''' <summary>
    ''' Calls the three VisibleChanged handlers directly. Each one acts only when its own page is
    ''' visible, so the panel of the page now showing comes to the front.
    ''' </summary>
    Private Sub DecorateTabDisplay()
        tabDecorate_Caption_VisibleChanged(Nothing, Nothing)
        tabDecorate_Frame_VisibleChanged(Nothing, Nothing)
        tabDecorate_Logo_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The decorate pages hold no running tool, so there is nothing to reset.
    ''' </summary>
    Private Sub ResetControls_Decorate(ByVal exceptControl As DecorateFunction)
    End Sub

    Private Sub tabDecorate_Caption_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabDecorate_Caption.VisibleChanged
        If tabDecorate_Caption.Visible Then SetDecorateTabVisibility(DecorateFunction.Caption)
    End Sub

    Private Sub tabDecorate_Frame_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabDecorate_Frame.VisibleChanged
        If tabDecorate_Frame.Visible Then SetDecorateTabVisibility(DecorateFunction.Frame)
    End Sub

    Private Sub tabDecorate_Logo_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabDecorate_Logo.VisibleChanged
        If tabDecorate_Logo.Visible Then SetDecorateTabVisibility(DecorateFunction.Logo)
    End Sub

    ''' <summary>
    ''' Besides bringing the page's panel to the front, it makes Enter press that page's OK button
    ''' through the form's AcceptButton. Any other value only runs the reset.
    ''' </summary>
    Private Sub SetDecorateTabVisibility(ByVal page As DecorateFunction)
        ResetControls_Decorate(DecorateFunction.NoAction)
        Select Case page
            Case DecorateFunction.Caption
                palDecorate_Caption.BringToFront()
                AcceptButton = btnDecorate_Caption_OK
            Case DecorateFunction.Frame
                palDecorate_Frame.BringToFront()
                AcceptButton = btnDecorate_Frame_OK
            Case DecorateFunction.Logo
                palDecorate_Logo.BringToFront()
                AcceptButton = btnDecorate_Logo_OK
        End Select
    End Sub

#End Region

#Region "Displaying the selected file"

    ''' <summary>
    ''' The flag on currentImageInfo is set even when item is Nothing. Only the item's own bounds
    ''' are repainted, without invalidating child controls.
    ''' </summary>
    Private Sub SetFileModified(ByVal modified As Boolean, ByVal item As ComLib.Toolkit.MyListViewItem)
        currentImageInfo.FileModified = modified
        If item Is Nothing Then Exit Sub
        item.FileModified = modified
        lsvImageFile.Invalidate(item.Bounds, False)
    End Sub

    ''' <summary>
    ''' Offers to save the displayed photo when it was changed. Returns False only when the user
    ''' cancels or the save fails, and the caller then leaves things as they are.
    ''' </summary>
    Private Function AskSaveDisplayingImage(ByVal askUser As Boolean) As Boolean
        ' With askUser False, answer stays Yes, so a modified file is saved without a prompt. An
        ' unmodified file or no displayed item returns True at once.
        Dim item As ComLib.Toolkit.MyListViewItem = currentImageInfo.CurrentListViewItem
        If item Is Nothing OrElse Not item.FileModified Then Return True
        Dim answer As MsgBoxResult = MsgBoxResult.Yes
        If askUser Then
            answer = MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") & " " & GlobalFunction.ShortenedFileDisplayString(item.ImageFilePath) & "?  ", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        End If
        If answer = MsgBoxResult.Cancel Then Return False
        ' Yes returns True only when SaveFile reports success. No clears the modified mark without
        ' saving, so the change is dropped.
        If answer = MsgBoxResult.Yes Then Return SaveFile(False) = FileAccessResponse.Success
        SetFileModified(False, item)
        Return True
    End Function

    ''' <summary>
    ''' Clearing lastSelectedImageFilepath lets the next selection of the same file load again
    ''' instead of being skipped by the path check in lsvImageFile_SelectedIndexChanged.
    ''' </summary>
    Private Sub NoImageToDisplay()
        ViewMediaPlayerPanel(False, Nothing)
        currentImageInfo.DisposeAllImageData()
        currentImageInfo.FileModified = False
        historyListIndex = 0
        lastSelectedImageFilepath = ""
        pipImagePanel.SetDisplayImage(Nothing)
        exif.SetListBoxEmpty()
        sbpMainPanelFilename.Text = ""
        UpdateUndoRedoButtonState()
        UpdateForDifferentImageData()
    End Sub

    Private Sub DeselectedAllItems()
        ' While the flag is set, each item being unselected does not start a reload through
        ' lsvImageFile_SelectedIndexChanged.
        disableLsvImageFileSelectedOneIndexEvent = True
        For Each item As ListViewItem In lsvImageFile.SelectedItems
            item.Selected = False
        Next
        disableLsvImageFileSelectedOneIndexEvent = False
    End Sub

    ''' <summary>
    ''' Shows the selected file again from disk, after a tool may have changed it.
    ''' </summary>
    Private Sub DisplayTheOnlyOneSelectedItem()
        If lsvImageFile.SelectedItems.Count = 1 Then
            ' Clearing the path defeats the same-file check in the selection handler, so the
            ' selected file is read from disk again.
            lastSelectedImageFilepath = ""
            lsvImageFile_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Loads the one selected file (or the one DeleteFile/RemoveFile chose) into the editor: a photo
    ''' becomes the first step of the history and is shown with its EXIF and histogram; a media file
    ''' plays in the media player.
    ''' </summary>
    Private Sub lsvImageFile_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsvImageFile.SelectedIndexChanged
        If disableLsvImageFileSelectedOneIndexEvent Then Exit Sub
        ' An item left in forceSelectListviewItem takes priority and is used only once. Otherwise
        ' exactly one item must be selected, so a multiple selection loads nothing.
        Dim item As ComLib.Toolkit.MyListViewItem = forceSelectListviewItem
        forceSelectListviewItem = Nothing
        If item Is Nothing Then
            If lsvImageFile.SelectedItems.Count <> 1 Then Exit Sub
            item = CType(lsvImageFile.SelectedItems(0), ComLib.Toolkit.MyListViewItem)
        End If
        ' Selecting the file already shown does nothing.
        If item.ImageFilePath = lastSelectedImageFilepath Then Exit Sub
        ' Only photos and media files are opened; an item of any other file type is ignored.
        If item.WhatFileType <> ComLib.Toolkit.MyListViewItem.FileTypeEnum.Photo And item.WhatFileType <> ComLib.Toolkit.MyListViewItem.FileTypeEnum.MediaFile Then Exit Sub
        ' Cancel or a failed save keeps the current image displayed and stops the switch.
        If Not AskSaveDisplayingImage(True) Then Exit Sub

        ' The old image is fully cleared before the new item becomes current, so no state from the
        ' previous file carries over.
        NoImageToDisplay()
        ResetControlsForAnotherSelectedImage()
        currentImageInfo.CurrentListViewItem = item
        currentImageInfo.ImageFilePath = item.ImageFilePath
        lastSelectedImageFilepath = item.ImageFilePath
        UpdateStatusbarFileInfo(item)

        ' A media file gets no history or EXIF; the method stops once the player is shown.
        If item.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.MediaFile Then
            currentImageInfo.MediaFile = True
            ViewMediaPlayerPanel(True, item.ImageFilePath)
            Exit Sub
        End If

        Dim photo As Bitmap
        Try
            SystemBusy()
            ' Read through a copy in memory, so the file stays free to be saved over.
            photo = CType(Image.FromStream(New MemoryStream(File.ReadAllBytes(item.ImageFilePath))), Bitmap)
        Catch
            SystemFree()
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_NoOpenedImage") & " " & GlobalFunction.ShortenedFileDisplayString(item.ImageFilePath))
            Exit Sub
        End Try
        Dim opened As New ComLib.Toolkit.ImageData
        opened.AlgorithmNameEnum = ImageAlgorithmNameEnum.OpenFile
        opened.ImageBitmap = photo
        HistogramDataBuilder.BuildHistogramData(opened)
        ' The opened photo, with its histogram already built, is history step 0, and
        ' historyListIndex 1 counts that single step.
        currentImageInfo.SetHistory(opened, 0, False)
        historyListIndex = 1
        ' BMP files are given the EXIF of noEXIFBitmap instead of being read for property items.
        If item.WhatFileFormat = FileFormatEnum.BMP Then
            exif.ExtractExif(noEXIFBitmap)
        Else
            ' The EXIF items are read from the file itself, where every platform's decoder keeps
            ' them, and put on the photo read from memory, which may carry none.
            Try
                Using original As Bitmap = CType(Image.FromFile(item.ImageFilePath), Bitmap)
                    exif.ExtractExif(original)
                    ' Every property item of the file is copied onto the in-memory bitmap, so the
                    ' history's first step carries the same items. The Using block disposes the
                    ' file-based bitmap and releases the file.
                    Array.ForEach(original.PropertyItems, AddressOf photo.SetPropertyItem)
                End Using
            Catch
                exif.ExtractExif(noEXIFBitmap)
            End Try
        End If
        exif.DisplayExif(exif.GetExifListBoxCollection)
        SystemFree()
        UpdateUndoRedoButtonState()
        UpdateForDifferentImageData()
        ' Shown last, once history, EXIF and controls are all updated for the new file.
        UpdateDisplayImage()
    End Sub

#End Region

#Region "Adding files"

    ''' <summary>
    ''' Adds the files to the list in the background. Given Nothing, it asks for them with the open
    ''' dialog first.
    ''' </summary>
    Public Sub AddFile(ByVal filenames As String())
        ' Only one background add runs at a time; a second request is refused with a warning.
        If AFTH.IsAddingFileNow Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_AddingFileWarningTitle"))
            Exit Sub
        End If
        If filenames Is Nothing Then
            dlgAddFile.Multiselect = True
            dlgAddFile.Filter = ""
            dlgAddFile.CheckFileExists = True
            dlgAddFile.InitialDirectory = lastAddFileDirectory
            If dlgAddFile.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            filenames = dlgAddFile.FileNames
            ' The folder of the first chosen file becomes the dialog's starting folder next time.
            lastAddFileDirectory = Path.GetDirectoryName(filenames(0))
        End If
        ' An empty array, such as a drop holding only empty folders, ends here without starting
        ' the background add.
        If filenames.Length = 0 Then Exit Sub
        AFTH.StartAddFile(filenames)
    End Sub

    Private Sub OpenDragDropFiles(ByVal e As DragEventArgs)
        ' A drop that carries no file paths is ignored.
        If Not e.Data.GetDataPresent(DataFormats.FileDrop) Then Exit Sub
        Dim dropped As New ArrayList
        For Each name As String In CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' A dropped folder is expanded into the files GetFilenameInsideDirectory returns;
            ' other entries are passed on as they are.
            If Directory.Exists(name) Then
                dropped.AddRange(GetFilenameInsideDirectory(name))
            Else
                dropped.Add(name)
            End If
        Next
        ' A non-Nothing array is always passed, so AddFile never shows the open dialog for a drop.
        AddFile(CType(dropped.ToArray(GetType(String)), String()))
    End Sub

    Private Sub lsvImageFile_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lsvImageFile.DragDrop
        OpenDragDropFiles(e)
    End Sub

#End Region

#Region "View"

    Private Sub SetListViewColumn(ByVal width As Integer)
        ' Switches to the file list page first when another page is showing. The constructor calls
        ' the second method directly, which leaves the tabs alone.
        If currentDisplayingTabPage <> displayWhichTabPage.FileList Then
            tbbMain_FileList.Pushed = True
            ViewFileList()
        End If
        SetListViewColumn_DonotCall_meiFile_Show_Click(width)
    End Sub

    ''' <summary>
    ''' Sets the file list pane's width and ticks the column count that matches it.
    ''' </summary>
    Private Sub SetListViewColumn_DonotCall_meiFile_Show_Click(ByVal width As Integer)
        currentFileListWidth = width
        palLeftMain.Width = width
        Dim columns As MenuItem()() = { _
            New MenuItem() {meiFile_1Col, meiFileControl_1Col}, New MenuItem() {meiFile_2Col, meiFileControl_2Col}, _
            New MenuItem() {meiFile_3Col, meiFileControl_3Col}, New MenuItem() {meiFile_4Col, meiFileControl_4Col}, _
            New MenuItem() {meiFile_5Col, meiFileControl_5Col}}
        For i As Integer = 0 To 4
            For Each item As MenuItem In columns(i)
                ' Both the menu item and the context menu item of a column count are ticked only
                ' for an exact width; for example, Col1 + 244 ticks the three-column pair. A width
                ' matching none leaves all ten unticked.
                item.Checked = (width = FileListColumnNum.Col1 + 122 * i)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Ticks the View menu's zoom item for zoomFactorScale(index); 0 is fit to window.
    ''' </summary>
    Private Sub ClickZoomMenuItem(ByVal index As Integer)
        ' The items follow zoomFactorScale's order. An index past the last of the 14 items ticks
        ' none of them.
        Dim items As MenuItem() = {meiView_FitToWin, meiView_Magnify_12, meiView_Magnify_25, meiView_Magnify_50, meiView_Magnify_75, _
            meiView_Magnify_100, meiView_Magnify_125, meiView_Magnify_150, meiView_Magnify_200, meiView_Magnify_400, _
            meiView_Magnify_800, meiView_Magnify_1600, meiView_Magnify_3200, meiView_Magnify_6400}
        For i As Integer = 0 To items.Length - 1
            items(i).Checked = (i = index)
        Next
        ' Index 5 is the 100% item, so Actual Size is ticked together with it.
        meiView_ActualSize.Checked = (index = 5)
    End Sub

    Private Sub DisplayFullScreenImage()
        Dim data As ComLib.Toolkit.ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
        If data Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        Dim dlg As New FullScreenDisplayDlg
        ' The one photo is the whole list: a click or key past it closes the preview.
        dlg.SetDisplayImageFilenameList(New ArrayList(New String() {currentImageInfo.ImageFilePath}))
        dlg.DisplayStaticImage(data.ImageBitmap)
        dlg.ShowDialog(Me)
    End Sub

    Private Sub meiView_FullScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiView_FullScreen.Click
        ' The toolbar button takes the opposite of the current full screen state, and that new
        ' state is then applied.
        tbbMain_FullScreen.Pushed = Not FullScreenDisplay_IsFullScreenNow
        FullScreenDisplay(tbbMain_FullScreen.Pushed)
    End Sub

    ''' <summary>
    ''' The EXIF and histogram windows stay open beside the main window.
    ''' </summary>
    Private Sub ImageProperty()
        ' Show with Me as owner keeps the window modeless and above the main form; calling it
        ' again only brings the open window forward.
        exifDialog.Show(Me)
        exifDialog.BringToFront()
    End Sub

    Private Sub Histogram()
        Dim data As ComLib.Toolkit.ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
        If data Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        ' The image data is passed again on each call, so the window shows the current photo.
        histDialog.SetImageData(data)
        histDialog.Show(Me)
        histDialog.BringToFront()
    End Sub

#End Region

#Region "Size tab: free crop and rotate"

    Private Function IsFreeCropEnabled() As Boolean
        Return pipImagePanel.CropMode
    End Function

    Private Sub ClearFreeCropFunction()
        ' Does nothing outside crop mode, so callers need not check first.
        If Not IsFreeCropEnabled() Then Exit Sub
        pipImagePanel.SetRectTrackerEnable(False)
        pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.NoAction)
        pipImagePanel.ContextMenu = ctmImagePanel
        btnSize_FreeCrop_StartStop.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        btnSize_FreeCrop_Crop.Enabled = False
        RestoreImageToolAction()
    End Sub

    ''' <summary>
    ''' Crops the photo to area, given in the photo's own pixels, as a new history step.
    ''' </summary>
    Private Sub FreeCrop(ByVal area As Rectangle)
        Dim data As ComLib.Toolkit.ImageData = GetParentImageData(ImageAlgorithmNameEnum.FreeCrop)
        If data Is Nothing Then Exit Sub
        ' Any width or height below 1 pixel is refused before crop mode is cleared, so the user
        ' can still adjust the area.
        If area.Width < 1 Or area.Height < 1 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_SelectedAreaSmallMsg"))
            Exit Sub
        End If
        ClearFreeCropFunction()
        SystemBusy()
        ' Bitmap.Clone needs area to lie inside the photo and throws otherwise. The result is
        ' 24-bit RGB, so any alpha channel is dropped.
        Dim cropped As Bitmap = data.ImageBitmap.Clone(area, Imaging.PixelFormat.Format24bppRgb)
        CreateAddHistory(cropped, ImageAlgorithmNameEnum.FreeCrop)
        SystemFree()
    End Sub

    ''' <summary>
    ''' Turns the photo by the angle in nudSize_RotateDegree (clockwise for positive angles). The
    ''' canvas keeps the photo's size, grows to hold the whole turned photo, or is trimmed to the
    ''' largest area without blank corners, as rabSize_Rotate_* chooses.
    ''' </summary>
    Private Sub btnSize_RotateApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSize_Rotate.Click
        Dim data As ComLib.Toolkit.ImageData = GetParentImageData(ImageAlgorithmNameEnum.NumericRotation)
        If data Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        Dim src As Bitmap = data.ImageBitmap
        Dim angle As Double = Convert.ToDouble(nudSize_RotateDegree.Value)
        Dim rad As Double = angle * Math.PI / 180
        Dim cos As Double = Math.Abs(Math.Cos(rad)), sin As Double = Math.Abs(Math.Sin(rad))
        Dim w As Integer = src.Width, h As Integer = src.Height
        ' Worked example: 400x300 turned by 30 degrees (cos 0.866, sin 0.5) gives a 497x460 canvas
        ' with FitImage. With TrimSpace, k = Min(400/496.4, 300/459.8) = 0.6525, giving 261x196.
        ' With neither option, the canvas stays 400x300 and the turned corners are cut off.
        If rabSize_Rotate_FitImage.Checked Then
            w = CInt(Math.Ceiling(src.Width * cos + src.Height * sin))
            h = CInt(Math.Ceiling(src.Width * sin + src.Height * cos))
        ElseIf rabSize_Rotate_TrimSpace.Checked Then
            ' The largest rectangle of the photo's proportions that stays inside the turned photo.
            Dim k As Double = Math.Min(src.Width / (src.Width * cos + src.Height * sin), src.Height / (src.Width * sin + src.Height * cos))
            ' Math.Max keeps each side at 1 pixel or more, so the Bitmap constructor never gets
            ' zero.
            w = Math.Max(1, CInt(src.Width * k))
            h = Math.Max(1, CInt(src.Height * k))
        End If
        SystemBusy()
        Dim turned As New Bitmap(w, h, Imaging.PixelFormat.Format24bppRgb)
        Using g As Graphics = Graphics.FromImage(turned)
            ' The white fill is what shows in any canvas area the turned photo does not cover.
            g.Clear(Color.White)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            ' With the default prepend order, the photo is turned about its own center and then
            ' moved to the canvas center. A positive angle turns clockwise on screen, because y
            ' grows downward.
            g.TranslateTransform(w / 2.0F, h / 2.0F)
            g.RotateTransform(CSng(angle))
            g.DrawImage(src, -src.Width / 2.0F, -src.Height / 2.0F, src.Width, src.Height)
        End Using
        CreateAddHistory(turned, ImageAlgorithmNameEnum.NumericRotation)
        SystemFree()
    End Sub

#End Region

End Class

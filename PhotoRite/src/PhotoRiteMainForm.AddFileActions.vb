#Region "Import"
Imports System.IO
Imports System.Threading
#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Local Constant and Variable "

    ' reserved as a flag to remember what is lastDisplayTab
    ' lastDisplayTab is used when the fileList is no longer visible
    ' but just appear. In this case, I want to display the last Option Tab
    ' instead of leaving it on the Common tab

#End Region

#Region "Mothod for receive args from another instance of PhotoRite"

    ''' <summary>
    ''' Initialize the Media Player
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitMediaPlayer()
        ' If the ActiveX control cannot be created or configured, systemHasMediaPlayer is cleared
        ' and the player is not added.
        Try
            Me.myMediaPlayer = New AxMediaPlayer.AxMediaPlayer()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
            '
            'myMediaPlayer
            '
            Me.myMediaPlayer.ContainingControl = Me
            Me.myMediaPlayer.Dock = System.Windows.Forms.DockStyle.Fill
            Me.myMediaPlayer.Name = "myMediaPlayer"
            ' OcxState comes from the form's resources and is set before the control joins
            ' pipImagePanel.
            Me.myMediaPlayer.OcxState = CType(resources.GetObject("myMediaPlayer.OcxState"), System.Windows.Forms.AxHost.State)
            Me.myMediaPlayer.Size = New System.Drawing.Size(564, 422)
            Me.myMediaPlayer.TabIndex = 0
            ' The player starts hidden. Dock Fill overrides the Size set above.
            Me.myMediaPlayer.Visible = False
            Me.pipImagePanel.Controls.AddRange(New System.Windows.Forms.Control() {Me.myMediaPlayer})
        Catch
            Me.systemHasMediaPlayer = False
        End Try
    End Sub

    'Receives Windows Messages
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' A WndProc2 handler sets handled to True to consume a message, and the base handler then
        ' never sees it.
        Dim handled As Boolean = False
        RaiseEvent WndProc2(m, handled)
        ' Instance Handler handled the message, do not do propagate the intercepted message.
        If Not handled Then
            MyBase.WndProc(m)
        End If
    End Sub

    Public ReadOnly Property Handle() As IntPtr Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm.Handle
        Get
            Return MyBase.Handle
        End Get
    End Property

    Public Sub HandleCommand(ByVal strCmd As String) Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm.HandleCommand
        Dim args As String()
        Try
            ' Arguments from another instance arrive as one Base64 string. Any failure to decode
            ' treats the whole string as a single file path.
            args = PhotoRiteMain.SerialHelper.DeserializeFromBase64String(strCmd)
            HandleCommand(args)
        Catch ex As Exception
            HandleCommand(New String() {strCmd})
        Finally
            args = Nothing
        End Try
    End Sub

    Public Sub HandleCommand(ByVal strArgs As String()) Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm.HandleCommand
        ' Setting TopMost on and then off brings the window to the front without leaving it on
        ' top.
        Me.TopMost = True
        Me.Refresh()
        ' An empty array only raises and refreshes the window.
        If strArgs.Length > 0 Then
            AddFile(strArgs)

            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If
        End If
        Me.TopMost = False
    End Sub
#End Region

#Region "Method for Saving File"
    ''' <summary>
    ''' Stores imageBitmap as a new history entry at historyListIndex, marks the file modified and
    ''' redraws. When UseLastHistogram is true, the histogram is not rebuilt.
    ''' </summary>
    Private Function CreateAddHistory(ByRef imageBitmap As System.Drawing.Bitmap, ByVal algorithmNameEnum As Integer)
        Dim SavingImage As New ComLib.Toolkit.ImageData
        SavingImage.AlgorithmNameEnum = algorithmNameEnum
        SavingImage.ImageBitmap = imageBitmap

        Dim Reuse As Boolean = ComLib.Common.ConstantDefinition.UseLastHistogram(algorithmNameEnum)

        If Reuse = False Then
            ' To constuct full Histogram information
            Calrenix.PhotoRite.Toolkit.HistogramDataBuilder.BuildHistogramData(SavingImage)
        End If

        Dim AddHistoryItemState As Boolean = currentImageInfo.SetHistory(SavingImage, historyListIndex, Reuse)
        ' History positions are 1-based here, and HistoryCount is the newest entry. The index
        ' moves only when SetHistory reports success, and it must move before UpdateDisplayImage
        ' reads it.
        If AddHistoryItemState AndAlso currentImageInfo.HistoryCount > 0 Then
            historyListIndex = currentImageInfo.HistoryCount
        End If

        SetFileModified(True, currentImageInfo.CurrentListViewItem)
        UpdateUndoRedoButtonState()
        UpdateForDifferentImageData()

        ' Display Image to ViewLarge
        UpdateDisplayImage()
    End Function

    ''' <summary>
    ''' Return the Parent ImageData for saving purpose
    ''' </summary>
    ''' <param name="algorithmNameEnum">New image algorithm</param>
    ''' <returns>parentImageData (Parent Image Data)</returns>
    ''' <remarks></remarks>
    Private Function GetParentImageData(Optional ByVal algorithmNameEnum As ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum = ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) As ComLib.Toolkit.ImageData
        ' Returns the entry a new edit is based on, or Nothing when no image is open or nothing
        ' exists at historyListIndex.
        Dim parentID As ComLib.Toolkit.ImageData

        If currentImageInfo Is Nothing Then
            Return Nothing
        End If

        If currentImageInfo.GetHistory(historyListIndex) Is Nothing Then
            Return Nothing
        End If

        ' This branch handles the newest entry, and below position 2 the first entry is used.
        ' After an undo, the current entry itself is the parent.
        If currentImageInfo.HistoryCount = historyListIndex Then
            ' No next Image
            If historyListIndex >= 2 Then
                ' When the newest entry came from this same algorithm and UseEarlierParentImage
                ' allows it, the entry before it becomes the parent, so rerunning that adjustment
                ' starts from the image it was first applied to.
                If currentImageInfo.GetHistory(historyListIndex).AlgorithmNameEnum = algorithmNameEnum And _
                ComLib.Common.ConstantDefinition.UseEarlierParentImage(algorithmNameEnum) Then
                    parentID = currentImageInfo.GetHistory(historyListIndex - 1)
                Else
                    parentID = currentImageInfo.GetHistory(historyListIndex)
                End If
            Else
                parentID = currentImageInfo.GetHistory(1)
            End If
        Else
            ' next Image
            parentID = currentImageInfo.GetHistory(historyListIndex)
        End If

        Return parentID

    End Function
#End Region

#Region "Stupid all File LIst View and main Image Paint Box"

    ' Furnished Method for fixing intermail image into viewLarge on maindisplay area
    ' within the main form
    Private Sub UpdateDisplayImage()
        Dim imageData As ComLib.Toolkit.ImageData
        ' With None, the earlier-parent step applies only if the current entry itself has
        ' algorithm None and UseEarlierParentImage(None) is true; otherwise the current entry is
        ' shown.
        imageData = GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None)
        If imageData Is Nothing Then
            Exit Sub
        End If

        ' Getting displaying image from history
        currentDisplayImage = imageData.ImageBitmap

        ' Display Image to ViewLarge
        SystemBusy()
        ' A scale of -1 means fit to window. Every branch ends in SystemFree to match the
        ' SystemBusy call.
        If (Me.zoomFactorScale(Me.zoomFactorIndex) = -1) Then
            ' Image Fit to Window is selected.
            pipImagePanel.SetDisplayImage(currentDisplayImage)
            FitImageToWindow()
            SystemFree()
        Else
            ' Image scale factor is specified.
            zoomFactor = zoomFactorScale(Me.zoomFactorIndex)

            ' Zero means not setting image to viewLarge.
            If zoomFactor <= 0 Then
                ' ****** Note *********
                ' This can be treated as a weird state.
                ' Need to change the zoom index to Fit to window.
                SystemFree()
            Else
                pipImagePanel.SetDisplayImage(currentDisplayImage)
                pipImagePanel.SetZoomValue(CSng(zoomFactor))
                ' For example, a factor of 1.5 gives "150% ", with a trailing space.
                cobImageZoom.Text = CStr(CInt(zoomFactor * 100)) + "% "
                SystemFree()
            End If
        End If
    End Sub


#End Region

#Region "Menu Item, Toolbar and Context Menu Clicking Handler"


    ''' <summary>
    ''' StopSlideShow runs first so that no command executes during a slide show.
    ''' </summary>
    Private Sub tbrMain_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tbrMain.ButtonClick

        '   Stops the current slide show if there is one
        StopSlideShow()

        ' Buttons are dispatched by their position in tbrMain.Buttons, so inserting or reordering
        ' buttons changes which command runs. Positions 4 and 9 do nothing.
        Select Case tbrMain.Buttons.IndexOf(e.Button)
            Case 0 ' Add File
                AddFile(Nothing)
            Case 1 ' Save
                SaveAction(False)
            Case 2 ' Close
                RemoveFile(CloseFileMode.CloseSelected)
            Case 3 ' Toggles the file list on and off
                ViewFileList()
            Case 4
            Case 5    ' Auto Fix
                AutoFix_Selected()
            Case 6    ' Adjustment
                ' The menu opens at the button's bottom-left corner.
                ctmAdjLarge.Show(tbrMain, New Point(tbbMain_Adjustment.Rectangle.X, tbbMain_Adjustment.Rectangle.Y + tbbMain_Adjustment.Rectangle.Height))
            Case 7    ' Tools
                ctmToolsLarge.Show(tbrMain, New Point(tbbMain_Tools.Rectangle.X, tbbMain_Tools.Rectangle.Y + tbbMain_Tools.Rectangle.Height))
            Case 8    ' Sharing
                ctmSharingLarge.Show(tbrMain, New Point(tbbMain_Sharing.Rectangle.X, tbbMain_Sharing.Rectangle.Y + tbbMain_Sharing.Rectangle.Height))
            Case 9 ' View
            Case 10 ' meIWebIAlbum
                WebAlbumLogin()
            Case 11
                SlideShow()
            Case 12
                If Me.tbbMain_FullScreen.Pushed Then
                    FullScreenDisplay(True)
                Else
                    FullScreenDisplay(False)
                End If
            Case 13 ' meIHelpIContents
                ShowHelpContent()
        End Select
    End Sub


    Private Sub ViewFileList()
        ' When the button is released while the last tab is FileList or None, it is pushed again,
        ' so the file list cannot be hidden in that state.
        If tbbMain_FileList.Pushed Then
            ' This works to show the filelist
            SetTabPageVisible(displayWhichTabPage.FileList)
        ElseIf Not tbbMain_FileList.Pushed Then
            ' This works to recover the last state of pane
            If Me.lastDisplayTab = displayWhichTabPage.FileList Or Me.lastDisplayTab = displayWhichTabPage.None Then
                ' If the last state is a filelist, then still remain as filelist
                ' This is used for hiding the current tab that the filelist is the lasttab
                tbbMain_FileList.Pushed = True
            Else
                SetTabPageVisible(Me.lastDisplayTab)
            End If
        End If
    End Sub

    Private Sub ViewExposure()
        SetTabPageVisible(displayWhichTabPage.Exposure)
    End Sub

    Private Sub ViewColor()
        SetTabPageVisible(displayWhichTabPage.Color)
    End Sub

    Private Sub ViewEnhancement()
        SetTabPageVisible(displayWhichTabPage.Enhance)
    End Sub

    Private Sub ViewEffect()
        SetTabPageVisible(displayWhichTabPage.Effect)
    End Sub

    Private Sub ViewSize()
        SetTabPageVisible(displayWhichTabPage.Size)
    End Sub

    Private Sub ViewDecorate()
        SetTabPageVisible(displayWhichTabPage.Decorate)
    End Sub

    Private Sub ctmFileListOpen_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmFileListOpen.Popup
        StopSlideShow()
    End Sub

    Private Sub ctmFileListSaveFile_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmFileListSaveFile.Popup
        StopSlideShow()
    End Sub

    Private Sub ctmAutoFix_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAutoFix.Popup
        StopSlideShow()
    End Sub

    ''' <summary>
    ''' One handler stops the slide show before any of the three toolbar menus opens.
    ''' </summary>
    Private Sub ctmLarge_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmSharingLarge.Popup, ctmToolsLarge.Popup, ctmAdjLarge.Popup
        StopSlideShow()
    End Sub

    Private Sub meiFileList_OpenFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiFileList_OpenFiles.Click
        AddFile(Nothing)
    End Sub

    Private Sub meiFileList_OpenFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiFileList_OpenFolder.Click
        AddFolder_Action()
    End Sub

    Private Sub meiFileList_Acquire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiFileList_Acquire.Click
        AcquirePhoto()
    End Sub

    Private Sub meiFileList_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiFileList_Save.Click
        SaveAction(False)
    End Sub

    Private Sub meiFileList_SaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiFileList_SaveAs.Click
        SaveAction(True)
    End Sub

    Private Sub meiAdjLarge_Exposure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Exposure.Click, meiAdj_Exposure.Click
        ViewExposure()
    End Sub

    Private Sub meiAdjLarge_Color_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Color.Click, meiAdj_Color.Click
        ViewColor()
    End Sub

    Private Sub meiAdjLarge_Enhance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Enhance.Click, meiAdj_Enhancement.Click
        ViewEnhancement()
    End Sub

    Private Sub meiAdjLarge_Effect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Effect.Click, meiAdj_Effect.Click
        ViewEffect()
    End Sub

    Private Sub meiAdjLarge_Size_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Size.Click, meiAdj_Size.Click
        ViewSize()
    End Sub

    Private Sub meiAdjLarge_Decorate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiAdjLarge_Decorate.Click, meiAdj_Decorate.Click
        ViewDecorate()
    End Sub

    Private Sub meiToolsLarge_AutoFix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_AutoFix.Click, meiTools_AutoFix.Click
        AutoFix_All()
    End Sub

    Private Sub meiToolsLarge_Resize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_Resize.Click, meiTools_Resize.Click
        BatchResize()
    End Sub

    Private Sub meiToolsLarge_watermark_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_watermark.Click, meiTools_watermark.Click
        BatchAddWatermark()
    End Sub

    Private Sub meiToolsLarge_RotateFlip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_RotateFlip.Click, meiTools_RotateFlip.Click
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._None)
    End Sub

    Private Sub meiToolsLarge_Rename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_Rename.Click, meiTools_Rename.Click
        FileRenaming()
    End Sub

    Private Sub meiToolsLarge_AddDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiToolsLarge_AddDate.Click, meiTools_AddDate.Click
        BatchAdddate()
    End Sub

    Private Sub meiSharingLarge_Wallpaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiSharingLarge_Wallpaper.Click, meiTools_Wallpaper.Click
        WallPaper()
    End Sub

    Private Sub meiSharingLarge_WebAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiSharingLarge_WebAlbum.Click, meiTools_WebAlbum.Click
        WebAlbum()
    End Sub

    Private Sub meiSharingLarge_PrintIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiSharingLarge_PrintIndex.Click, meiTools_Print.Click
        PrintPhoto(PrintPhotoDialog.printMode.Thumbnails)
    End Sub

    Private Sub meiSharingLarge_ThumbnailIndex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meiSharingLarge_ThumbnailIndex.Click, meiTools_ThumbnailIndex.Click
        ImageIndexGeneration()
    End Sub

#End Region

#Region "Add File Method"
    Private Sub SelectListViewItem_Action(ByVal index As Integer)

        ' Bug fix on only add corrupted file into ViewLarge filelist
        ' but this file isn't saved to the displaying panel

        Me.lsvImageFile.Items(index).Selected = True

    End Sub

    ''' <summary>
    ''' Runs on the UI thread through AFLV. For a Photo it owns openImage and disposes it on every
    ''' path. Only items still marked Not_Yet_Determine can match, so a path whose item was removed
    ''' or already loaded falls into the not-found branch.
    ''' </summary>
    Private Sub AddFileToListView_Action(ByRef openImage As System.Drawing.Bitmap, ByVal openFileName As String, ByVal addType As AddFileToListViewFileTypeEnum, ByVal myFileFormat As ComLib.Common.ConstantDefinition.FileFormatEnum)

        Dim item As ComLib.Toolkit.MyListViewItem = Nothing
        Dim filePathItem As ComLib.Toolkit.MyListViewItem = Nothing


        For Each item In lsvImageFile.Items
            ' v1.0.12 -C 
            ' Also find the Image file list item in the currently editing filelist
            ' because it needs to create a image file list item when this item has be removed unexpectedly
            If item.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.Not_Yet_Determine Then
                If item.ImageFilePath.Equals(openFileName) Then
                    filePathItem = item
                    Exit For
                End If
            End If
        Next

        If filePathItem Is Nothing Then
            ' Not found opembing file item in LIstView
            ' Removing openFileName from the opened file path Hashtable
            ' for reload purpose
            If addType = AddFileToListViewFileTypeEnum.Photo Then
                openImage.Dispose()
            End If

            ' Removing the key lets a later add of the same path load it again.
            Me.OpenedFilePathHashtable.Remove(openFileName)
            Exit Sub
        End If

        If addType = AddFileToListViewFileTypeEnum.Photo Then
            ' Not found Image file item in viewLarge
            ' in the main display panel
            UpdateListViewItemImageDetail(openImage, filePathItem, openFileName, Me.imlFileListViewLargeThumbnail.Images.Count, False)

            ' Set the image file list item filetype and file format
            filePathItem.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.Photo
            filePathItem.WhatFileFormat = myFileFormat

            ' Disposing the image because it already added into ViewLarge
            openImage.Dispose()
        ElseIf addType = AddFileToListViewFileTypeEnum.CorruptedPhoto Then
            ' Image list index 1 marks corrupt items; StartAddFile_Action uses 0 for images not
            ' yet loaded and 2 for media.
            filePathItem.ImageIndex = 1
            filePathItem.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.CorruptedPhoto
        ElseIf addType = AddFileToListViewFileTypeEnum.MediaFile Then
        End If

        ' item is still the matched entry because the loop exited on it. Selecting only when
        ' nothing is selected shows the first loaded photo without replacing the user's selection.
        If addType = AddFileToListViewFileTypeEnum.Photo And lsvImageFile.SelectedIndices.Count = 0 Then
            item.EnsureVisible()
            Me.Invoke(SLVI, item.Index)
        End If

    End Sub

    Private Sub UpdateProgressBarValue(ByVal value As Integer)
        ' Called through UPB with a value from 0 to 100.
        sbpMainPanelProgressBar.Value(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile) = value
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through SAF. It rebuilds ToBeOpenedFilesHashtable from every requested
    ''' path, each duplicate once and already opened paths included. Only new paths with an accepted
    ''' extension get list items.
    ''' </summary>
    Private Sub StartAddFile_Action(ByVal filenames As String())

        lsvImageFile.BeginUpdate()
        Me.ToBeOpenedFilesHashtable.Clear()

        Dim fileInfo As FileInfo

        Dim filename As String
        Dim ItemDateTimeCreation As String
        Dim itemName As String
        Dim ItemSize As Integer
        'Creates a new file List Item
        Dim temp As ComLib.Toolkit.MyListViewItem


        For Each filename In filenames
            If Not ToBeOpenedFilesHashtable.ContainsKey(filename) Then
                ToBeOpenedFilesHashtable.Add(filename, "")
            End If
            If Not Me.OpenedFilePathHashtable.ContainsKey(filename) Then
                Try
                    fileInfo = New FileInfo(filename)
                    itemName = fileInfo.Name
                    ' The Try also covers CInt, so a file longer than Integer.MaxValue bytes is
                    ' skipped like an unreadable one. Its path still stays in
                    ' ToBeOpenedFilesHashtable.
                    ItemSize = CInt(fileInfo.Length)
                    ItemDateTimeCreation = fileInfo.LastWriteTime.ToString()
                Catch
                    Continue For
                End Try

                ' Files without an extension get no item. Remove(0, 1) drops the leading dot.
                If fileInfo.Extension.Length > 0 Then
                    If ComLib.Common.GlobalFunction.IsAcceptableImage_byExtension(fileInfo.Extension.Remove(0, 1)) Then
                        ' Add acceptable file image file to filelist
                        temp = New ComLib.Toolkit.MyListViewItem()
                        temp.ImageIndex = 0
                        temp.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.Not_Yet_Determine
                    ElseIf ComLib.Common.GlobalFunction.IsAcceptableMedia_byExtension(fileInfo.Extension.Remove(0, 1)) Then
                        temp = New ComLib.Toolkit.MyListViewItem()
                        temp.ImageIndex = 2
                        ' Set the filetype as media
                        temp.WhatFileType = ComLib.Toolkit.MyListViewItem.FileTypeEnum.MediaFile

                        ' Set the file format with appropriate media file format
                        If ComLib.Common.GlobalFunction.IsAcceptableAVIMedia_byExtension(fileInfo.Extension.Remove(0, 1)) Then
                            ' A media extension matching none of these three checks leaves
                            ' WhatFileFormat unset.
                            temp.WhatFileFormat = ComLib.Common.ConstantDefinition.FileFormatEnum.AVI
                        ElseIf ComLib.Common.GlobalFunction.IsAcceptableMPEGMedia_byExtension(fileInfo.Extension.Remove(0, 1)) Then
                            temp.WhatFileFormat = ComLib.Common.ConstantDefinition.FileFormatEnum.MPEG
                        ElseIf ComLib.Common.GlobalFunction.IsAcceptableWAVEMedia_byExtension(fileInfo.Extension.Remove(0, 1)) Then
                            temp.WhatFileFormat = ComLib.Common.ConstantDefinition.FileFormatEnum.WAVE
                        End If
                    Else
                        ' File is not acceptable as image
                        Continue For
                    End If


                    temp.ImageFilePath = filename

                    'Inits The Item and puts it in the list
                    temp.Text = itemName
                    ' Dividing by 1024 gives a Double, and CInt rounds half to even: 1536 bytes
                    ' shows as 2 KB, and 2560 bytes also shows as 2 KB.
                    temp.SubItems.Add(System.Convert.ToString(CInt(ItemSize / 1024)) + " KB")
                    temp.SubItems.Add("0 x 0")
                    temp.SubItems.Add(ItemDateTimeCreation)

                    ' With sorting off, each new item is appended in request order.
                    SorterObject.EnableSorter = False
                    lsvImageFile.Items.Add(temp)
                End If
            End If
        Next

        lsvImageFile.EndUpdate()

        ' The singular resource is used for 0 or 1 item, the plural above that.
        If lsvImageFile.Items.Count <= 1 Then
            lblFileList_TopBar_FileNum.Text = CStr(lsvImageFile.Items.Count) + " " + _
                        Multilingual.GetResourcesString("ML_FilelistNum")
        Else
            lblFileList_TopBar_FileNum.Text = CStr(lsvImageFile.Items.Count) + " " + _
                        Multilingual.GetResourcesString("ML_FilelistNums")
        End If

        ' Paired with EndUsing in EndAddFile_Action.
        sbpMainPanelProgressBar.StartUsing(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile)


    End Sub

    ''' <summary>
    ''' Runs on the UI thread through EAF after the background loop has finished.
    ''' </summary>
    Private Sub EndAddFile_Action(ByVal successImageCnt As Integer, ByVal errorImageCnt As Integer, ByVal errorImageMsg As String)

        sbpMainPanelProgressBar.EndUsing(ComLib.CustomControl.ProgressPanel.ProgressBarUser.OpenFile)

        ' This is for ViewLarge a new image after adding a corrupted photo in Single Photo Mode
        If (successImageCnt = 1 And errorImageCnt = 0 Or successImageCnt = 0 And errorImageCnt = 1) Then
            If Not AskSaveDisplayingImage(True) Then
                Exit Sub
            End If
            ' This is SucessImage
            ' This is new added file or the corruptioned file (Single Photo Mode)
            DeselectedAllItems()
            ' StartAddFile_Action appends new items, so the newest item is the last one.
            Me.lsvImageFile.Items(Me.lsvImageFile.Items.Count - 1).EnsureVisible()
            Me.Invoke(SLVI, Me.lsvImageFile.Items.Count - 1)
        End If

        ' If nothing ended up selected, the last item is selected so that something is displayed.
        If Me.lsvImageFile.SelectedIndices.Count <= 0 Then
            If Me.lsvImageFile.Items.Count > 0 Then
                Me.Invoke(SLVI, Me.lsvImageFile.Items.Count - 1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The add file work run by the AddFileThreadHandler in a background thread.
    ''' </summary>
    Private Sub AddFile_Action(ByVal orgFilenames As String())
        If (orgFilenames Is Nothing) = True OrElse (orgFilenames.Length <= 0) = True Then
            Exit Sub
        End If


        Dim filename As String

        Dim filenames(orgFilenames.Length - 1) As String
        For i As Integer = 0 To orgFilenames.Length - 1
            Try
                ' Full paths let the same file match its hashtable keys however it was named. A
                ' path that cannot be resolved becomes a single space, which has no extension and
                ' is later counted as an error.
                filenames(i) = System.IO.Path.GetFullPath(orgFilenames(i))
            Catch
                filenames(i) = " "
            End Try
        Next

        ' Filtering out the illegal character (only for file path case)

        Me.AFTH.IsAddingFileNow = True
        ' AFTH.IsAddingFileNow stays True until one of the exits below clears it. Every exit also
        ' resets addFileCanWork, so any new early return must do both.
        Me.addFileCanWork = True
        Me.processingFileNum = 0

        Dim processable_file_cnt As Integer = filenames.Length
        Dim unusedItem As ComLib.Toolkit.MyListViewItem = Nothing

        Dim errorImageMsg As String = ""
        Dim errorImageCnt As Integer = 0
        Dim successImageCnt As Integer = 0

        filename = filenames(0)

        ' Taken only for a single path that was already checked. A single new path goes through
        ' the Else branch just like a batch.
        If processable_file_cnt = 1 And Me.OpenedFilePathHashtable.ContainsKey(filename) Then
            ' One file selected and it is currently displaying in the main display area
            ' in full scale mode.
            'image selected is already open before, no need to add in again
            'just ViewLargeing the image selected

            RecentFileJoinQueue(filename)

            ' If the already opened file is the one on display, it is only scrolled to and
            ' selected, with no save prompt.
            Me.Invoke(New ReopenOpenedFileDelegate(AddressOf ReopenOpenedFile_Action), New Object() {filename})

            Me.AFTH.IsAddingFileNow = False
            addFileCanWork = True
            Exit Sub
            ' The one selected file in view large display mode has been handled

        Else
            ' more than one file have been selected
            Me.Invoke(SAF, New Object() {filenames})


            ' Ensure that all the files we are adding have gone through all the checks required
            ' before adding below.

            Dim totalNeedProcessFile As Integer
            Dim processedFiles As New System.Collections.Hashtable()

            For Each filename In filenames  ' for loop filenames
                ' Checked before every file. Setting addFileCanWork to False elsewhere ends the
                ' batch after the current file, and the end-of-add step still runs.
                If addFileCanWork = False Then
                    Exit For
                End If
                ' The count includes paths that were already opened, so those also advance the
                ' bar.
                totalNeedProcessFile = ToBeOpenedFilesHashtable.Count
                If totalNeedProcessFile = 0 Then
                    Exit For
                End If

                If ToBeOpenedFilesHashtable.ContainsKey(filename) AndAlso Not processedFiles.ContainsKey(filename) Then
                    processedFiles.Add(filename, "")
                    Me.processingFileNum += 1

                    ' Percentage of requested paths handled so far, with CInt rounding half to
                    ' even. For example, the 3rd of 8 gives 300 / 8 = 37.5, sent as 38.
                    Me.Invoke(UPB, New Object() {CInt((Me.processingFileNum * 100) / totalNeedProcessFile)})

                    If Not Me.OpenedFilePathHashtable.ContainsKey(filename) Then
                        Dim fileExtension As String
                        Try
                            ' A name with no extension makes Remove throw, so such a file is
                            ' counted as corrupt here.
                            fileExtension = System.IO.Path.GetExtension(filename).Remove(0, 1)
                        Catch
                            errorImageCnt += 1
                            Me.Invoke(AFLV, New Object() {Nothing, filename, AddFileToListViewFileTypeEnum.CorruptedPhoto, Nothing})

                            Continue For
                        End Try

                        ' Media files are counted as successes but get no list view call. The item
                        ' created by StartAddFile_Action stays as it is.
                        If ComLib.Common.GlobalFunction.IsAcceptableImage_byExtension(fileExtension) Then
                            Dim myOpenImgBmp As System.Drawing.Bitmap

                            Dim myOpenImgFF As ComLib.Common.ConstantDefinition.FileFormatEnum

                            Try
                                ' Image.FromFile keeps the file open until the bitmap is disposed.
                                ' On success the bitmap is handed to AddFileToListView_Action,
                                ' which disposes it.
                                myOpenImgBmp = CType(System.Drawing.Image.FromFile(filename), System.Drawing.Bitmap)

                                ' Only JPEG, BMP and TIFF content is accepted. Any other decoded
                                ' format is handled like a corrupt file, whatever its extension.
                                If myOpenImgBmp.RawFormat.Equals(Imaging.ImageFormat.Jpeg) Then
                                    myOpenImgFF = ComLib.Common.ConstantDefinition.FileFormatEnum.JPEG
                                ElseIf myOpenImgBmp.RawFormat.Equals(Imaging.ImageFormat.Bmp) Then
                                    myOpenImgFF = ComLib.Common.ConstantDefinition.FileFormatEnum.BMP
                                ElseIf myOpenImgBmp.RawFormat.Equals(Imaging.ImageFormat.Tiff) Then
                                    myOpenImgFF = ComLib.Common.ConstantDefinition.FileFormatEnum.TIFF
                                Else

                                    If Not myOpenImgBmp Is Nothing Then
                                        myOpenImgBmp.Dispose()
                                    End If

                                    errorImageCnt += 1


                                    ' The path is then recorded as checked so that adding it again
                                    ' does not retry it.
                                    Me.Invoke(AFLV, New Object() {Nothing, filename, AddFileToListViewFileTypeEnum.CorruptedPhoto, Nothing})

                                    ' Add into the List that has been checked.
                                    Me.OpenedFilePathHashtable.Add(filename, "")

                                    Continue For

                                End If

                            Catch
                                If Not myOpenImgBmp Is Nothing Then
                                    myOpenImgBmp.Dispose()
                                End If

                                errorImageCnt += 1

                                Me.Invoke(AFLV, New Object() {Nothing, filename, AddFileToListViewFileTypeEnum.CorruptedPhoto, Nothing})

                                ' Add into the List that has been checked.
                                Me.OpenedFilePathHashtable.Add(filename, "")

                                Continue For
                            End Try

                            ' Add file into the recent file list

                            '   put fail file in recent file list (for convenient rename the savefile)
                            successImageCnt += 1
                            Me.RecentFileJoinQueue(filename)

                            ' Flag for Do not repeat checking
                            Me.OpenedFilePathHashtable.Add(filename, "")

                            ' Add the image into the File List View
                            Me.Invoke(AFLV, New Object() {myOpenImgBmp, filename, AddFileToListViewFileTypeEnum.Photo, myOpenImgFF})

                        ElseIf ComLib.Common.GlobalFunction.IsAcceptableMedia_byExtension(fileExtension) = True Then
                            successImageCnt += 1

                            '   put fail file in recent file list (for convenient rename the savefile)
                            Me.RecentFileJoinQueue(filename)

                            '    Set in Orginal Lay ListView Queue, but directly add into lsvImageFile
                            Me.OpenedFilePathHashtable.Add(filename, "")

                        End If

                    Else
                        '   put fail file in recent file list (for convenient rename the savefile)
                        Me.RecentFileJoinQueue(filename)
                    End If
                End If
            Next ' for loop filenames
        End If

        ' Make sure to reset after all the adding is confirmed to be done.
        Me.AFTH.IsAddingFileNow = False
        addFileCanWork = True

        ' errorImageMsg is always empty here.
        Me.Invoke(EAF, New Object() {successImageCnt, errorImageCnt, errorImageMsg})

    End Sub

    Private Delegate Sub ReopenOpenedFileDelegate(ByVal filename As String)

    ''' <summary>
    ''' Runs on the UI thread through Invoke for a single path that was already opened.
    ''' </summary>
    Private Sub ReopenOpenedFile_Action(ByVal filename As String)
        Dim orgFilenameItem As ComLib.Toolkit.MyListViewItem = Nothing
        Dim imageFilePathItem As ComLib.Toolkit.MyListViewItem = Nothing

        ' If the already opened file is the one on display, it is only scrolled to and
        ' selected, with no save prompt.
        If Not Me.currentImageInfo Is Nothing Then
            If Me.currentImageInfo.ImageFilePath.Equals(filename) Then

                For Each orgFilenameItem In Me.lsvImageFile.Items
                    If orgFilenameItem.ImageFilePath.Equals(filename) Then
                        imageFilePathItem = orgFilenameItem
                        Exit For
                    End If
                Next
                ' Selected orginal item in fileList doesn't change at all, so also not reload

                If Not imageFilePathItem Is Nothing Then
                    imageFilePathItem.EnsureVisible()
                    imageFilePathItem.Selected = True
                End If

                Exit Sub
            Else
                ' Check if the current Image require to save or not
                If Not AskSaveDisplayingImage(True) Then
                    ' When AskSaveDisplayingImage returns False, the current display and
                    ' selection are kept.
                    Exit Sub
                End If
            End If
        End If

        For Each orgFilenameItem In Me.lsvImageFile.Items
            If orgFilenameItem.ImageFilePath.Equals(filename) Then
                imageFilePathItem = orgFilenameItem
                Exit For
            End If
        Next

        ' Clearing the selection first leaves the reopened file as the only selected item.
        DeselectedAllItems()
        lastSelectedImageFilepath = ""
        imageFilePathItem.EnsureVisible()
        imageFilePathItem.Selected = True
    End Sub

    ''' <summary>
    ''' Must run before any add, because AddFile_Action sets flags on AFTH.
    ''' </summary>
    Private Sub InitAddFile()
        Me.AFTH = New AddFileThreadHandler()

        Me.AFTH.AFD = New AddFileDelegate(AddressOf AddFile_Action)

    End Sub


#End Region

End Class

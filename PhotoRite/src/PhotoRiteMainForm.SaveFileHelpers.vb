' Saves the current image with Save or Save As, acquires scanned images over TWAIN, shows toolbar
' hints in the status bar, toggles full screen, sets cursor states, keeps the image tool across a
' change, and checks unsaved work when the form closes. SaveFile resolves a target path, checks
' it, writes the image through SaveImageToFile under a wait cursor, and then updates the list
' item, its file format, the EXIF display and OpenedFilePathHashtable. OpenedFilePathHashtable
' holds the path of each opened file as a key, and SaveFile keeps it in step when an item's path
' changes. SaveImageToolAction records the pushed image tool in savedImageToolAction, and
' RestoreImageToolAction reads it and then clears it. On closing, FormBeingClosed may call
' SaveFile(True) before it saves the application settings.
Imports System.Collections
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Microsoft.VisualBasic

Imports ComLib.CustomControl.PCImagePanel.PictureBoxActionType
Imports ComLib.Toolkit.MyListViewItem
Imports ComLib.Common.GlobalFunction
Imports ComLib.Common.ConstantDefinition

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

    ' Settings

    ' Acquire Photo

    ' Special Cursor

    ' Duplicated File Checking

    ' CustomApplicationEvent

    ' FullScreen Display

    ' Tool Bar

#Region "Picture function: Save Image"

    ''' <summary>
    ''' With isSaveAs True the path comes from a save dialog; otherwise the item's own path is
    ''' reused. NothingIsDone comes back on cancel, on a missing directory, on a rejected extension
    ''' or on a path held by another list item. CannotGetFileStream comes back when the path cannot
    ''' be parsed. Any other value comes from SaveImageToFile.
    ''' </summary>
    Public Function SaveFile(ByVal isSaveAs As Boolean) As FileAccessResponse
        Dim workingPath As String = ""
        ' Declared As Object, so CurrentListViewItem and GetHistory are bound at run time, not
        ' checked when compiled.
        Dim imageInfoObject As Object = currentImageInfo
        Dim currentListViewItem As ComLib.Toolkit.MyListViewItem = imageInfoObject.CurrentListViewItem()

        Dim returnedResponse As FileAccessResponse
        Dim ext As String

        If isSaveAs Then
            ' Create the "save file" Dialog
            Dim saveFileDlg As New SaveFileDialog()
            saveFileDlg.AddExtension = True
            saveFileDlg.ValidateNames = True
            ' The dialog does not confirm overwriting an existing file; the only target check is
            ' the open-list test further down.
            saveFileDlg.OverwritePrompt = False
            saveFileDlg.InitialDirectory = lastSaveFileDirectory
            saveFileDlg.Filter = Multilingual.GetResourcesString("ML_SaveFileFilter")
            ' FilterIndex is one-based, so JPEG, BMP and TIFF select the first, second and third
            ' entries of the resource filter string. Other formats keep the dialog's default
            ' index.
            If currentListViewItem.WhatFileFormat = FileFormatEnum.JPEG Then
                saveFileDlg.FilterIndex = 1
            ElseIf currentListViewItem.WhatFileFormat = FileFormatEnum.BMP Then
                saveFileDlg.FilterIndex = 2
            ElseIf currentListViewItem.WhatFileFormat = FileFormatEnum.TIFF Then
                saveFileDlg.FilterIndex = 3
            End If
            ' Only the base name is offered; with AddExtension set, the dialog appends the
            ' extension of the chosen filter.
            saveFileDlg.FileName = System.IO.Path.GetFileNameWithoutExtension(currentListViewItem.ImageFilePath)

            If saveFileDlg.ShowDialog(Me) = DialogResult.OK Then
                ' Repaints the form and its children at once, so the area under the closed dialog
                ' is redrawn before the save starts.
                Me.Invalidate(True)
                Me.Update()
                workingPath = saveFileDlg.FileName
                Try
                    ' This value only traps a path that GetExtension rejects. The extension is
                    ' worked out again after the directory checks.
                    ext = System.IO.Path.GetExtension(workingPath)
                Catch
                    ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFilename") & " " & workingPath, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                    Return FileAccessResponse.CannotGetFileStream
                End Try
            Else
                Return FileAccessResponse.NothingIsDone
            End If
        Else
            workingPath = currentListViewItem.ImageFilePath()
        End If

        Try
            ' The directory is remembered before its existence is checked, and it becomes the
            ' dialog's InitialDirectory on the next Save As.
            lastSaveFileDirectory = System.IO.Path.GetDirectoryName(workingPath)
        Catch
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFilename") & " " & workingPath, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.CannotGetFileStream
        End Try

        If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(workingPath)) Then
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_DirNotExist") & " " & System.IO.Path.GetDirectoryName(workingPath), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.NothingIsDone
        End If

        ' Drops the leading dot, for example "C:\pics\a.jpg" gives ".jpg" and then "jpg", which
        ' the extension tests take.
        ext = System.IO.Path.GetExtension(workingPath).Remove(0, 1)
        If Not IsAcceptableImage_byExtension(ext) Then
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFileExt"), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.NothingIsDone
        End If

        ' Blocks saving onto a file that is already open in the list under another item. The
        ' case-insensitive compare lets an item save over its own path. After the warning, Save As
        ' is reopened, and this call reports NothingIsDone whatever that nested call did.
        If Not workingPath.ToLower.Equals(currentListViewItem.ImageFilePath.ToLower) And OpenedFilePathHashtable.ContainsKey(workingPath) Then
            MsgBox(Multilingual.GetResourcesString("ML_SaveFileExistFileListMsg1") & " """ & System.IO.Path.GetFileName(workingPath) & """ " & Multilingual.GetResourcesString("ML_SaveFileExistFileListMsg2"), MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Me.SaveAction(True)
            Return FileAccessResponse.NothingIsDone
        End If

        ' With the overwrite setting on, a plain Save passes False as the fifth argument to
        ' SaveImageToFile, the same value Save As passes.
        If Setting_SaveImage_Overwrite = True Then
            isSaveAs = True
        End If

        Me.SystemBusy()
        ' The history entry at historyListIndex is what gets written, and the same index is read
        ' back below for the list thumbnail.
        returnedResponse = SaveImageToFile(imageInfoObject, historyListIndex, workingPath, Setting_SaveImage_JPEGQuality, Not isSaveAs, Me.pipImagePanel)
        Me.SystemFree()

        If returnedResponse = FileAccessResponse.Success Then
            ' The saved history bitmap feeds the list item detail and, for JPEG and TIFF, the EXIF
            ' extraction.
            Dim currentImageBitmap As Bitmap = imageInfoObject.GetHistory(historyListIndex).ImageBitmap
            Me.SetFileModified(False, currentListViewItem)
            ' The item's old path key is removed and its new path added, so the hashtable follows
            ' the item. Hashtable.Add throws on a duplicate key, hence the ContainsKey guard.
            OpenedFilePathHashtable.Remove(currentListViewItem.ImageFilePath)
            Me.UpdateListViewItemImageDetail(currentImageBitmap, currentListViewItem, workingPath, currentListViewItem.ImageIndex, False)
            If Not OpenedFilePathHashtable.ContainsKey(workingPath) Then
                OpenedFilePathHashtable.Add(workingPath, "")
            End If

            ' The format follows the extension just written, so saving a JPEG item as "b.bmp"
            ' turns it into a BMP item. BMP and unrecognised formats hand noEXIFBitmap to the EXIF
            ' reader.
            If IsAcceptableJPEG_byExtension(ext) Then
                currentListViewItem.WhatFileFormat = FileFormatEnum.JPEG
                exif.ExtractExif(currentImageBitmap)
            ElseIf IsAcceptableBMP_byExtension(ext) Then
                currentListViewItem.WhatFileFormat = FileFormatEnum.BMP
                exif.ExtractExif(noEXIFBitmap)
            ElseIf IsAcceptableTIFF_byExtension(ext) Then
                currentListViewItem.WhatFileFormat = FileFormatEnum.TIFF
                exif.ExtractExif(currentImageBitmap)
            Else
                currentListViewItem.WhatFileFormat = FileFormatEnum.UNSUPPORT
                exif.ExtractExif(noEXIFBitmap)
            End If

            ' Scrolls the item into view and repaints only its bounds, so the new name and details
            ' show without redrawing the whole list.
            currentListViewItem.EnsureVisible()
            lsvImageFile.Invalidate(currentListViewItem.Bounds, False)
            lsvImageFile.Update()
            Me.UpdateStatusbarFileInfo(currentListViewItem)
        ElseIf returnedResponse = FileAccessResponse.CannotGetFileStream Then
            ' Each failure code gets its own message. Only the stream failure names the path,
            ' shortened for display.
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileMsg") & " " & ShortenedFileDisplayString(workingPath), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf returnedResponse = FileAccessResponse.FileIsReadOnly Then
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileReadOnlyMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf returnedResponse = FileAccessResponse.NoAccessRight Then
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileNoAccessRightMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf returnedResponse = FileAccessResponse.FileIsLocked Then
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileLockedMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf returnedResponse = FileAccessResponse.NothingIsDone Then
        End If
        ' NothingIsDone shows no message here. Cancel and the rejected paths above return it, and those
        ' paths already showed their own message or none.
        Return returnedResponse
    End Function

#End Region

#Region "Member functions & others"

    ''' <summary>
    ''' The worker is tied to this form's handle, and each transfer reports its files to
    ''' LoadImageForTwainSource. The output directory and prefix are read back after
    ''' SelectTwainSource returns, so a change made there carries over to the next acquisition.
    ''' </summary>
    Private Sub AcquirePhoto()
        Dim twainWorker As New Calrenix.PhotoRite.Toolkit.TwainOrganizer.TwainWorker(Me.Handle)
        AddHandler twainWorker.OnImageTransferred, AddressOf LoadImageForTwainSource
        twainWorker.OutputDir = AcquirePhoto_OutputDir
        twainWorker.FilenamePrefix = AcquirePhoto_FilenamePrefix
        twainWorker.JPEGQuality = Setting_SaveImage_JPEGQuality
        twainWorker.SelectTwainSource()
        AcquirePhoto_OutputDir = twainWorker.OutputDir
        AcquirePhoto_FilenamePrefix = twainWorker.FilenamePrefix
    End Sub

    ''' <summary>
    ''' An empty transfer adds nothing to the list.
    ''' </summary>
    Private Sub LoadImageForTwainSource(ByVal filenames() As String)
        If filenames.Length > 0 Then
            AddFile(filenames)
        End If
    End Sub

    ''' <summary>
    ''' These menu handlers only forward to the shared rotate and flip routines.
    ''' </summary>
    Private Sub meiRotate_90CW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_Rotate90CW.Click
        Rotate90CW()
    End Sub

    Private Sub meiRotate_90CCW_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_Rotate90CCW.Click
        Rotate90CCW()
    End Sub

    Private Sub meiRotate_180_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_Rotate180.Click
        Rotate180()
    End Sub

    Private Sub meiFlip_Horizontal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_Flip_Horizontal.Click
        FlipH()
    End Sub

    Private Sub meiFlip_Vertical_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAdj_Flip_Vertical.Click
        FlipV()
    End Sub

    ' ToolTipText Setting
    Private Sub tbrMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbrMain.MouseMove
        ' Hard-coded pixel ranges map the pointer's X position to a toolbar button. For example, X
        ' = 300 lies in 277 to 353 and shows the AutoFix hint. The X gaps 269 to 276 and 546 to
        ' 553 clear the text. Moves with Y outside 0 to 99 leave the text as it was.
        If e.Y >= 0 And e.Y < 100 Then
            If e.X >= 0 And e.X <= 76 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Open
            ElseIf e.X >= 77 And e.X <= 140 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Save
            ElseIf e.X >= 141 And e.X <= 204 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Close
            ElseIf e.X >= 205 And e.X <= 268 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_ShowFileList
            ElseIf e.X >= 277 And e.X <= 353 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_AutoFix
            ElseIf e.X >= 354 And e.X <= 417 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Adjust
            ElseIf e.X >= 418 And e.X <= 481 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Batch
            ElseIf e.X >= 482 And e.X <= 545 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Share
            ElseIf e.X >= 554 And e.X <= 617 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_Gallery
            ElseIf e.X >= 618 And e.X <= 681 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_SlideShow
            ElseIf e.X >= 682 And e.X <= 745 Then
                Me.sbpMainPanelInfoMsg.Text = msg_maintbr_FullScreen
            Else
                Me.sbpMainPanelInfoMsg.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the hint so it does not stay after the pointer leaves the toolbar.
    ''' </summary>
    Private Sub tbrMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbrMain.MouseLeave
        Me.sbpMainPanelInfoMsg.Text = ""
    End Sub

    ' FullScreen Display
    Private Sub FullScreenDisplay(ByVal fullScreen As Boolean)
        ' The flag and the menu check mark are set first, for both directions.
        FullScreenDisplay_IsFullScreenNow = fullScreen
        Me.meiView_FullScreen.Checked = fullScreen

        If fullScreen Then
            ' The windowed bounds are stored only on entering full screen; leaving restores
            ' whatever these fields last held.
            FullScreenDisplay_Backup_WindowWidth = Bounds.Width
            FullScreenDisplay_Backup_WindowHeight = Bounds.Height
            FullScreenDisplay_Backup_WindowLocation = Bounds.Location
            ' The window goes to Normal, loses its border, then maximizes, so the maximized window
            ' has no frame.
            Me.WindowState = FormWindowState.Normal
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.WindowState = FormWindowState.Maximized
            ' As the form's CancelButton, the hidden button is clicked when Esc is pressed, which
            ' gives a keyboard exit from full screen.
            Me.CancelButton = Me.btnHidden_FullScreen
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.WindowState = FormWindowState.Normal
            Me.Width = FullScreenDisplay_Backup_WindowWidth
            Me.Height = FullScreenDisplay_Backup_WindowHeight
            Me.Location = FullScreenDisplay_Backup_WindowLocation
            Me.CancelButton = Nothing
        End If
    End Sub

    Private Sub ResetControlsForAnotherSelectedImage()
        UpdateTabContents()
    End Sub

    ''' <summary>
    ''' Each tab's controls are reset with NoAction, then the size tab shows the image size again.
    ''' </summary>
    Private Sub UpdateTabContents()
        ResetControls_Exposure(ExposureFunction.NoAction)
        ResetControls_Color(ColorFunction.NoAction)
        ResetControls_Enhance(EnhanceFunction.NoAction)
        ResetControls_Effect(EffectFunction.NoAction)
        ResetControls_Decorate(DecorateFunction.NoAction)
        ResetControls_Size(SizeFunction.NoAction)

        TabImageSizeUpdateImageSize()
    End Sub

    Private Sub UpdateForDifferentImageData()
        TabImageSizeUpdateCurrentImageSize()
    End Sub

    ''' <summary>
    ''' Wait cursor for blocking work; SystemFree puts back the default.
    ''' </summary>
    Private Sub SystemBusy()
        Cursor = Cursors.WaitCursor
    End Sub

    Private Sub SystemWorking()
        Cursor = Cursors.AppStarting
    End Sub

    Private Sub SystemFree()
        Cursor = Cursors.Default
    End Sub

    Private Sub NoImageWarning()
        MsgBox(Multilingual.GetResourcesString("ML_NoImageWarning"), MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_NoImageWarning_DlgTitle"))
    End Sub

    ''' <summary>
    ''' Button 0 maps to NoAction, 1 to HandTool and 2 to Zoom. If none is pushed, NoAction is recorded.
    ''' </summary>
    Private Sub SaveImageToolAction()
        If tbrImage.Buttons(0).Pushed = True Then
            savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction
        ElseIf tbrImage.Buttons(1).Pushed = True Then
            savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.HandTool
        ElseIf tbrImage.Buttons(2).Pushed = True Then
            savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.Zoom
        Else
            savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction
        End If
    End Sub

    ''' <summary>
    ''' The panel action is cleared first. The saved tool is brought back only when no image button
    ''' is pushed, by pushing its button and setting its cursor, while the panel's action type stays
    ''' NoAction. The saved value is then reset, so a second call without SaveImageToolAction
    ''' restores nothing.
    ''' </summary>
    Private Sub RestoreImageToolAction()
        pipImagePanel.SetActionType(ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction)
        If tbrImage.Buttons(0).Pushed = False And tbrImage.Buttons(1).Pushed = False And tbrImage.Buttons(2).Pushed = False Then
            If savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.HandTool Then
                pipImagePanel.SetCursor = handUpCursor
                tbrImage.Buttons(1).Pushed = True
            ElseIf savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.Zoom Then
                pipImagePanel.SetCursor = zoomCursor
                tbrImage.Buttons(2).Pushed = True
            Else
                pipImagePanel.SetCursor = Nothing
                Cursor = Cursors.Default
            End If
        End If

        savedImageToolAction = ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction
    End Sub

    ''' <summary>
    ''' A photo shows its name and sub-item 1; a directory shows its name, sub-item 2 and sub-item
    ''' 1. Any other type clears the panel.
    ''' </summary>
    Private Sub UpdateStatusbarFileInfo(ByVal item As ComLib.Toolkit.MyListViewItem)
        If item.WhatFileType = FileTypeEnum.Photo Then
            sbpMainPanelFilename.Text = System.IO.Path.GetFileName(item.ImageFilePath) & " " & item.SubItems(1).Text
        ElseIf item.WhatFileType = FileTypeEnum.Directory Then
            sbpMainPanelFilename.Text = System.IO.Path.GetFileName(item.ImageFilePath) & " " & item.SubItems(2).Text & " " & item.SubItems(1).Text
        Else
            sbpMainPanelFilename.Text = ""
        End If
    End Sub

#Region "Application Closing Event"

    ''' <summary>
    ''' While files are still being added, the user must agree to stop that first; No cancels the
    ''' close. The add is stopped only after FormBeingClosed agrees, so a cancelled save prompt
    ''' leaves the add running.
    ''' </summary>
    Private Sub PhotoRiteMainForm_Closing(ByVal sender As Object, ByVal e As CancelEventArgs)
        Dim msgResult As DialogResult
        If AFTH.IsAddingFileNow Then
            msgResult = MsgBox(Multilingual.GetResourcesString("ML_StopAddingFile"), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_ExitApplication_Title"))
            If msgResult = DialogResult.Yes Then
                If FormBeingClosed() Then
                    addFileCanWork = False
                    AFTH.StopAddFileNow()
                Else
                    e.Cancel = True
                    Exit Sub
                End If
            Else
                e.Cancel = True
                Exit Sub
            End If
        Else
            If FormBeingClosed() Then
                addFileCanWork = False
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the user cancels the save prompt or the save does not succeed. Settings are saved only when
    ''' closing goes ahead. currentImageInfo must not be Nothing.
    ''' </summary>
    Private Function FormBeingClosed() As Boolean
        ' Yes runs Save As, so cancelling that dialog or a failed save keeps the form open. No
        ' drops the changes by clearing the modified flag. A list with no current item goes
        ' straight to saving settings.
        Dim currentObject As ComLib.Toolkit.MyListViewItem = currentImageInfo.CurrentListViewItem
        If currentObject IsNot Nothing Then
            If currentObject.FileModified Then
                Dim msgResult As DialogResult = MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") & " " & ShortenedFileDisplayString(currentObject.ImageFilePath) & "?  ", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                If msgResult = MsgBoxResult.Yes Then
                    If SaveFile(True) <> FileAccessResponse.Success Then
                        Return False
                    End If
                    SetFileModified(False, currentObject)
                ElseIf msgResult = MsgBoxResult.No Then
                    SetFileModified(False, currentObject)
                Else
                    Return False
                End If
            End If
        End If

        SaveApplicationSettings()
        Return True
    End Function

#End Region

#End Region

End Class

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Resources
Imports System.Drawing.Drawing2D

Imports PhotoRiteMain.SingleInstance

Imports ComLib
Imports Toolkit
Imports ComLib.Toolkit
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports PhotoRite.Common.ConstantDefinition
Imports ComLib.Common.GlobalFunction


Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements ISingleInstanceForm


#Region " Declaration "

    'icon images used throughout the application

    'hashtable use to track opened file
    'the key is the file name

    'used to deactivate the LsvImageFileSelectedIndexOneIndexEvent
    'this is used when the current listview item need to be selected
    'under certain event such as file delete where new LsvImageFileSelectedOneIndexEvent 
    'should not be triggered

#End Region


#Region " Classes "

    ''' <summary>
    ''' Adds every file from a chosen folder and refuses while a background add is running. The
    ''' chosen folder is remembered even when it holds no files, so the next dialog opens there.
    ''' </summary>
    Private Sub AddFolder_Action()
        If Me.AFTH.IsAddingFileNow Then
            System.Windows.Forms.MessageBox.Show(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_AddingFileWarningTitle"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        addFolderBrowser.SelectedPath = Me.lastAddFolder
        addFolderBrowser.Description = Multilingual.GetResourcesString("ML_Main_AddFolderText_Normal")
        Dim result As System.Windows.Forms.DialogResult = addFolderBrowser.ShowDialog(Me)
        If result = Windows.Forms.DialogResult.OK Then
            Me.lastAddFolder = addFolderBrowser.SelectedPath
            Dim allfilename As String() = GetFilenameInsideDirectory(Me.lastAddFolder)
            If allfilename.Length >= 1 Then
                AddFile(allfilename)
            Else
                ComLib.Common.GlobalFunction.WarningMessage(Me, _
                    Multilingual.GetResourcesString("ML_NoFileInDirMsg") + " " + Me.lastAddFolder, _
                        Multilingual.GetResourcesString("ML_NoFileInDirDlgTitle"))
            End If
        End If

    End Sub


#End Region


#Region " Delete file "

    ''' <summary>
    ''' Deletes files from disk after confirmation and takes them out of the list. The
    ''' selection-event suppress flag is set below, and every exit after that point must clear it
    ''' again, as the No and failure paths do.
    ''' </summary>
    Private Sub DeleteFile(ByVal deleteMode As CloseFileMode)

        'if no image in listview, show warning message
        If Me.lsvImageFile.Items.Count = 0 Then
            ComLib.Common.GlobalFunction.WarningMessage( _
                Me, Multilingual.GetResourcesString("ML_NoFiledDeleteMsg") + "  ", _
                    Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle"))
            Exit Sub
        End If

        'disable LsvImageFileSelectedOneIndexEvent for the moment by set flag to TRUE
        Me.disableLsvImageFileSelectedOneIndexEvent = True

        Dim currentWorkingImageInfo As MyListViewItem
        'the variable "lowestIndex" decides which new item would get the focus
        'if there are more than one file being deleted, the lowestIndex would 
        'take the lowest index amoung all the delete files
        'if there are no item selected, seclectedIndex would be the index of the 
        'current image
        Dim lowestIndex As Integer = Integer.MaxValue
        Dim cannotDeleteSomeFile As Boolean
        Dim selectedImageList As ListView.SelectedListViewItemCollection = Me.lsvImageFile.SelectedItems
        Dim ex As Exception

        ' With no selected item, or with the displayed one alone selected, CloseSelected acts on
        ' the displayed image from currentImageInfo. With nothing displayed it warns and stops.
        ' Any other selection goes to the last branch.
        If (selectedImageList.Count = 0 OrElse selectedImageList.Count = 1 AndAlso selectedImageList(0) Is Me.currentImageInfo.CurrentListViewItem) And deleteMode = CloseFileMode.CloseSelected Then
            If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

                'ask user first whether to delete or not
                If MsgBox(Multilingual.GetResourcesString("ML_ConfirmDeleteMsg") _
                        + " " + ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                            MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, _
                                Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle")) = MsgBoxResult.No Then
                    'reactivate LsvImageFileSelectedOneIndexEvent
                    Me.disableLsvImageFileSelectedOneIndexEvent = False
                    Exit Sub
                End If

                Me.NoImageToDisplay()
                'delete the file
                Try
                    ' The display is cleared before the delete is tried, so a failed delete leaves
                    ' nothing shown while the item stays in the list. File.Delete does not throw
                    ' for a file that is already gone, so such an item is removed like a deleted
                    ' one.
                    File.Delete(currentWorkingImageInfo.ImageFilePath)
                Catch ex
                    ComLib.Common.GlobalFunction.ErrorMessage( _
                        Me, Multilingual.GetResourcesString("ML_CannotDeleteMsg1") + " " + _
                            ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + _
                                Chr(13) + Chr(10) + Multilingual.GetResourcesString("ML_CannotDeleteMsg2"), _
                                    Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle"))
                    'reactivate LsvImageFileSelectedOneIndexEvent
                    Me.disableLsvImageFileSelectedOneIndexEvent = False
                    Exit Sub
                End Try

                'file is successfully deleted
                If lowestIndex > currentWorkingImageInfo.Index Then
                    lowestIndex = currentWorkingImageInfo.Index
                End If
                Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                currentWorkingImageInfo.Remove()

                If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                    ' printingThumbnailList is shifted by the three type icons at the front of the
                    ' image list, so the thumbnail for ImageIndex 5 is in slot 2. The slot is set
                    ' to Nothing rather than removed, so the thumbnails after it keep their
                    ' positions.
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
                End If
                ' The image is disposed but its entry stays in the image list, so the ImageIndex
                ' of every other item still points at its own picture.
                Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()

            Else
                ComLib.Common.GlobalFunction.WarningMessage( _
                    Me, Multilingual.GetResourcesString("ML_NoSelectedFileDeleteMsg") + "  ", _
                        Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle"))
                'reactivate LsvImageFileSelectedOneIndexEvent
                Me.disableLsvImageFileSelectedOneIndexEvent = False
                Exit Sub
            End If

        ElseIf deleteMode = CloseFileMode.CloseDisplaying AndAlso Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
            'this will delete the current working image
            currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

            'ask user first whether to delete or not
            If MsgBox(Multilingual.GetResourcesString("ML_ConfirmDeleteMsg") _
                    + " " + ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                        MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, _
                            Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle")) = MsgBoxResult.No Then
                'reactivate LsvImageFileSelectedOneIndexEvent
                Me.disableLsvImageFileSelectedOneIndexEvent = False
                Exit Sub
            End If

            Me.NoImageToDisplay()
            'delete the file
            Try
                File.Delete(currentWorkingImageInfo.ImageFilePath)
            Catch ex
                ComLib.Common.GlobalFunction.ErrorMessage( _
                    Me, Multilingual.GetResourcesString("ML_CannotDeleteMsg1") + " " + _
                        ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + _
                            Chr(13) + Chr(10) + Multilingual.GetResourcesString("ML_CannotDeleteMsg2"), _
                                Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle"))
                'reactivate LsvImageFileSelectedOneIndexEvent
                Me.disableLsvImageFileSelectedOneIndexEvent = False
                Exit Sub
            End Try

            'file is successfully deleted
            If lowestIndex > currentWorkingImageInfo.Index Then
                lowestIndex = currentWorkingImageInfo.Index
            End If
            Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
            Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
            currentWorkingImageInfo.Remove()

            If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
            End If
            Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()

        Else
            'this will delete all selected image file, whethere it has opened or not
            'ask user first whether to delete or not
            If MsgBox(Multilingual.GetResourcesString("ML_ConfirmFileDeleteMsg") + " " + _
                        selectedImageList.Count.ToString + " " + _
                            Multilingual.GetResourcesString("ML_ConfirmFileDeleteMsg2"), _
                                MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, _
                                        Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle")) = MsgBoxResult.No Then

                'reactivate LsvImageFileSelectedOneIndexEvent
                Me.disableLsvImageFileSelectedOneIndexEvent = False
                Exit Sub
            End If

            ' The last branch is reached for CloseSelected with any other selection, for
            ' CloseDisplaying when nothing is displayed, and for any other mode. Each of these
            ' deletes the selected items. The display is cleared whether or not the displayed file
            ' is among them.
            If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem
                Me.NoImageToDisplay()
            End If

            cannotDeleteSomeFile = False
            For Each currentWorkingImageInfo In selectedImageList
                'delete the file
                Try
                    File.Delete(currentWorkingImageInfo.ImageFilePath)
                Catch ex
                    ' A failed delete leaves that item in the list and the loop goes on. One
                    ' combined error is shown after the counts are updated.
                    cannotDeleteSomeFile = True
                    Continue For
                End Try

                'file is successfully deleted
                If lowestIndex > currentWorkingImageInfo.Index Then
                    lowestIndex = currentWorkingImageInfo.Index
                End If
                Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                currentWorkingImageInfo.Remove()

                If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
                End If
                Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()
            Next
        End If

        ' An empty list resets the add-file counters. Otherwise, while the background add is
        ' running, processingFileNum is recounted from the items that are left.
        If Me.lsvImageFile.Items.Count = 0 Then
            Me.addFileCanWork = False
            Me.processingFileNum = 1

        ElseIf Me.AFTH.IsAddingFileNow Then
            ' Counts only items still waiting in ToBeOpenedFilesHashtable whose extension is
            ' supported. For example, 4 waiting items with one unsupported gives 3.
            Dim x As Integer = 0
            For Each currentWorkingImageInfo In Me.lsvImageFile.Items
                If Me.ToBeOpenedFilesHashtable.ContainsKey(currentWorkingImageInfo.ImageFilePath) And _
                        currentWorkingImageInfo.WhatFileType <> MyListViewItem.FileTypeEnum.Unknown Then
                    x += 1
                End If
            Next
            Me.processingFileNum = x

        End If


        ' A count of 0 or 1 uses the singular text ML_FilelistNum; 2 or more uses ML_FilelistNums.
        If Me.lsvImageFile.Items.Count <= 1 Then
            Me.lblFileList_TopBar_FileNum.Text = _
                Me.lsvImageFile.Items.Count.ToString + " " + Multilingual.GetResourcesString("ML_FilelistNum")
        Else
            Me.lblFileList_TopBar_FileNum.Text = _
                Me.lsvImageFile.Items.Count.ToString + " " + Multilingual.GetResourcesString("ML_FilelistNums")
        End If
        ' Invalidate plus Update repaints the label at once instead of waiting for the message
        ' loop, so the new count shows even while the error box below is open.
        Me.lblFileList_TopBar_FileNum.Invalidate()
        Me.lblFileList_TopBar_FileNum.Update()

        If cannotDeleteSomeFile = True Then
            ComLib.Common.GlobalFunction.ErrorMessage( _
                Me, Multilingual.GetResourcesString("ML_CannotDeleteSomeFileMsg") + _
                    Chr(13) + Chr(10) + Multilingual.GetResourcesString("ML_CannotDeleteMsg2"), _
                        Multilingual.GetResourcesString("ML_NoFileDeleteDlgTitle"))
        End If

        'reactivate LsvImageFileSelectedOneIndexEvent
        Me.disableLsvImageFileSelectedOneIndexEvent = False

        ' The suppress flag was cleared just above, so this selection is handled normally. With
        ' nothing selected, the item just above the first removed one is chosen: removing items 3
        ' and 5 selects item 2, and removing item 0 selects the new item 0.
        If lowestIndex = Integer.MaxValue Then
            lowestIndex = 0
        End If
        If Me.lsvImageFile.SelectedIndices.Count <= 0 AndAlso Me.lsvImageFile.Items.Count > 0 Then
            If lowestIndex > 0 Then
                Me.lsvImageFile.Items(lowestIndex - 1).Selected = True
                Me.lsvImageFile.Items(lowestIndex - 1).EnsureVisible()
            Else
                Me.lsvImageFile.Items(0).Selected = True
                Me.lsvImageFile.Items(0).EnsureVisible()
            End If
        End If

        ' For CloseDisplaying, the next image to show is the nearest selected item, scanning back
        ' from lowestIndex - 1 to the top and then forward to the end. forceSelectListviewItem
        ' carries it to the selection handler.
        If deleteMode = CloseFileMode.CloseDisplaying Then
            If Me.lsvImageFile.SelectedIndices.Count >= 1 Then
                Dim n As Integer
                If lowestIndex > 0 Then
                    'from the current selected index to the beginning of listview
                    For n = lowestIndex - 1 To 0 Step -1
                        If Me.lsvImageFile.Items(n).Selected Then
                            Me.forceSelectListviewItem = _
                                Me.lsvImageFile.Items(n)
                            Exit For
                        End If
                    Next

                    'if no, from the current selected index to the end of listview
                    'this is when the deleted files are above the current displaying file
                    If Me.forceSelectListviewItem Is Nothing Then
                        ' Runs only when the backward scan found nothing. It starts again at
                        ' lowestIndex - 1 and does not run at all if that is past the last item.
                        For n = lowestIndex - 1 To Me.lsvImageFile.Items.Count - 1
                            If Me.lsvImageFile.Items(n).Selected Then
                                Me.forceSelectListviewItem = _
                                    Me.lsvImageFile.Items(n)
                                Exit For
                            End If
                        Next
                    End If

                    'the displaying file is deleted, load the next one
                ElseIf lowestIndex = 0 Then
                    'if no, from the current selected index to the end of listview
                    'this is when the deleted files are above the current displaying file
                    For n = 0 To Me.lsvImageFile.Items.Count - 1
                        If Me.lsvImageFile.Items(n).Selected Then
                            Me.forceSelectListviewItem = _
                                Me.lsvImageFile.Items(n)
                            Exit For
                        End If
                    Next
                End If

                If Not Me.forceSelectListviewItem Is Nothing Then
                    ' The handler is called directly with Nothing for sender and arguments, so it
                    ' must not depend on either.
                    Me.lsvImageFile_SelectedIndexChanged(Nothing, Nothing)
                End If
            End If
        End If

        ' With the list empty there was no item to select above, so the viewer is cleared here.
        If Me.lsvImageFile.Items.Count = 0 Then
            Me.NoImageToDisplay()
        End If

    End Sub

#End Region


#Region " Remove file "

    ''' <summary>
    ''' Closes files from the list without touching the disk, offering to save a modified displayed
    ''' image first. Cancel leaves every file open.
    ''' </summary>
    Private Sub RemoveFile(ByVal removeMode As CloseFileMode)
        If Me.lsvImageFile.Items.Count = 0 Then
            ComLib.Common.GlobalFunction.WarningMessage( _
                Me, Multilingual.GetResourcesString("ML_NoFileCloseMsg") + " ", _
                    Multilingual.GetResourcesString("ML_CloseFileDlgTitle"))
            Exit Sub
        End If

        'disable LsvImageFileSelectedOneIndexEvent for the moment by set flag to TRUE
        Me.disableLsvImageFileSelectedOneIndexEvent = True

        ' When every item is selected, CloseSelected and CloseAll both become CloseAll, which
        ' clears the list in one pass. CloseDisplaying is promoted only when the list holds a
        ' single item, so with more items it still closes just the displayed one.
        If Me.lsvImageFile.SelectedItems.Count = Me.lsvImageFile.Items.Count And _
                (removeMode <> CloseFileMode.CloseDisplaying Or Me.lsvImageFile.Items.Count = 1) Then
            removeMode = CloseFileMode.CloseAll
        End If

        Dim currentPrintingImage As Bitmap
        Dim currentWorkingImageInfo As MyListViewItem
        'the variable "lowestIndex" decides which new item would get the focus
        'if there are more than one file being deleted, the lowestIndex would 
        'take the lowest index amoung all the delete files
        'if there are no item selected, seclectedIndex would be the index of the 
        'current image
        Dim lowestIndex As Integer = Integer.MaxValue
        Dim selectedImageList As ListView.SelectedListViewItemCollection
        Dim userAnswer As DialogResult

        'delete all the selected file
        If removeMode = CloseFileMode.CloseSelected Then
            selectedImageList = Me.lsvImageFile.SelectedItems

            'no selected item
            If selectedImageList.Count = 0 Then
                If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                    'before delete, this will ask user for saving 
                    'if the current working file has not been saved

                    ''''''Begin asking user '''''''
                    currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

                    ' An unmodified file skips the prompt. Setting No sends it down the same path
                    ' as a user who declined to save.
                    If currentWorkingImageInfo.FileModified Then
                        userAnswer = _
                            MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") + " " + _
                                    ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                            MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, _
                                Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                    Else
                        'just so that the program can perform normal routine
                        userAnswer = Windows.Forms.DialogResult.No

                    End If
                    '''''''End of asking user '''''''''

                    If userAnswer = Windows.Forms.DialogResult.Yes Then
                        ' SaveFile gets True, the flag SaveAction passes as saveAs. The modified
                        ' mark is cleared on both Yes and No before the item leaves the list.
                        Me.SaveFile(True)
                        Me.SetFileModified(False, currentWorkingImageInfo)
                    ElseIf userAnswer = Windows.Forms.DialogResult.No Then
                        Me.SetFileModified(False, currentWorkingImageInfo)
                    ElseIf userAnswer = Windows.Forms.DialogResult.Cancel Then
                        'reactivate LsvImageFileSelectedOneIndexEvent
                        Me.disableLsvImageFileSelectedOneIndexEvent = False
                        Exit Sub
                    End If
                    If lowestIndex > currentWorkingImageInfo.Index Then
                        lowestIndex = currentWorkingImageInfo.Index
                    End If
                    Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                    Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                    currentWorkingImageInfo.Remove()

                    If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                        Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                        Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
                    End If
                    Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()

                Else
                    ComLib.Common.GlobalFunction.WarningMessage( _
                        Me, Multilingual.GetResourcesString("ML_NoFileSelectedCloseMsg") + " ", _
                            Multilingual.GetResourcesString("ML_CloseFileDlgTitle"))
                    'reactivate LsvImageFileSelectedOneIndexEvent
                    Me.disableLsvImageFileSelectedOneIndexEvent = False
                    Exit Sub
                End If
            Else
                If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                    currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

                    'the current working image is selected
                    'if modified, ask the user whether to save it
                    If currentWorkingImageInfo.Selected And currentWorkingImageInfo.FileModified Then
                        userAnswer = _
                            MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") + " " + _
                                ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                                    MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, _
                                        Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                        If userAnswer = Windows.Forms.DialogResult.Yes Then
                            Me.SaveFile(True)
                            Me.SetFileModified(False, currentWorkingImageInfo)
                        ElseIf userAnswer = Windows.Forms.DialogResult.No Then
                            Me.SetFileModified(False, currentWorkingImageInfo)
                        ElseIf userAnswer = Windows.Forms.DialogResult.Cancel Then
                            'reactivate LsvImageFileSelectedOneIndexEvent
                            Me.disableLsvImageFileSelectedOneIndexEvent = False
                            Exit Sub
                        End If
                    End If
                End If

                For Each currentWorkingImageInfo In selectedImageList
                    If lowestIndex > currentWorkingImageInfo.Index Then
                        lowestIndex = currentWorkingImageInfo.Index
                    End If
                    Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                    Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                    currentWorkingImageInfo.Remove()

                    If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                        Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                        Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
                    End If
                    Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()
                Next
            End If
            'delete the current working image
        ElseIf removeMode = CloseFileMode.CloseDisplaying Then
            If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                'before delete, this will ask user for saving 
                'if the current working file has not been saved

                ''''''Begin asking user '''''''
                currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

                If currentWorkingImageInfo.FileModified Then
                    userAnswer = _
                        MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") + " " + ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                            MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                Else
                    'just so that the program can perform normal routine
                    userAnswer = Windows.Forms.DialogResult.No

                End If
                '''''''End of asking user '''''''''

                If userAnswer = Windows.Forms.DialogResult.Yes Then
                    Me.SaveFile(True)
                    Me.SetFileModified(False, currentWorkingImageInfo)
                ElseIf userAnswer = Windows.Forms.DialogResult.No Then
                    Me.SetFileModified(False, currentWorkingImageInfo)
                ElseIf userAnswer = Windows.Forms.DialogResult.Cancel Then
                    'reactivate LsvImageFileSelectedOneIndexEvent
                    Me.disableLsvImageFileSelectedOneIndexEvent = False
                    Exit Sub
                End If

                If lowestIndex > currentWorkingImageInfo.Index Then
                    lowestIndex = currentWorkingImageInfo.Index
                End If
                Me.ToBeOpenedFilesHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                Me.OpenedFilePathHashtable.Remove(currentWorkingImageInfo.ImageFilePath)
                currentWorkingImageInfo.Remove()
                'dispose the image object to release its graphic handle
                If currentWorkingImageInfo.WhatFileType = MyListViewItem.FileTypeEnum.PrintingImageFile Then
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3).Dispose()
                    Me.printingThumbnailList(currentWorkingImageInfo.ImageIndex - 3) = Nothing
                End If
                Me.imlFileListViewLargeThumbnail.Images(currentWorkingImageInfo.ImageIndex).Dispose()
            End If

        Else
            If Not Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                'before delete, this will ask user for saving 
                'if the current working file has not been saved

                ''''''Begin asking user '''''''
                currentWorkingImageInfo = Me.currentImageInfo.CurrentListViewItem

                ' userAnswer is only set when the file is modified. Otherwise it keeps its default
                ' of 0, DialogResult.None, which matches no branch below, so closing goes on
                ' without saving.
                If currentWorkingImageInfo.FileModified Then
                    userAnswer = _
                        MsgBox(Multilingual.GetResourcesString("ML_AskSaveFileMsg") + " " + ShortenedFileDisplayString(currentWorkingImageInfo.ImageFilePath) + "?  ", _
                            MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                End If
                '''''''End of asking user '''''''''

                If userAnswer = Windows.Forms.DialogResult.Yes Then
                    Me.SaveFile(True)
                ElseIf userAnswer = Windows.Forms.DialogResult.No Then
                ElseIf userAnswer = Windows.Forms.DialogResult.Cancel Then
                    'reactivate LsvImageFileSelectedOneIndexEvent
                    Me.disableLsvImageFileSelectedOneIndexEvent = False
                    Exit Sub
                End If
            End If

            ' Items, both path tables, the image list and the printing thumbnails are all cleared
            ' together, so no table keeps a path whose item is gone.
            Me.lsvImageFile.Items.Clear()
            Me.ToBeOpenedFilesHashtable.Clear()
            Me.OpenedFilePathHashtable.Clear()

            Me.imlFileListViewLargeThumbnail.Images.Clear()
            For Each currentPrintingImage In Me.printingThumbnailList
                ' Slots already set to Nothing by single removals are skipped.
                If Not currentPrintingImage Is Nothing Then
                    currentPrintingImage.Dispose()
                End If
            Next
            Me.printingThumbnailList.Clear()

            ' The three type icons must be added back in this order right after the clear, so that
            ' they take image indices 0 to 2. Every printing thumbnail lookup subtracts 3 from
            ' ImageIndex on that basis.
            Me.imlFileListViewLargeThumbnail.Images.Add(Me.imageTypeIcon)
            Me.imlFileListViewLargeThumbnail.Images.Add(Me.imageTypeErrorIcon)
            Me.imlFileListViewLargeThumbnail.Images.Add(Me.mediaTypeIcon)
        End If


        If Me.lsvImageFile.Items.Count = 0 Then
            Me.addFileCanWork = False
            Me.processingFileNum = 1

        ElseIf Me.AFTH.IsAddingFileNow Then
            Dim x As Integer = 0
            For Each currentWorkingImageInfo In Me.lsvImageFile.Items
                If Me.ToBeOpenedFilesHashtable.ContainsKey(currentWorkingImageInfo.ImageFilePath) And _
                        currentWorkingImageInfo.WhatFileType <> MyListViewItem.FileTypeEnum.Unknown Then
                    x += 1
                End If
            Next
            Me.processingFileNum = x

        End If

        If Me.lsvImageFile.Items.Count <= 1 Then
            Me.lblFileList_TopBar_FileNum.Text = _
                Me.lsvImageFile.Items.Count.ToString + " " + Multilingual.GetResourcesString("ML_FilelistNum")
        Else
            Me.lblFileList_TopBar_FileNum.Text = _
                Me.lsvImageFile.Items.Count.ToString + " " + Multilingual.GetResourcesString("ML_FilelistNums")
        End If
        Me.lblFileList_TopBar_FileNum.Invalidate()
        Me.lblFileList_TopBar_FileNum.Update()

        'reactivate LsvImageFileSelectedOneIndexEvent
        Me.disableLsvImageFileSelectedOneIndexEvent = False

        If Me.lsvImageFile.SelectedIndices.Count <= 0 And Me.lsvImageFile.Items.Count > 0 Then
            If lowestIndex > 0 Then
                Me.lsvImageFile.Items(lowestIndex - 1).Selected = True
                Me.lsvImageFile.Items(lowestIndex - 1).EnsureVisible()
            Else
                Me.lsvImageFile.Items(0).Selected = True
                Me.lsvImageFile.Items(0).EnsureVisible()
            End If
        End If

        If removeMode = CloseFileMode.CloseDisplaying Then
            If Me.lsvImageFile.SelectedIndices.Count >= 1 Then
                Dim n As Integer
                If lowestIndex > 0 Then
                    'from the current selected index to the beginning of listview
                    For n = lowestIndex - 1 To 0 Step -1
                        If Me.lsvImageFile.Items(n).Selected Then
                            Me.forceSelectListviewItem = _
                                Me.lsvImageFile.Items(n)
                            Exit For
                        End If
                    Next

                    'if no, from the current selected index to the end of listview
                    'this is when the deleted files are above the current displaying file
                    If Me.forceSelectListviewItem Is Nothing Then
                        For n = lowestIndex - 1 To Me.lsvImageFile.Items.Count - 1
                            If Me.lsvImageFile.Items(n).Selected Then
                                Me.forceSelectListviewItem = _
                                    Me.lsvImageFile.Items(n)
                                Exit For
                            End If
                        Next
                    End If

                    'the displaying file is deleted, load the next one
                ElseIf lowestIndex = 0 Then
                    'if no, from the current selected index to the end of listview
                    'this is when the deleted files are above the current displaying file
                    For n = 0 To Me.lsvImageFile.Items.Count - 1
                        If Me.lsvImageFile.Items(n).Selected Then
                            Me.forceSelectListviewItem = _
                                Me.lsvImageFile.Items(n)
                            Exit For
                        End If
                    Next
                End If

                If Not Me.forceSelectListviewItem Is Nothing Then
                    Me.lsvImageFile_SelectedIndexChanged(Nothing, Nothing)
                End If
            End If
        End If


        If Me.lsvImageFile.Items.Count = 0 Then
            Me.NoImageToDisplay()
        End If

    End Sub

#End Region


#Region " SaveAction "

    ''' <summary>
    ''' Warns separately for an empty list and for a list with no image loaded. It saves only when
    ''' an image is loaded.
    ''' </summary>
    Public Sub SaveAction(ByVal saveAs As Boolean) Implements ISingleInstanceForm.SaveAction
        If Me.lsvImageFile.Items.Count > 0 Then
            If Me.GetParentImageData(ImageAlgorithmNameEnum.None) Is Nothing Then
                ComLib.Common.GlobalFunction.WarningMessage(Me, _
                    Multilingual.GetResourcesString("ML_NoOpenedImage") + " ", _
                        Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
                Exit Sub
            End If

            SaveFile(saveAs)
        Else
            ComLib.Common.GlobalFunction.WarningMessage(Me, _
                Multilingual.GetResourcesString("ML_NoFileInFileList") + " ", _
                    Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Exit Sub
        End If
    End Sub

#End Region

End Class

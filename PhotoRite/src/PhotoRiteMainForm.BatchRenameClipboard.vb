' Handles file renaming, the four batch image operations and saving a clipboard bitmap as a file,
' all working on paths held by the items of lsvImageFile. The batch routines and FileRenaming
' follow one sequence: refuse while AFTH is still adding files, let the user save the displayed
' image, release it with NoImageToDisplay and ResetAllCursorRelatedFunctionsInTab, gather paths,
' seed a dialog from the stored settings, write settings back only on OK, then show the selection
' again with DisplayTheOnlyOneSelectedItem. FileRenaming hands RenameAction to its dialog as the
' routine that moves the files. RenameAction and SaveClipboardImage both keep
' OpenedFilePathHashtable in step with the paths on disk, and SaveClipboardImage uses it to refuse
' a name already in the list.
#Region "Imports"
Option Strict Off
Option Explicit On 

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Collections
Imports System.Security.Cryptography

Imports PhotoRiteMain.SingleInstance
Imports ComLib.ImageProcessing
Imports ComLib.Toolkit
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements ISingleInstanceForm


#Region "Declaration"

#Region "Declaration for Setting"
    '--- Setting Related Properties --- 
    ' Save With Current Attribute ( Size )
    ' Save With Current Attribute ( Image Quality )

#End Region

#Region "Declaration for Setting's menu items"
#End Region

#End Region

#Region "Rename File Related Function"

    ''' <summary>
    ''' Renames files and takes two parallel lists: newList(i) is the bare new file name for
    ''' orgList(i), and it is placed in the same directory. For example, "C:\p\a.jpg" with "x.jpg"
    ''' becomes "C:\p\x.jpg". Each file is tried on its own, so one failure does not stop the rest.
    ''' Failed moves are gathered into one numbered report shown at the end.
    ''' </summary>
    Private Sub RenameAction(ByVal orgList As ArrayList, ByVal newList As ArrayList)
        ' With an empty list nothing is moved, the list view is left alone and no message appears.
        If orgList.Count <= 0 Then
            Exit Sub
        End If

        Dim FileRenamedList As ArrayList = New ArrayList()
        Dim counter As Integer
        Dim i As Integer
        Dim message As String = ""
        Dim newFilename As String
        Dim eachFile As String
        Dim MLI As MyListViewItem

        ' counter both numbers the failure lines and signals failure: it is still 1 at the end
        ' only when no move failed.
        counter = 1
        For i = 0 To orgList.Count - 1
            eachFile = orgList(i)
            Try
                ' If newList has no entry at this index, or the path cannot be split, the file is
                ' skipped and does not appear in the failure report.
                newFilename = Path.GetDirectoryName(eachFile) + "\" & newList(i)
            Catch ex As Exception
                GoTo NextFile
            End Try
            Try
                ' A failed move, for example when the target name already exists, adds a line such
                ' as "1. a.jpg -> x.jpg" and moves on to the next file.
                File.Move(eachFile, newFilename)
                ' Only files that really moved are recorded, so the list view update below leaves
                ' the items of failed files unchanged.
                FileRenamedList.Add(eachFile)
            Catch ex As Exception
                message &= counter & ". " & Path.GetFileName(eachFile) & " -> " & newList(i) & "    " & vbCrLf
                counter += 1
                GoTo NextFile
            End Try

            Try
                ' Re-keys the open-file table from the old path to the new one. Errors are
                ' swallowed, so a duplicate key on Add does not abort the loop.
                OpenedFilePathHashtable.Remove(eachFile)
            Catch ex As Exception
            End Try
            Try
                OpenedFilePathHashtable.Add(newFilename, "")
            Catch ex As Exception
            End Try
NextFile:

        Next

        ' BeginUpdate and EndUpdate hold back repainting while many item texts and paths change.
        lsvImageFile.BeginUpdate()
        For Each MLI In lsvImageFile.Items
            ' An item is updated only if its path was both requested and actually moved. IndexOf
            ' finds its new name in the parallel list, taking the first match if a path appears
            ' twice.
            If orgList.Contains(MLI.ImageFilePath) And FileRenamedList.Contains(MLI.ImageFilePath) Then
                MLI.SubItems(0).Text = newList(orgList.IndexOf(MLI.ImageFilePath))
                Try
                    ' The item's stored path is rebuilt from its old directory and the new name
                    ' just written into its first column.
                    MLI.ImageFilePath = Path.GetDirectoryName(MLI.ImageFilePath) & "\" & MLI.SubItems(0).Text
                Catch ex As Exception
                End Try
            End If
        Next
        lsvImageFile.EndUpdate()

        DisplayTheOnlyOneSelectedItem()

        ' A counter above 1 means at least one line was added to message, so the failure report is
        ' shown.
        If counter > 1 Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_FileRenameFailMsg") + "  " + vbCrLf + vbCrLf + message, Multilingual.GetResourcesString("ML_FileRenameTitle"))
        End If
    End Sub

    ''' <summary>
    ''' Opens the rename dialog. With no selection it covers every item in the list. With a
    ''' selection it covers only the selected items, and a single selected item needs a Yes first.
    ''' Refusing to save the displayed image cancels the whole action.
    ''' </summary>
    Private Sub FileRenaming()
        If lsvImageFile.Items.Count <= 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_NoImageWarning"), Multilingual.GetResourcesString("ML_FileRenameTitle"))
            Exit Sub
        End If

        If AFTH.IsAddingFileNow = True Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Exit Sub
        End If

        Dim renamingDialog As FileRenamingDialog = New FileRenamingDialog()
        ' The dialog receives RenameAction as a delegate and never moves files on its own.
        renamingDialog.SetRenameCallbackFunction(AddressOf Me.RenameAction)

        ' No selection means the whole list is renamed. The displayed image is released before the
        ' paths are gathered.
        If lsvImageFile.SelectedItems.Count <= 0 Then
            If AskSaveDisplayingImage(True) = False Then
                Exit Sub
            Else
                'Just For Releasing the ImageInfo
                NoImageToDisplay()
                ResetAllCursorRelatedFunctionsInTab()
            End If

            Dim FileList As ArrayList = New ArrayList()
            Dim listIndex As Integer
            Dim MLI As MyListViewItem
            listIndex = 0
            For listIndex = 0 To lsvImageFile.Items.Count - 1
                MLI = lsvImageFile.Items(listIndex)
                FileList.Add(MLI.ImageFilePath)
            Next
            renamingDialog.SetFilenames(FileList)
        Else
            ' For one selected photo the user confirms that the batch is meant. Answering No
            ' returns before the displayed image is released.
            If lsvImageFile.SelectedItems.Count = 1 Then
                Dim ans As Integer

                ans = MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), vbYesNo Or vbExclamation, Multilingual.GetResourcesString("ML_FileRenameTitle"))
                If ans = vbNo Then
                    Exit Sub
                End If
            End If
            If AskSaveDisplayingImage(True) = False Then
                Exit Sub
            Else
                'Just For Releasing the ImageInfo
                NoImageToDisplay()
                ResetAllCursorRelatedFunctionsInTab()
            End If

            Dim FileList As ArrayList = New ArrayList()
            Dim listIndex As Integer
            Dim MLI As MyListViewItem
            listIndex = 0
            For Each MLI In lsvImageFile.SelectedItems
                FileList.Add(MLI.ImageFilePath)
            Next
            renamingDialog.SetFilenames(FileList)
        End If

        ' Seeds the dialog with the options used last time, so they carry over between renames.
        renamingDialog.NeedPrefix = Rename_NeedPrefix
        renamingDialog.NeedSuffix = Rename_NeedSuffix
        renamingDialog.Prefix = Rename_Prefix
        renamingDialog.Suffix = Rename_Suffix
        renamingDialog.NeedNumbering = Rename_NeedNumbering
        renamingDialog.DigitNum = Rename_DigitNum
        renamingDialog.StartValue = Rename_StartValue
        renamingDialog.Ordering = Rename_Ordering

        ' Settings are stored back only on OK; Cancel keeps the previous values.
        If renamingDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Rename_NeedPrefix = renamingDialog.NeedPrefix
            Rename_NeedSuffix = renamingDialog.NeedSuffix
            Rename_Prefix = renamingDialog.Prefix
            Rename_Suffix = renamingDialog.Suffix
            Rename_NeedNumbering = renamingDialog.NeedNumbering
            Rename_DigitNum = renamingDialog.DigitNum
            Rename_StartValue = renamingDialog.StartValue
            Rename_Ordering = renamingDialog.Ordering
        End If
        renamingDialog.Dispose()

        ' Shows the single selected item again, since the displayed image was released above.
        DisplayTheOnlyOneSelectedItem()
    End Sub

#End Region

#Region "Batch Function"

#Region "Batch Resize"

    ''' <summary>
    ''' Opens the batch resize dialog for the selected items whose type is Photo. The stored size
    ''' and output settings are copied in, and after OK they are saved and the dialog's progress run
    ''' is started.
    ''' </summary>
    Private Sub BatchResize()
        If AFTH.IsAddingFileNow = True Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Exit Sub
        End If
        ' If the user cancels saving the displayed image, nothing else happens.
        If Me.AskSaveDisplayingImage(True) = True Then
            Me.NoImageToDisplay()
            Me.ResetAllCursorRelatedFunctionsInTab()

            Dim BRD As New BatchResizeDialog
            Dim FileList As New ArrayList
            Dim MLI As MyListViewItem

            ' Items of any type other than Photo are left out of the batch.
            For Each MLI In Me.lsvImageFile.SelectedItems
                If MLI.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                    FileList.Add(MLI.ImageFilePath)
                End If
            Next
            If (FileList.Count <= 0) Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                Exit Sub
            End If
            ' A one-photo batch needs confirmation. No restores the display, since the image was
            ' already released.
            If (FileList.Count = 1) Then
                Dim ans As Integer

                ans = MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), vbYesNo Or vbExclamation, Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                If ans = vbNo Then
                    Me.DisplayTheOnlyOneSelectedItem()
                    Exit Sub
                End If
            End If
            BRD.SetParentReference(Me)
            ' The dialog gets a callback so it can refresh list view item details for files it
            ' rewrites.
            BRD.SetThumbnailCallbackFunction(AddressOf Me.UpdateListViewItemImageDetail_CallBack)
            BRD.SetFilenames(FileList)
            ' Output JPEG quality comes from the general save setting, not from a resize-specific
            ' value.
            BRD.SetPhotoQuality(Setting_SaveImage_JPEGQuality)

            BRD.WidthIndex = BatchResize_WidthIndex
            BRD.HeightIndex = BatchResize_HeightIndex
            BRD.OptionIndex = BatchResize_OptionIndex
            BRD.FitToDimension = BatchResize_AutoFit
            BRD.OutputDir = BatchResize_OutputDir
            BRD.AnotherOutputDir = BatchResize_OutputAnotherDir
            ' AutoSharpening is passed in from Setting_ImageSize_AutoSharp but is not copied back
            ' after OK.
            BRD.AutoSharpening = Setting_ImageSize_AutoSharp

            If BRD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BatchResize_AutoFit = BRD.FitToDimension
                BatchResize_WidthIndex = BRD.WidthIndex
                BatchResize_HeightIndex = BRD.HeightIndex
                BatchResize_OptionIndex = BRD.OptionIndex

                BatchResize_OutputDir = BRD.OutputDir
                BatchResize_OutputAnotherDir = BRD.AnotherOutputDir

                ' Settings are saved before the batch run starts, so they persist even if the run
                ' stops partway.
                BRD.CallProgressDialogStartAction()
            End If
            BRD.Dispose()
            Me.DisplayTheOnlyOneSelectedItem()
        End If
    End Sub

#End Region

#Region "Batch AddDate"

    ''' <summary>
    ''' Opens the batch add-date dialog for the selected photos. It follows the same steps as
    ''' BatchResize, and also passes along the path of the image that was on display.
    ''' </summary>
    Private Sub BatchAdddate()
        If AFTH.IsAddingFileNow = True Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Exit Sub
        End If
        If Me.AskSaveDisplayingImage(True) = True Then
            Dim openFilePath As String
            ' The path is read before NoImageToDisplay releases currentImageInfo, because it is
            ' handed to the dialog below with SetCurrentImage.
            openFilePath = currentImageInfo.ImageFilePath
            Me.NoImageToDisplay()
            Me.ResetAllCursorRelatedFunctionsInTab()

            Dim BADD As New AddDateDialog
            Dim FileList As New ArrayList
            Dim MLI As MyListViewItem

            For Each MLI In Me.lsvImageFile.SelectedItems
                If MLI.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                    FileList.Add(MLI.ImageFilePath)
                End If
            Next
            If (FileList.Count <= 0) Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                Exit Sub
            End If
            If (FileList.Count = 1) Then
                Dim ans As Integer

                ans = MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), vbYesNo Or vbExclamation, Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                If ans = vbNo Then
                    Me.DisplayTheOnlyOneSelectedItem()
                    Exit Sub
                End If
            End If
            BADD.SetParentReference(Me)
            BADD.SetThumbnailCallbackFunction(AddressOf Me.UpdateListViewItemImageDetail_CallBack)
            BADD.SetFilenames(FileList)
            BADD.SetCurrentImage(openFilePath)
            BADD.SetPhotoQuality(Setting_SaveImage_JPEGQuality)

            ' Seeds colour, date, time and format choices and the output directories from the last
            ' accepted run.
            BADD.ColorIndex = BatchAddDate_color
            BADD.DateIndex = BatchAddDate_date
            BADD.ApplyAll = batchAddDate_ApplyAll
            BADD.TimeCheckIndex = BatchAddDate_timecheck
            BADD.DateCheckIndex = BatchAddDate_datecheck
            BADD.DateFormat = BatchAddDate_DateFormat
            BADD.OutputDir = BatchAddDate_OutputDir
            BADD.AnotherOutputDir = BatchAddDate_OutputAnotherDir

            ' Accepted choices are stored back before the progress run starts.
            If BADD.ShowDialog() = Windows.Forms.DialogResult.OK Then
                batchAddDate_ApplyAll = BADD.ApplyAll
                BatchAddDate_DateFormat = BADD.DateFormat
                BatchAddDate_color = BADD.ColorIndex
                BatchAddDate_date = BADD.DateIndex
                BatchAddDate_timecheck = BADD.TimeCheckIndex
                BatchAddDate_datecheck = BADD.DateCheckIndex

                BatchAddDate_OutputDir = BADD.OutputDir
                BatchAddDate_OutputAnotherDir = BADD.AnotherOutputDir
                BADD.CallProgressDialogStartAction()
            End If
            Me.DisplayTheOnlyOneSelectedItem()
        End If
    End Sub

#End Region

#Region "Batch AddWatermark"

    ''' <summary>
    ''' Opens the batch watermark dialog for the selected photos. It passes along the displayed
    ''' image path as in BatchAdddate and seeds the last watermark file, scale, position, offsets
    ''' and transparency. It reloads lsbLogoImage from logoImageFolderName afterwards.
    ''' </summary>
    Private Sub BatchAddWatermark()
        If AFTH.IsAddingFileNow = True Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Exit Sub
        End If
        If Me.AskSaveDisplayingImage(True) = True Then
            Dim openFilePath As String
            ' Captured before the displayed image is released, for SetCurrentImage below.
            openFilePath = currentImageInfo.ImageFilePath
            Me.NoImageToDisplay()
            Me.ResetAllCursorRelatedFunctionsInTab()

            Dim bwd As New BatchWatermarkDialog
            Dim FileList As New ArrayList
            Dim MLI As MyListViewItem

            For Each MLI In Me.lsvImageFile.SelectedItems
                If MLI.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                    FileList.Add(MLI.ImageFilePath)
                End If
            Next
            If (FileList.Count <= 0) Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                Exit Sub
            End If
            If (FileList.Count = 1) Then
                Dim ans As Integer
                ans = MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), vbYesNo Or vbExclamation, Multilingual.GetResourcesString("ML_BatchResizeTitle"))
                If ans = vbNo Then
                    ' The logo list is reloaded on this early exit as well as at the normal end.
                    lsbLogoImage.InitImageList(Me.logoImageFolderName)
                    Me.DisplayTheOnlyOneSelectedItem()
                    Exit Sub
                End If
            End If
            bwd.SetParentReference(Me)
            bwd.SetThumbnailCallbackFunction(AddressOf Me.UpdateListViewItemImageDetail_CallBack)
            bwd.SetFilenames(FileList)
            bwd.SetCurrentImage(openFilePath)
            bwd.SetPhotoQuality(Setting_SaveImage_JPEGQuality)

            bwd.ScaleIndex = BatchAddWatermark_Scale
            bwd.FileName = BatchAddWatermark_FileName
            bwd.ImageDir = BatchAddWatermark_ImageDir
            bwd.OrientationIndex = BatchAddWatermark_Orientation
            bwd.PositionIndex = BatchAddWatermark_Position
            bwd.OffsetXIndex = BatchAddWatermark_OffsetX
            bwd.OffsetYIndex = BatchAddWatermark_OffsetY
            bwd.TransparencyIndex = BatchAddWatermark_Transparency
            bwd.OutputDir = BatchAddWatermark_OutputDir
            bwd.AnotherOutputDir = BatchAddWatermark_OutputAnotherDir

            ' The chosen watermark file and placement are stored only on OK, then the batch run
            ' starts.
            If bwd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BatchAddWatermark_FileName = bwd.FileName
                BatchAddWatermark_ImageDir = bwd.ImageDir
                BatchAddWatermark_Scale = bwd.ScaleIndex
                BatchAddWatermark_Orientation = bwd.OrientationIndex
                BatchAddWatermark_Position = bwd.PositionIndex
                BatchAddWatermark_OffsetX = bwd.OffsetXIndex
                BatchAddWatermark_OffsetY = bwd.OffsetYIndex
                BatchAddWatermark_Transparency = bwd.TransparencyIndex

                BatchAddWatermark_OutputDir = bwd.OutputDir
                BatchAddWatermark_OutputAnotherDir = bwd.AnotherOutputDir
                bwd.CallProgressDialogStartAction()
            End If

            ' Reloads the logo image list whether the dialog was accepted or cancelled.
            lsbLogoImage.InitImageList(Me.logoImageFolderName)
            Me.DisplayTheOnlyOneSelectedItem()
        End If
    End Sub

#End Region

#Region "Batch RotateFlip"

    ''' <summary>
    ''' Runs a batch rotate or flip on the selected photos. opt, passed through
    ''' SetWhichButtonClicked, tells the dialog which operation was requested. Only the output
    ''' directory choices persist between runs.
    ''' </summary>
    Private Sub BatchRotateFlip(ByVal opt As BatchRotateFlipDialog.WhichButtonClicked)

        If AFTH.IsAddingFileNow = True Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Exit Sub
        End If
        If Me.AskSaveDisplayingImage(True) = True Then
            Me.NoImageToDisplay()
            Me.ResetAllCursorRelatedFunctionsInTab()

            Dim BRF As New BatchRotateFlipDialog
            Dim FileList As New ArrayList
            Dim MLI As MyListViewItem
            For Each MLI In Me.lsvImageFile.SelectedItems
                If MLI.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                    FileList.Add(MLI.ImageFilePath)
                End If
            Next
            If (FileList.Count <= 0) Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg") & " ", Multilingual.GetResourcesString("ML_BatchRotateFlip_Title"))
                Exit Sub
            End If
            If (FileList.Count = 1) Then
                Dim ans As Integer

                ans = MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), vbYesNo Or vbExclamation, Multilingual.GetResourcesString("ML_BatchRotateFlip_Title"))
                If ans = vbNo Then
                    Me.DisplayTheOnlyOneSelectedItem()
                    Exit Sub
                End If
            End If
            BRF.SetParentReference(Me)
            BRF.SetThumbnailCallbackFunction(AddressOf Me.UpdateListViewItemImageDetail_CallBack)
            BRF.SetFilenames(FileList)
            BRF.SetPhotoQuality(Setting_SaveImage_JPEGQuality)
            BRF.SetWhichButtonClicked(opt)
            BRF.OutputDir = BatchRotateFlip_OutputDir
            BRF.AnotherOutputDir = BatchRotateFlip_OutputAnotherDir

            ' The operation itself is not stored; only the output directories are kept after OK.
            If BRF.ShowDialog() = Windows.Forms.DialogResult.OK Then
                BatchRotateFlip_OutputDir = BRF.OutputDir
                BatchRotateFlip_OutputAnotherDir = BRF.AnotherOutputDir
                BRF.CallProgressDialogStartAction()
            End If
            Me.DisplayTheOnlyOneSelectedItem()
        End If
    End Sub

#End Region

#End Region

#Region "Clipboard Function"

    ''' <summary>
    ''' Returns the clipboard bitmap, or Nothing. Nothing comes back when the clipboard is empty,
    ''' has no format named exactly "Bitmap", or GetData throws. GetFormats(False) lists only the
    ''' formats stored natively, without ones that could be converted.
    ''' </summary>
    Public Function GetClipboardBitmap() As Bitmap

        Dim obj As IDataObject = Clipboard.GetDataObject()

        If Not obj Is Nothing Then
            Dim s As String
            For Each s In obj.GetFormats(False)
                If s.Equals("Bitmap") Then
                    'The data is a bitmap,so you can simply cast it.

                    Dim bmp As Bitmap
                    'the Data should be convert into the native data format

                    Try
                        ' Option Strict Off allows the Object returned by GetData to be assigned
                        ' to a Bitmap without an explicit cast.
                        bmp = obj.GetData(DataFormats.Bitmap)
                    Catch ex As Exception
                        bmp = Nothing
                    End Try
                    Return bmp
                End If
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Asks for a file name and saves outputImage there, then adds the file to the list. The caller
    ''' hands over the bitmap: it is disposed on every path, including cancel, each validation
    ''' failure and, through the nested call, a name clash. The result is the save outcome, or
    ''' NothingIsDone or CannotGetFileStream when validation stops the save.
    ''' </summary>
    Public Function SaveClipboardImage(ByRef outputImage As Bitmap) As ConstantDefinition.FileAccessResponse
        ' Filename contained path.
        Dim outputFilename As String = ""
        ' Create the save dialog.
        Dim dlg As New SaveFileDialog()

        ' A File Type must be chosen to save.
        dlg.AddExtension = True

        ' The file name entered must be valid.
        dlg.ValidateNames = True

        ' The dialog gives no overwrite confirmation. The only clash check here is against files
        ' already in OpenedFilePathHashtable.
        dlg.OverwritePrompt = False

        ' Initial Directory.
        dlg.InitialDirectory = lastSaveClipboardImageDirectory
        ' File Format filter.
        dlg.Filter = Multilingual.GetResourcesString("ML_SaveFileFilter")
        dlg.FilterIndex = 1
        dlg.FileName = "ClipboardImage"

        ' Show the open file dialog and get the result.
        Dim result As DialogResult = dlg.ShowDialog()
        If result <> DialogResult.OK Then

            If Not outputImage Is Nothing Then
                outputImage.Dispose()
            End If
            Return FileAccessResponse.NothingIsDone
        End If
        ' Repaints the form where the dialog was before the save work starts.
        Me.Invalidate(True)
        Me.Update()
        ' Get the filename.
        outputFilename = dlg.FileName

        ' Check that the file can be save.
        Try
            ' Path.GetExtension throws on characters that are illegal in a path. This turns a bad
            ' name into CannotGetFileStream before any directory check.
            Path.GetExtension(outputFilename)
        Catch ex As Exception
            If Not outputImage Is Nothing Then
                outputImage.Dispose()
            End If
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFilename") & " " & outputFilename, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.CannotGetFileStream
        End Try

        Try
            ' The folder is remembered as soon as the name parses, even if a later check rejects
            ' the save.
            lastSaveClipboardImageDirectory = Path.GetDirectoryName(outputFilename)
        Catch ex As Exception
            If Not outputImage Is Nothing Then
                outputImage.Dispose()
            End If
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFilename") & " " & outputFilename, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.CannotGetFileStream
        End Try

        If Not Directory.Exists(Path.GetDirectoryName(outputFilename)) Then
            If Not outputImage Is Nothing Then
                outputImage.Dispose()
            End If
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_DirNotExist") & " " & Path.GetDirectoryName(outputFilename), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            ' A missing directory reports NothingIsDone, not CannotGetFileStream, to the caller.
            Return FileAccessResponse.NothingIsDone
        End If

        Dim filetype As String = Path.GetExtension(outputFilename)
        ' Drops the leading dot, so ".jpg" becomes "jpg" before the extension is checked.
        filetype = filetype.Remove(0, 1)
        ' Check for invalid file type.
        If Not GlobalFunction.IsAcceptableImage_byExtension(filetype) Then
            If Not outputImage Is Nothing Then
                outputImage.Dispose()
            End If
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_InvalidFileExt"), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            Return FileAccessResponse.NothingIsDone
        End If

        Dim ErrorCode As ConstantDefinition.FileAccessResponse

        ' Refuses to overwrite a file that is currently in the image list, then shows the dialog
        ' again.
        If Me.OpenedFilePathHashtable.ContainsKey(outputFilename) Then
            Dim sMsg As String
            sMsg = Multilingual.GetResourcesString("ML_SaveFileExistFileListMsg1") & " " & """" & Path.GetFileName(outputFilename) & """ " & Multilingual.GetResourcesString("ML_SaveFileExistFileListMsg2")

            MsgBox(sMsg, MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
            ' The dialog opens again on the same bitmap, which the nested call then owns and
            ' disposes. This call returns NothingIsDone whatever the retry returns, so callers see
            ' only that value.
            SaveClipboardImage(outputImage)
            Return FileAccessResponse.NothingIsDone
        End If

        ' SystemBusy and SystemFree bracket the save, and the bitmap is disposed between them
        ' whatever the result.
        SystemBusy()

        ErrorCode = GlobalFunction.SaveImageToFile(outputImage, outputFilename, Setting_SaveImage_JPEGQuality, False, noEXIFBitmap, False)
        If Not outputImage Is Nothing Then
            outputImage.Dispose()
        End If
        SystemFree()

        ' A successful save adds the new file to the list through AddFile. Each known failure code
        ' gets its own message, and NothingIsDone passes silently.
        If ErrorCode = FileAccessResponse.Success Then
            AddFile(New String() {outputFilename})
        ElseIf (ErrorCode = FileAccessResponse.CannotGetFileStream) Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileMsg") & " " & GlobalFunction.ShortenedFileDisplayString(outputFilename), Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf (ErrorCode = FileAccessResponse.FileIsReadOnly) Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileReadOnlyMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf (ErrorCode = FileAccessResponse.NoAccessRight) Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileNoAccessRightMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf (ErrorCode = FileAccessResponse.FileIsLocked) Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorSaveFileLockedMsg") & " ", Multilingual.GetResourcesString("ML_SaveFileDlgTitle"))
        ElseIf ErrorCode = FileAccessResponse.NothingIsDone Then
        End If
        Return ErrorCode
    End Function

#End Region

    ''' <summary>
    ''' The hidden button runs the same full-screen handler as the menu item, passing Nothing for
    ''' sender and event arguments.
    ''' </summary>
    Private Sub btnHidden_FullScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHidden_FullScreen.Click
        meiView_FullScreen_Click(Nothing, Nothing)
    End Sub

End Class

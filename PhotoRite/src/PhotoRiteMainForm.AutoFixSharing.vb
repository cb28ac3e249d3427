' Handles several photo tools on the main form: adding a caption, auto-fixing one or many photos,
' slide shows, web albums, wallpaper, printing and index-image generation. The caption controls
' and the captionStyle field are kept in step in both directions, and only the OK button renders
' the caption onto the displayed image. Each tool gets its photos either from the displayed image
' via GetParentImageData or from the photo items in lsvImageFile. List-based tools refuse to run
' while AFTH.IsAddingFileNow is set. Saved settings such as AUTOFIX_EXPORT_DIR, WebAlbum_* and
' IndexImage_* are copied into each dialog before it opens and read back after it closes.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows
Imports System.Windows.Forms
Imports System.Runtime.InteropServices.Marshal

Imports System.Web.HttpUtility

Imports System.Security.Permissions

Imports Microsoft.win32

Imports AxInterop.MediaPlayer

Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Toolkit
Imports ComLib.Common.GlobalFunction

Imports Calrenix.PhotoRite.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Tab - Add caption"

    ''' <summary>
    ''' Renders the caption onto the displayed image and stores the result as a new history entry.
    ''' SystemBusy and SystemFree are called only around the render, so the early returns for a
    ''' missing image or empty text never leave the form busy.
    ''' </summary>
    Private Sub btnDecorate_Caption_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDecorate_Caption_OK.Click
        'is main image selected?
        Dim tmp As ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
        If tmp Is Nothing Then
            NoImageWarning()
            Return
        End If

        ' captionStyle is refreshed from the controls before rendering, so the render uses
        ' whatever the user last typed or picked, even if no change event updated the style.
        UpdateCaptionStyleData()
        If txtDecorate_Caption_Text.Text.ToString.Length = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddCaption_PleaseEnterText"), Multilingual.GetResourcesString("ML_AddCaption_Title"))
            Return
        End If

        SystemBusy()

        Dim newBitMap As Bitmap
        ' The source image is fetched again with the Caption algorithm name. The earlier call with
        ' None only checked that an image is displayed.
        newBitMap = ImageProcessor.Caption(GetParentImageData(ImageAlgorithmNameEnum.Caption), captionStyle)
        CreateAddHistory(newBitMap, ImageAlgorithmNameEnum.Caption)

        SystemFree()
    End Sub

#Region "Caption Style"

    ''' <summary>
    ''' Seeds the font dialog with the current caption font when there is one. Colour is hidden here
    ''' because the caption colour comes from cpbTabLCCaptionColor. On OK a clone of the chosen font
    ''' is stored, so captionStyle keeps its own Font object separate from the dialog's, and the
    ''' text box shows only the font name.
    ''' </summary>
    Private Sub btnDecorate_Caption_Font_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDecorate_Caption_Font.Click
        Dim fontDialog As New FontDialog()
        fontDialog.ShowColor = False
        If Not captionStyle.textFont Is Nothing Then fontDialog.Font = captionStyle.textFont

        Dim result As DialogResult
        result = fontDialog.ShowDialog()

        If result = DialogResult.OK Then
            captionStyle.textFont = fontDialog.Font.Clone
            txtTabLCFont.Text = fontDialog.Font.Name
        End If
    End Sub

    ''' <summary>
    ''' Copies the caption controls into captionStyle and is the reverse of
    ''' UpdateCaptionStyleLayout. The drop-shadow colour, transparency and offsets are not read
    ''' here; only btnTabLCDropShadowMore_Click sets them. Position and orientation are stored as
    ''' combo indices, so the combo item order must match how the indices are used, as in the
    ''' LCPosition comparisons below.
    ''' </summary>
    Private Sub UpdateCaptionStyleData()
        captionStyle.text = txtDecorate_Caption_Text.Text
        captionStyle.textColor = cpbTabLCCaptionColor.SelectedColor
        If chkTabLCDropShadow.CheckState = CheckState.Checked Then
            captionStyle.dropShadow = True
        Else : captionStyle.dropShadow = False
        End If
        captionStyle.transparency = Convert.ToInt32(nudTabLCCaptionTransparency.Value)
        captionStyle.position = cobDecorate_Caption_Position.SelectedIndex
        captionStyle.orientation = cobDecorate_Caption_Orientation.SelectedIndex
        captionStyle.xOffset = Convert.ToInt32(nudDecorate_Caption_XOffset.Value)
        captionStyle.yOffset = Convert.ToInt32(nudDecorate_Caption_YOffset.Value)
    End Sub

    ''' <summary>
    ''' dropShadowDlg is a form-level dialog reused on every click. It is seeded from captionStyle
    ''' each time, and its values are copied back only on OK, so Cancel leaves the style unchanged.
    ''' </summary>
    Private Sub btnTabLCDropShadowMore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTabLCDropShadowMore.Click
        dropShadowDlg.DSXOffset = captionStyle.dsXOffset
        dropShadowDlg.DSYOffset = captionStyle.dsYOffset
        dropShadowDlg.DSColor = captionStyle.dsColor
        dropShadowDlg.DSTrans = captionStyle.dsTrans

        Dim result As DialogResult = dropShadowDlg.ShowDialog(Me)
        If result = DialogResult.OK Then
            captionStyle.dsColor = dropShadowDlg.DSColor
            captionStyle.dsTrans = dropShadowDlg.DSTrans
            captionStyle.dsXOffset = dropShadowDlg.DSXOffset
            captionStyle.dsYOffset = dropShadowDlg.DSYOffset
        End If
    End Sub

    ''' <summary>
    ''' Keeps the drop-shadow settings button usable only while the drop-shadow box is checked.
    ''' </summary>
    Private Sub chkTabLCDropShadow_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkTabLCDropShadow.CheckedChanged
        If chkTabLCDropShadow.CheckState = CheckState.Checked Then
            btnTabLCDropShadowMore.Enabled = True
        Else : btnTabLCDropShadowMore.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses the direction icons next to the offset boxes from the chosen anchor. The left,
    ''' centre and middle columns use X icon 10 and the right column uses 11. The top and middle
    ''' rows use Y icon 12 and the bottom row uses 13. SelectedIndex is compared directly with
    ''' LCPosition values, and an index matching no case, such as -1, leaves the icons as they were.
    ''' </summary>
    Private Sub cobDecorate_Caption_Position_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cobDecorate_Caption_Position.SelectedIndexChanged
        Select Case cobDecorate_Caption_Position.SelectedIndex
            Case LCPosition.TopLeft, LCPosition.TopMiddle, LCPosition.MidLeft, LCPosition.Center 'top left, top center, left, center
                lblDecorate_Caption_XOffsetImg.ImageIndex = 10
                lblDecorate_Caption_YOffsetImg.ImageIndex = 12
            Case LCPosition.TopRight, LCPosition.MidRight  'top right, right
                lblDecorate_Caption_XOffsetImg.ImageIndex = 11
                lblDecorate_Caption_YOffsetImg.ImageIndex = 12
            Case LCPosition.BottomLeft, LCPosition.BottomMid  'bottom left, bottom center
                lblDecorate_Caption_XOffsetImg.ImageIndex = 10
                lblDecorate_Caption_YOffsetImg.ImageIndex = 13
            Case LCPosition.BottomRight  'bottom right
                lblDecorate_Caption_XOffsetImg.ImageIndex = 11
                lblDecorate_Caption_YOffsetImg.ImageIndex = 13
        End Select
    End Sub

    ''' <summary>
    ''' Pushes captionStyle back into the controls. Setting Checked and SelectedIndex also fires the
    ''' CheckedChanged and SelectedIndexChanged handlers above, so the shadow button and offset
    ''' icons follow. Any exception, such as a value outside a NumericUpDown's range, ends the
    ''' update quietly at that point.
    ''' </summary>
    Private Sub UpdateCaptionStyleLayout()
        Try
            txtDecorate_Caption_Text.Text = captionStyle.text
            cpbTabLCCaptionColor.SelectedColor = captionStyle.textColor
            If captionStyle.dropShadow Then
                chkTabLCDropShadow.Checked = True
                btnTabLCDropShadowMore.Enabled = True
            Else
                chkTabLCDropShadow.Checked = False
                btnTabLCDropShadowMore.Enabled = False
            End If

            dropShadowDlg.DSXOffset = captionStyle.dsXOffset
            dropShadowDlg.DSYOffset = captionStyle.dsYOffset
            dropShadowDlg.DSColor = captionStyle.dsColor
            dropShadowDlg.DSTrans = captionStyle.dsTrans

            nudTabLCCaptionTransparency.Value = captionStyle.transparency
            cobDecorate_Caption_Position.SelectedIndex = captionStyle.position
            cobDecorate_Caption_Orientation.SelectedIndex = captionStyle.orientation
            nudDecorate_Caption_XOffset.Value = captionStyle.xOffset
            nudDecorate_Caption_YOffset.Value = captionStyle.yOffset

            ' Kept last because textFont may be Nothing. Reading Name then throws into the empty
            ' Catch, after all the other controls have already been set.
            txtTabLCFont.Text = captionStyle.textFont.Name  'change last
        Catch
        End Try
    End Sub

#End Region

#End Region

#Region "Tab - Auto fix"

#Region "Slide show control"

    ''' <summary>
    ''' Starts a full-screen slide show at the current photo and wraps around the list. Example:
    ''' items are photo A, video B, photo C, photo D and B is current. The forward search finds C at
    ''' index 2, so the show plays C, D, A.
    ''' </summary>
    Private Sub SlideShow()
        'get current highlight photo as first track 
        Dim startPlayIndex As Integer
        Dim foundIndex As Integer = -1
        ' Without a current item the search starts at 0. If the current path is not found in the
        ' list, startPlayIndex also keeps its default of 0.
        If (currentImageInfo.CurrentListViewItem Is Nothing) Then
            startPlayIndex = 0
        Else
            Dim currentImgPath As Object = currentImageInfo.CurrentListViewItem.ImageFilePath

            For Each lsi As MyListViewItem In lsvImageFile.Items
                If lsi.ImageFilePath = currentImgPath Then
                    startPlayIndex = lsi.Index
                    Exit For
                End If
            Next
        End If

        'find start play item
        Dim playIndex As Integer
        Dim lsv As MyListViewItem

        ' Searches first from the start index to the end for the first photo, skipping non-photo
        ' items.
        For playIndex = startPlayIndex To lsvImageFile.Items.Count - 1  'remaining file
            lsv = lsvImageFile.Items(playIndex)
            If lsv.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                foundIndex = playIndex
                Exit For
            End If
        Next

        If foundIndex = -1 Then
            ' If nothing was found, searches the items before the start index, so any photo in the
            ' list can start the show.
            For playIndex = 0 To startPlayIndex - 1  'earlier file
                lsv = lsvImageFile.Items(playIndex)
                If lsv.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                    foundIndex = playIndex
                    Exit For
                End If
            Next
        End If

        ' The list holds no photos, so there is nothing to show.
        If foundIndex = -1 Then Return

        'prepare slide show filename list and play yo
        Dim filenameList As New ArrayList

        ' Builds the play order as photos from foundIndex to the end, then photos before it. This
        ' gives each photo once, in wrapped order.
        For playIndex = foundIndex To lsvImageFile.Items.Count - 1  'remaining file
            lsv = lsvImageFile.Items(playIndex)
            If lsv.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                filenameList.Add(lsv.ImageFilePath)
            End If
        Next

        For playIndex = 0 To foundIndex - 1  'earlier file
            lsv = lsvImageFile.Items(playIndex)
            If lsv.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                filenameList.Add(lsv.ImageFilePath)
            End If
        Next

        If filenameList.Count = 0 Then Return

        ' Stops media playback before the modal full-screen display opens.
        If isMediaPlayerUsing Then
            myMediaPlayer.Stop()
        End If

        Dim slideShowDlg As New FullScreenDisplayDlg
        slideShowDlg.SetDisplayImageFilenameList(filenameList)
        ' The setting is in seconds and the dialog takes milliseconds; for example, 3 becomes
        ' 3000.
        slideShowDlg.SetSlideShowTime(Setting_SlideShow_Time * 1000)
        slideShowDlg.SetLooping(Setting_SlideShow_Loop)
        slideShowDlg.StartSlideShow()
        ' StartSlideShow is called before ShowDialog, which blocks until the user closes the
        ' display.
        slideShowDlg.ShowDialog()
    End Sub

    Private Sub StopSlideShow()
    End Sub

#End Region

#Region "AutoFix current or selected or all photo"

    ''' <summary>
    ''' Auto-fixes the displayed image once. It is refused when the history marks the image at
    ''' historyListIndex as already auto-fixed, or when the EXIF check on history entry 1 reports an
    ''' earlier fix. Otherwise it builds histogram data, runs ImageProcessor.AutoFix and adds the
    ''' result to the history under AutoFix.
    ''' </summary>
    Private Sub AutoFix()
        Dim otherImageData As ImageData
        Dim prevImageData As ImageData
        Dim tmpHEBitmap As Bitmap

        'is main image selected?
        Dim tmp As ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
        If tmp Is Nothing Then
            NoImageWarning()
            Return
        End If

        Dim iCanFix, iIsFixedByEXIF As Boolean
        iCanFix = Not currentImageInfo.IsAlreadyAutoFixed(historyListIndex)

        'ver1.5
        prevImageData = currentImageInfo.GetHistory(1)
        ' The bitmap is read into a local for the EXIF check and then assigned back to the same
        ' history entry.
        tmpHEBitmap = prevImageData.ImageBitmap
        iIsFixedByEXIF = GlobalFunction.IsPhotoFixedBeforeByEXIF(tmpHEBitmap)
        prevImageData.ImageBitmap = tmpHEBitmap

        If iCanFix And Not iIsFixedByEXIF Then

            ResetAllCursorRelatedFunctionsInTab()
            SystemBusy()

            'calculate tmp histogram data 
            otherImageData = New ImageData '-- for histogram calculation
            otherImageData.ImageBitmap = GetParentImageData(ImageAlgorithmNameEnum.AutoFix).ImageBitmap 'tmp ImageData
            HistogramDataBuilder.BuildFramedHistogramData(otherImageData)

            Dim newBitMap As Bitmap
            newBitMap = ImageProcessor.AutoFix(otherImageData, "0s7ks8nqfm93p")
            CreateAddHistory(newBitMap, ImageAlgorithmNameEnum.AutoFix)

            SystemFree()
        Else
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PhotoAlreadyFixed") & " ", Multilingual.GetResourcesString("ML_AutoFixTitle"))
        End If
    End Sub

    Private Sub meiAutoFix_Selected_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAutoFix_Selected.Click
        AutoFix_Selected()
    End Sub

    ''' <summary>
    ''' With zero or one selected items this falls back to fixing the displayed image. With more it
    ''' runs the batch dialog over the selected photo items, skipping other file types. The list
    ''' indices of the photos are remembered so the selection can be restored after the dialog.
    ''' </summary>
    Private Sub AutoFix_Selected()
        If lsvImageFile.SelectedItems.Count = 0 Or lsvImageFile.SelectedItems.Count = 1 Then
            'do current image autofix
            Dim tmp As ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
            If Not tmp Is Nothing Then
                AutoFix()
                Return
            Else
                WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg") & " ", Multilingual.GetResourcesString("ML_AutoFixTitle")) 'multilingual
                Return
            End If
        End If

        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_AutoFixTitle"))
            Return
        End If

        Dim tmpArr As New ArrayList
        Dim selectedIndiceList As New ArrayList
        For Each lsi As MyListViewItem In lsvImageFile.SelectedItems
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                tmpArr.Add(lsi.ImageFilePath)
                selectedIndiceList.Add(lsi.Index)
            End If
        Next
        If tmpArr.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg") & " ", Multilingual.GetResourcesString("ML_AutoFixTitle")) 'multilingual
            Return
        End If

        ' The user may save or cancel before the displayed image is cleared; False stops the
        ' batch.
        If AskSaveDisplayingImage(True) = False Then Return

        NoImageToDisplay()
        ResetAllCursorRelatedFunctionsInTab()

        Dim myNewBatchAutoFixDialog As New BatchAutoFixDialog
        myNewBatchAutoFixDialog.SetThumbnailCallbackFunction(AddressOf UpdateListViewItemImageDetail_CallBack) 'ver 1.5 set callback function for thumbnail update
        myNewBatchAutoFixDialog.SetParentCursorReference(Me.Cursor)
        myNewBatchAutoFixDialog.ExportDir = AUTOFIX_EXPORT_DIR
        myNewBatchAutoFixDialog.SetJPEGQuality(Setting_SaveImage_JPEGQuality) 'update save quality
        myNewBatchAutoFixDialog.SetFilenameToBeProcessed(tmpArr)
        myNewBatchAutoFixDialog.ShowDialog()
        ' The export directory is read back only after FinishUsing, so the next batch starts in
        ' the folder last used in the dialog.
        myNewBatchAutoFixDialog.FinishUsing() 'update awhile output directory

        AUTOFIX_EXPORT_DIR = myNewBatchAutoFixDialog.ExportDir

        'reselect 
        disableLsvImageFileSelectedOneIndexEvent = True ' disable event temp
        Dim lsiIndex As Integer
        For Each lsiIndex In selectedIndiceList
            lsvImageFile.Items(lsiIndex).Selected = True
        Next
        disableLsvImageFileSelectedOneIndexEvent = False

    End Sub

    Private Sub meiAutoFix_All_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiAutoFix_All.Click
        AutoFix_All()
    End Sub

    ''' <summary>
    ''' Like AutoFix_Selected but over every photo in the list. The single-image fallback depends on
    ''' the total item count, including non-photo items. Afterwards the form is freed and the
    ''' selected item is shown again, instead of restoring a saved selection.
    ''' </summary>
    Private Sub AutoFix_All()
        If lsvImageFile.Items.Count = 0 Or lsvImageFile.Items.Count = 1 Then
            'do current image autofix
            Dim tmp As ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
            If Not tmp Is Nothing Then
                AutoFix()
                Return
            Else
                WarningMessage(Me, Multilingual.GetResourcesString("ML_NoImageForAutoFix") & " ", Multilingual.GetResourcesString("ML_AutoFixTitle")) 'multilingual
                Return
            End If
        End If

        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_AutoFixTitle"))
            Return
        End If

        Dim tmpArr As New ArrayList
        For Each lsi As MyListViewItem In lsvImageFile.Items
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then tmpArr.Add(lsi.ImageFilePath)
        Next
        If tmpArr.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg") & " ", Multilingual.GetResourcesString("ML_AutoFixTitle")) 'multilingual
            Return
        End If

        If AskSaveDisplayingImage(True) = False Then Return

        NoImageToDisplay()
        ResetAllCursorRelatedFunctionsInTab()

        Dim myNewBatchAutoFixDialog As New BatchAutoFixDialog
        myNewBatchAutoFixDialog.SetThumbnailCallbackFunction(AddressOf UpdateListViewItemImageDetail_CallBack) 'ver 1.5
        myNewBatchAutoFixDialog.SetParentCursorReference(Me.Cursor)
        myNewBatchAutoFixDialog.ExportDir = AUTOFIX_EXPORT_DIR
        myNewBatchAutoFixDialog.SetJPEGQuality(Setting_SaveImage_JPEGQuality) 'update save quality
        myNewBatchAutoFixDialog.SetFilenameToBeProcessed(tmpArr)
        myNewBatchAutoFixDialog.ShowDialog()
        myNewBatchAutoFixDialog.FinishUsing() 'update awhile output directory

        AUTOFIX_EXPORT_DIR = myNewBatchAutoFixDialog.ExportDir

        SystemFree()
        DisplayTheOnlyOneSelectedItem()
    End Sub

#End Region

#End Region

#Region "Web Album"

    ''' <summary>
    ''' Builds a web album from the selected photos. The dialog is seeded from the WebAlbum_*
    ''' settings. Only OK saves the edited settings and starts generation through the dialog's
    ''' progress action. The dialog is disposed on both paths.
    ''' </summary>
    Private Sub WebAlbum()
        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_WebAlbumTitle"))
            Return
        End If

        Dim tmpArr As New ArrayList
        For Each lsi As MyListViewItem In lsvImageFile.SelectedItems
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then tmpArr.Add(lsi.ImageFilePath)
        Next
        If tmpArr.Count <= 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), Multilingual.GetResourcesString("ML_WebAlbumTitle"))
            Return
        End If
        If tmpArr.Count = 1 Then
            ' A single photo needs the user's confirmation; answering No cancels.
            If MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, Multilingual.GetResourcesString("ML_WebAlbumTitle")) = MsgBoxResult.No Then
                Return
            End If
        End If

        ResetAllCursorRelatedFunctionsInTab()

        ' The upper bound Count - 1 gives exactly Count slots, and Count is at least 1 here. For
        ' example, 3 paths fill indices 0 to 2.
        Dim arrImgFilename(tmpArr.Count - 1) As String
        Dim i As Integer
        For i = 0 To tmpArr.Count - 1
            arrImgFilename(i) = tmpArr.Item(i)
        Next

        Dim myNewWebAlbumDlg As New WebAlbumDialog
        myNewWebAlbumDlg.SetParentReference(Me)
        myNewWebAlbumDlg.SetWebImageFilenames(arrImgFilename)
        myNewWebAlbumDlg.SetWebSettingVisible()

        myNewWebAlbumDlg.Title = WebAlbum_Title
        myNewWebAlbumDlg.Footer = WebAlbum_Footer
        myNewWebAlbumDlg.ExportDir = WebAlbum_ExportDir
        myNewWebAlbumDlg.Bg = WebAlbum_Bg
        myNewWebAlbumDlg.Quality = WebAlbum_Quality
        myNewWebAlbumDlg.ImageSize = WebAlbum_Size

        Dim iResult As DialogResult = myNewWebAlbumDlg.ShowDialog()

        If iResult = DialogResult.OK Then

            'update WebAlbum_Title
            WebAlbum_Title = myNewWebAlbumDlg.Title
            WebAlbum_Footer = myNewWebAlbumDlg.Footer
            WebAlbum_ExportDir = myNewWebAlbumDlg.ExportDir
            WebAlbum_Bg = myNewWebAlbumDlg.Bg
            WebAlbum_Quality = myNewWebAlbumDlg.Quality
            WebAlbum_Size = myNewWebAlbumDlg.ImageSize

            myNewWebAlbumDlg.CallProgressDialogStartAction()
        End If
        myNewWebAlbumDlg.Dispose()
    End Sub

#End Region

#Region "Wallpaper"

    ''' <summary>
    ''' Passes the displayed image's bitmap to the wallpaper dialog and shows the dialog modally,
    ''' owned by this form. Without a displayed image it only warns.
    ''' </summary>
    Private Sub WallPaper()
        Dim myNewWallpaperDialog As WallpaperDialog

        'is main image selected?
        Dim tmpImageData As ImageData = GetParentImageData(ImageAlgorithmNameEnum.None)
        If tmpImageData Is Nothing Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_WallPaperSelectOneImage"), Multilingual.GetResourcesString("ML_WallPaperTitle"))
            Return
        End If

        ResetAllCursorRelatedFunctionsInTab()
        myNewWallpaperDialog = New WallpaperDialog()
        myNewWallpaperDialog.SetWallpaperImage(tmpImageData.ImageBitmap)
        myNewWallpaperDialog.ShowDialog(Me)
    End Sub

#End Region

#Region "Print photo (for finger painting)"

    ''' <summary>
    ''' Prints the selected photos in the given mode. The printer check runs before any list data is
    ''' gathered, and printDlg is disposed on every return path after it is created.
    ''' </summary>
    Private Sub PrintPhoto(ByVal printMode As PrintPhotoDialog.printMode)
        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Return
        End If

        If lsvImageFile.SelectedIndices.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SelectFilePrintPhotoMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            Return
        End If

        Dim printDlg As PrintPhotoDialog = New PrintPhotoDialog()

        If printDlg.CheckIfThereIsAnyPrinter() = False Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_NoPrinterMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            printDlg.Dispose()
            Return
        End If

        'prepare param
        Dim imageFilenameList As New ArrayList
        Dim thumbnailList As New ArrayList
        Dim imageOriginalSizeList As New ArrayList
        For Each lsi As MyListViewItem In lsvImageFile.SelectedItems
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                imageFilenameList.Add(lsi.ImageFilePath)
                ' The print thumbnail is looked up in printingThumbnailList at the item's
                ' ImageIndex minus 3.
                thumbnailList.Add(printingThumbnailList(lsi.ImageIndex - 3))
                ' Column 2 holds the original size as width x height. For "1024x768", IndexOf
                ' gives 4, Substring(0, 4) is "1024" and Substring(5) is "768", giving Size(1024,
                ' 768). Text without "x" makes Substring(0, -1) throw.
                Dim dotPointX As Integer = lsi.SubItems(2).Text.IndexOf("x")
                imageOriginalSizeList.Add(New System.Drawing.Size(CInt(lsi.SubItems(2).Text.Substring(0, dotPointX)), CInt(lsi.SubItems(2).Text.Substring(dotPointX + 1))))
            End If
        Next
        If imageFilenameList.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SelectFilePrintPhotoMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
            printDlg.Dispose()
            Return
        End If

        ' Only Thumbnails mode asks before printing a single photo; other modes print it without
        ' asking.
        If imageFilenameList.Count = 1 And printMode = PrintPhotoDialog.printMode.Thumbnails Then
            If MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Multilingual.GetResourcesString("ML_PrintPhotoTitle")) <> MsgBoxResult.Yes Then
                printDlg.Dispose()
                Return
            End If
        End If

        ResetAllCursorRelatedFunctionsInTab()

        printDlg.SetImageFilenames(imageFilenameList, thumbnailList, imageOriginalSizeList)
        printDlg.SetPrintingMode(printMode)
        ' Any exception from the print dialog becomes an error message, and the dialog is still
        ' disposed below.
        Try
            printDlg.ShowDialog()
        Catch
            ErrorMessage(Me, Multilingual.GetResourcesString("ML_ErrorPrintPhotoMsg"), Multilingual.GetResourcesString("ML_PrintPhotoTitle"))
        End Try

        printDlg.Dispose()
    End Sub

#End Region

#Region "Image index generation"

    ''' <summary>
    ''' Creates index images from the selected photos, using the same path, thumbnail and size
    ''' gathering as PrintPhoto. On OK the IndexImage_* settings are saved. If any files were
    ''' written, the user may add them to the list, and the first new file is then selected.
    ''' </summary>
    Private Sub ImageIndexGeneration()
        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), Multilingual.GetResourcesString("ML_ImageIndexTitle"))
            Return
        End If

        If lsvImageFile.SelectedIndices.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), Multilingual.GetResourcesString("ML_ImageIndexTitle"))
            Return
        End If

        Dim indexDlg As IndexImageDialog

        'prepare param
        Dim imageFilenameList As New ArrayList
        Dim thumbnailList As New ArrayList
        Dim imageOriginalSizeList As New ArrayList
        For Each lsi As MyListViewItem In lsvImageFile.SelectedItems
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then
                imageFilenameList.Add(lsi.ImageFilePath)
                thumbnailList.Add(printingThumbnailList(lsi.ImageIndex - 3))
                Dim dotPointX As Integer = lsi.SubItems(2).Text.IndexOf("x")
                imageOriginalSizeList.Add(New System.Drawing.Size(CInt(lsi.SubItems(2).Text.Substring(0, dotPointX)), CInt(lsi.SubItems(2).Text.Substring(dotPointX + 1))))
            End If
        Next

        If imageFilenameList.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SelectImageIndexImageMsg"), Multilingual.GetResourcesString("ML_ImageIndexTitle"))
            Return
        End If

        If imageFilenameList.Count = 1 Then
            If MsgBox(Multilingual.GetResourcesString("ML_JustOnePhotoSelectedMsg"), MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Multilingual.GetResourcesString("ML_ImageIndexTitle")) <> MsgBoxResult.Yes Then
                Return
            End If
        End If

        ResetAllCursorRelatedFunctionsInTab()

        indexDlg = New IndexImageDialog()
        indexDlg.SetImageFilenames(imageFilenameList, thumbnailList, imageOriginalSizeList)
        indexDlg.OutputDir = IndexImage_OutputDir
        indexDlg.FilenamePrefix = IndexImage_FilenamePrefix
        indexDlg.ImageSize = IndexImage_ImageSize
        indexDlg.ThumbnailSize = IndexImage_ThumbnailSize
        indexDlg.PortraitOrientation = IndexImage_Portrait

        Dim indexDlgResult As DialogResult = indexDlg.ShowDialog
        If indexDlgResult = DialogResult.OK Then
            IndexImage_OutputDir = indexDlg.OutputDir
            IndexImage_FilenamePrefix = indexDlg.FilenamePrefix
            IndexImage_ImageSize = indexDlg.ImageSize
            IndexImage_ThumbnailSize = indexDlg.ThumbnailSize
            IndexImage_Portrait = indexDlg.PortraitOrientation
            Dim savedFilename As ArrayList = indexDlg.GetSavedFilenames

            If savedFilename.Count > 0 Then
                'ask if user wants to view it
                Dim PostFix As String = ""
                PostFix = " " & Multilingual.GetResourcesString("ML_IndexImageViewNowMsg")

                ' The message starts with the number of saved files; for example, 2 files gives "2
                ' " followed by the localized prompt.
                If MsgBox(savedFilename.Count & PostFix, MsgBoxStyle.Information Or MsgBoxStyle.YesNo, Multilingual.GetResourcesString("ML_ImageIndexTitle")) <> MsgBoxResult.Yes Then
                    Return
                End If

                If savedFilename.Count > 0 Then
                    'ver1.5 add file for selection
                    AddFile_Action(savedFilename.ToArray(GetType(String)))
                End If

                ' Counts back from the end of the list by the number of saved files; for example,
                ' 10 items after adding 2 gives index 8. The range check skips selection when the
                ' index falls outside the list.
                Dim selectIndex As Integer = lsvImageFile.Items.Count - savedFilename.Count
                If selectIndex >= 0 And lsvImageFile.Items.Count - 1 >= selectIndex Then
                    lsvImageFile.Items(selectIndex).EnsureVisible()
                    Me.DeselectedAllItems()
                    lsvImageFile.Items(selectIndex).Selected = True
                End If
            End If
        End If

    End Sub

#End Region

End Class

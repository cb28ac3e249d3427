' Collects image paths from a folder and manages the file list, toolbar, undo/redo and image-panel
' mouse events of the main form. The sort handlers share SorterObject: each picks a column and
' direction, sorts, then puts the old SortByAsc back, so only the column and the enabled flag
' persist. UpdateListViewItemImageDetail builds the list thumbnails and detail columns, and the
' rename callback reuses it while keeping OpenedFilePathHashtable in step with each item's path.
' Tool state is held by which tbrImage buttons are pushed and which effect buttons are checked,
' and the mouse handlers read that state to pick the panel's action type, cursor and context menu.
' Undo and redo move historyListIndex within 1..currentImageInfo.HistoryCount through
' UpdateHistoryIndex.
#Region "Imports"

Imports System.Text

Imports System.IO
Imports System.IO.File
Imports StringBuilder = System.Text.StringBuilder


Imports System.Security.Principal

Imports Microsoft.Win32
Imports System.Windows.Forms

Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Web.HttpUtility



Imports PhotoRiteMain
Imports PhotoRiteMain.SmoothButton
Imports PhotoRiteMain.ImageEffect

Imports ComLib
Imports ComLib.CustomControl
Imports ComLib.ImageProcessing
Imports ComLib.Toolkit
Imports ComLib.FileFolderFunction

#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Variable"

#End Region

#Region "Component Designer Variables"
#End Region

#Region "Main Function"

    ''' <summary>
    ''' Returns the full path of every file in dir, with no filtering by extension. When
    ''' Setting_File_SubDir is on, it also includes every nested folder, and unreadable folders are
    ''' skipped. When the setting is off and dir cannot be read, the function return value is never
    ''' assigned, so the caller gets Nothing rather than an empty array.
    ''' </summary>
    Private Function GetFilenameInsideDirectory(ByVal dir As String) As String()
        Dim subDirectoryArrayList As ArrayList
        Dim imageFilenameArrayList As ArrayList

        Dim subdirectoryname, subdirectoryfullpath, imagefilefullpath As String
        Dim imagefilearray As String()

        Dim countSubdirs, i, j As Integer
        Dim ex1, ex2, ex3 As Exception

        ' Each pass of the While loop rescans every known folder and adds the subfolders not yet
        ' listed. For example, with root containing A and A containing B, pass one adds A (count 1
        ' to 2), pass two adds B (2 to 3), and pass three finds nothing new and exits.
        If Setting_File_SubDir Then
            subDirectoryArrayList = New ArrayList
            imageFilenameArrayList = New ArrayList
            subDirectoryArrayList.Add(dir)

            countSubdirs = subDirectoryArrayList.Count

            i = -1

            'Get a list of subdirectories
            While True

                ' The loop runs over a snapshot, so folders added during a pass do not disturb the
                ' enumeration. Those folders are scanned in the next pass.
                For Each subdirectoryname In subDirectoryArrayList.ToArray()
                    ' The Try wraps one directory, so an unreadable directory is skipped and the
                    ' rest of the pass goes on.
                    Try
                        For Each subdirectoryfullpath In System.IO.Directory.GetDirectories(subdirectoryname)
                            ' Because every pass rescans folders already seen, this exact-string
                            ' IndexOf check is what keeps a folder from being listed twice. The
                            ' check is a linear search, so the cost grows with the square of the
                            ' folder count.
                            j = subDirectoryArrayList.IndexOf(subdirectoryfullpath)
                            If j < 0 Then
                                subDirectoryArrayList.Add(subdirectoryfullpath)
                            End If
                        Next
                    Catch ex1
                        'do nothing, just ignore this subdirectory
                    End Try
                Next

                ' The loop stops on the first pass that adds no folder, which always comes once
                ' the tree has been fully listed.
                i = subDirectoryArrayList.Count

                'if there is no new subdirectory found in last loop iteration then stop looking
                If i > countSubdirs Then
                    countSubdirs = i
                Else
                    Exit While
                End If
            End While

            ' The list includes the starting folder itself, so files directly in dir are returned
            ' first, followed by files in subfolders in discovery order.
            For Each subdirectoryname In subDirectoryArrayList
                Try
                    For Each imagefilefullpath In System.IO.Directory.GetFiles(subdirectoryname)
                        imageFilenameArrayList.Add(imagefilefullpath)
                    Next
                Catch ex2
                    'do nothing, just ignore this subdirectory
                End Try
            Next

            ' ToArray is given the String type so the result is a typed String() that DirectCast
            ' accepts. If nothing was readable, the result is an empty array.
            GetFilenameInsideDirectory = DirectCast(imageFilenameArrayList.ToArray(GetType(String)), String())

        Else

            Try

                GetFilenameInsideDirectory = System.IO.Directory.GetFiles(dir)

            Catch ex3
                'do nothing, just ignore this subdirectory
            End Try

        End If

    End Function

#End Region

#Region "Drag Drop"

    Private Sub lsvImageFile_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lsvImageFile.DragEnter
        ' Allows a copy drop for every drag that enters the list, whatever the data format.
        e.Effect = DragDropEffects.Copy
    End Sub

#End Region

#Region "File Control Event"

#Region "Sorting - Handle both Edit - File Control Menu"

    ''' <summary>
    ''' Every sort handler follows the same pattern. It remembers SortByAsc, forces the direction
    ''' for this one Sort call, then restores it, so a menu sort does not change the stored
    ''' direction. Column 0 is the file name column.
    ''' </summary>
    Private Sub meiByFilenameDec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortDec_Filename.Click, meiFileControl_SortDec_Filename.Click
        Dim oldSortByAsc As Boolean

        oldSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 0
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = False

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = oldSortByAsc
    End Sub

    ''' <summary>
    ''' Column 1 holds the size text written as "&lt;n&gt; KB" by UpdateListViewItemImageDetail.
    ''' </summary>
    Private Sub meiByFileSizeDec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortDec_Size.Click, meiFileControl_SortDec_Size.Click
        Dim oldSortByAsc As Boolean

        oldSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 1
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = False

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = oldSortByAsc
    End Sub

    ''' <summary>
    ''' Column 2 holds the "WxH" dimension text.
    ''' </summary>
    Private Sub meiBySizeDec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortDec_Dimension.Click, meiFileControl_SortDec_Dimension.Click
        Dim oldSortByAsc As Boolean

        oldSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 2
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = False

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = oldSortByAsc
    End Sub

    ''' <summary>
    ''' Column 3 holds the last-write time text.
    ''' </summary>
    Private Sub meiByDateDec_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortDec_Date.Click, meiFileControl_SortDec_Date.Click
        Dim tmpSortByAsc As Boolean

        tmpSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 3
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = False

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = tmpSortByAsc

    End Sub

    Private Sub meiByFilenameAsc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortAsc_Filename.Click, meiFileControl_SortAsc_Filename.Click
        Dim tmpSortByAsc As Boolean

        tmpSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 0
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = True

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = tmpSortByAsc

    End Sub

    Private Sub meiByFileSizeAsc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortAsc_Size.Click, meiFileControl_SortAsc_Size.Click
        Dim tmpSortByAsc As Boolean

        tmpSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 1
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = True

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = tmpSortByAsc
    End Sub

    Private Sub meiBySizeAsc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortAsc_Dimension.Click, meiFileControl_SortAsc_Dimension.Click
        Dim tmpSortByAsc As Boolean

        tmpSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 2
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = True

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = tmpSortByAsc
    End Sub

    Private Sub meiByDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiEdit_SortAsc_Date.Click, meiFileControl_SortAsc_Date.Click
        Dim tmpSortByAsc As Boolean

        tmpSortByAsc = SorterObject.SortByAsc

        SorterObject.SortColumn = 3
        SorterObject.EnableSorter = True
        SorterObject.SortByAsc = True

        Me.lsvImageFile.Sort()

        SorterObject.SortByAsc = tmpSortByAsc
    End Sub

#End Region

#Region "Handle FileControlMenu Popup Event"

    ''' <summary>
    ''' The slide show is stopped before the menu opens. Save, Save As, Property and Histogram need
    ''' loaded image data, except that Property is also enabled when the current item's file type is
    ''' Unknown. List-wide commands need at least one item. Close and Delete need either image data
    ''' or a selection.
    ''' </summary>
    Private Sub ctmFileControl_PopUp(ByVal sender As Object, ByVal e As EventArgs) Handles ctmFileControl.Popup
        Dim handleEnabledState As Boolean

        StopSlideShow()

        handleEnabledState = False

        If GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) IsNot Nothing Then
            handleEnabledState = True
        End If

        meiFileControl_Save.Enabled = handleEnabledState
        meiFileControl_SaveAs.Enabled = handleEnabledState

        meiFileControl_Property.Enabled = handleEnabledState
        meiFileControl_Histogram.Enabled = handleEnabledState

        'enable file information (file properties) for unsupported file
        If currentImageInfo.CurrentListViewItem IsNot Nothing Then
            If currentImageInfo.CurrentListViewItem.WhatFileType = MyListViewItem.FileTypeEnum.Unknown Then
                meiFileControl_Property.Enabled = True
            End If
        End If

        handleEnabledState = True

        If lsvImageFile.Items.Count() = 0 Then
            handleEnabledState = False
        End If

        meiFileControl_CloseAll.Enabled = handleEnabledState
        meiFileControl_SelectAll.Enabled = handleEnabledState
        meiFileControl_Inverse.Enabled = handleEnabledState

        meiFileControl_SortAsc.Enabled = handleEnabledState
        meiFileControl_Des.Enabled = handleEnabledState

        handleEnabledState = False

        ' Or evaluates both sides, so GetParentImageData is called again here even when the
        ' selection alone would be enough.
        If (GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) IsNot Nothing) Or lsvImageFile.SelectedIndices.Count > 0 Then
            handleEnabledState = True
        End If

        meiFileControl_Close.Enabled = handleEnabledState
        meiFileControl_Delete.Enabled = handleEnabledState
    End Sub

    Private Sub meiFileControl_SelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_SelectAll.Click, meiEdit_SelectAll.Click
        SelectAll()
    End Sub

    ''' <summary>
    ''' Delete goes through DeleteFile, while Close below goes through RemoveFile with the same
    ''' CloseSelected mode.
    ''' </summary>
    Private Sub meiFileControl_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Delete.Click
        DeleteFile(CloseFileMode.CloseSelected)
    End Sub

    Private Sub meiFileControl_Inverse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Inverse.Click, meiEdit_Inverse.Click
        SelectInverse()
    End Sub

    Private Sub meiFileControl_OpenFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_OpenFile.Click
        AddFile(Nothing)
    End Sub

    Private Sub meiFileControl_OpenFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_OpenFolder.Click
        AddFolder_Action()
    End Sub

    Private Sub meiFileControl_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Save.Click
        SaveAction(False)
    End Sub

    Private Sub meiFileControl_SaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_SaveAs.Click
        SaveAction(True)
    End Sub

    Private Sub meiFileControl_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Close.Click
        RemoveFile(CloseFileMode.CloseSelected)
    End Sub

    Private Sub meiFileControl_CloseAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_CloseAll.Click
        RemoveFile(CloseFileMode.CloseAll)
    End Sub

    Private Sub meiFileControl_Property_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Property.Click, meiTools_Property.Click
        ImageProperty()
    End Sub

    Private Sub meiFileControl_Histogram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_Histogram.Click, meiTools_Histogram.Click
        Histogram()
    End Sub

    Private Sub meiFileControl_1Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_1Col.Click, meiFile_1Col.Click
        SetListViewColumn(FileListColumnNum.Col1)
    End Sub

    Private Sub meiFileControl_2Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_2Col.Click, meiFile_2Col.Click
        SetListViewColumn(FileListColumnNum.Col2)
    End Sub

    Private Sub meiFileControl_3Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_3Col.Click, meiFile_3Col.Click
        SetListViewColumn(FileListColumnNum.Col3)
    End Sub

    Private Sub meiFileControl_4Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_4Col.Click, meiFile_4Col.Click
        SetListViewColumn(FileListColumnNum.Col4)
    End Sub

    Private Sub meiFileControl_5Col_Click(ByVal sender As Object, ByVal e As EventArgs) Handles meiFileControl_5Col.Click, meiFile_5Col.Click
        SetListViewColumn(FileListColumnNum.Col5)
    End Sub


#End Region

#End Region

#Region "ListView Control (lsvImagefile) Private Helper"

    Private Sub SelectAll()
        Dim item As MyListViewItem

        ' The flag is raised for the whole loop so that selection-change code reading it can tell
        ' a bulk change from a single user pick. It is lowered again only after every item has
        ' been changed.
        disableLsvImageFileSelectedOneIndexEvent = True

        For Each item In lsvImageFile.Items
            item.Selected = True
        Next

        disableLsvImageFileSelectedOneIndexEvent = False
    End Sub

    Private Sub SelectInverse()
        Dim item As MyListViewItem

        disableLsvImageFileSelectedOneIndexEvent = True

        For Each item In lsvImageFile.Items
            item.Selected = Not item.Selected
        Next

        disableLsvImageFileSelectedOneIndexEvent = False
    End Sub

    ''' <summary>
    ''' Handles a file being renamed or re-saved. Every list item whose path exactly equals
    ''' oldFilename gets its hashtable key moved from the old name to the new one and its details
    ''' rebuilt, with a new thumbnail from openImage unless useOldThumbnail is set.
    ''' </summary>
    Private Sub UpdateListViewItemImageDetail_CallBack(ByRef openImage As Bitmap, ByVal oldFilename As String, ByVal newFilename As String, ByVal useOldThumbnail As Boolean)
        Dim item As MyListViewItem

        For Each item In lsvImageFile.Items
            If item.ImageFilePath = oldFilename Then

                OpenedFilePathHashtable.Remove(oldFilename)

                If useOldThumbnail = False Then

                    UpdateListViewItemImageDetail(openImage, item, newFilename, item.ImageIndex, False)

                Else

                    UpdateListViewItemImageDetail(Nothing, item, newFilename, item.ImageIndex, True)

                End If

                'Add the file path into hashtable for duplicate image checking
                Try
                    ' Hashtable.Add throws when the key already exists. That error is swallowed,
                    ' so a new name already present stays as a single entry.
                    OpenedFilePathHashtable.Add(newFilename, "")
                Catch

                End Try

                ' The item is scrolled into view and its bounds are invalidated, then Update
                ' forces the repaint now instead of waiting for the next paint message.
                item.EnsureVisible()
                lsvImageFile.Invalidate(item.Bounds, False)
                lsvImageFile.Update()

            End If
        Next

    End Sub

    ''' <summary>
    ''' imIndex decides between adding and replacing. When it equals the large image list count, a
    ''' new thumbnail is appended. Otherwise the thumbnail at imIndex is replaced. With
    ''' useOldThumbnail set, openImage is never read, so it may be Nothing, and only the text
    ''' columns and path change.
    ''' </summary>
    Private Sub UpdateListViewItemImageDetail(ByRef openImage As Bitmap, ByRef newListViewItem As MyListViewItem, ByVal openFilename As String, ByVal imIndex As Integer, ByVal useOldThumbnail As Boolean)
        Dim thumbnailImage, largeThumbnailImage As Bitmap
        Dim newLargeThumbnailHeight, newLargeThumbnailWidth As Integer
        Dim newG As Graphics
        Dim newImageAttribute As ImageAttributes

        Dim oldBitmap As Bitmap
        Dim fs As System.IO.FileInfo
        Dim imageFilename, imageModifiedTime As String
        Dim imgSize As Integer

        If Not useOldThumbnail Then
            ' The print thumbnail is always 210 pixels wide, with a height that keeps the aspect
            ' ratio. For example, a 4000x3000 image gives CInt(157.5), which rounds to 158 under
            ' banker's rounding.
            thumbnailImage = DirectCast(openImage.GetThumbnailImage(210, CInt(210 * openImage.Height / openImage.Width), Nothing, Nothing), Bitmap)

            largeThumbnailImage = New Bitmap(largeThumbnailW, largeThumbnailH, PixelFormat.Format24bppRgb)
            newG = Graphics.FromImage(largeThumbnailImage)
            Try
                newG.InterpolationMode = Drawing2D.InterpolationMode.Bilinear

                newImageAttribute = New ImageAttributes
                ' TileFlipXY makes bilinear sampling at the image edges read mirrored pixels,
                ' which avoids a faint border on the scaled thumbnail.
                newImageAttribute.SetWrapMode(WrapMode.TileFlipXY)

                ' The large thumbnail is letterboxed on the control colour. For example, with a
                ' 100x80 box, a 4000x3000 image is wider in ratio (1.33 > 1.25), so it is drawn
                ' 100x75 at top offset (80-75)\2 = 2.
                newG.FillRectangle(SystemBrushes.Control, 0, 0, largeThumbnailW, largeThumbnailH)

                If (openImage.Width / openImage.Height > largeThumbnailW / largeThumbnailH) Then
                    newLargeThumbnailHeight = CInt(largeThumbnailW * openImage.Height / openImage.Width)
                    newG.DrawImage(DirectCast(thumbnailImage, Image), _
                                   New Rectangle(0, (largeThumbnailH - newLargeThumbnailHeight) \ 2, largeThumbnailW, newLargeThumbnailHeight), _
                                   0, 0, thumbnailImage.Width, thumbnailImage.Height, GraphicsUnit.Pixel, _
                                  newImageAttribute)
                Else
                    newLargeThumbnailWidth = CInt(largeThumbnailH * openImage.Width / openImage.Height)
                    newG.DrawImage(DirectCast(thumbnailImage, Image), _
                                   New Rectangle((largeThumbnailW - newLargeThumbnailWidth) \ 2, 0, newLargeThumbnailWidth, largeThumbnailH), _
                                   0, 0, thumbnailImage.Width, thumbnailImage.Height, GraphicsUnit.Pixel, _
                                  newImageAttribute)
                End If
            Finally
                If newImageAttribute IsNot Nothing Then
                    newImageAttribute.Dispose()
                End If
                newG.Dispose()
            End Try
        End If

        ' These defaults are kept if the file cannot be read. CInt on a length over
        ' Integer.MaxValue also throws here, leaving size 0 and today's date while the name is
        ' already set.
        imageFilename = ""
        imgSize = 0
        imageModifiedTime = Date.Today.ToString
        Try
            fs = New IO.FileInfo(openFilename)
            imageFilename = fs.Name
            imgSize = CInt(fs.Length)
            imageModifiedTime = fs.LastWriteTime.ToString

        Catch
        End Try


        If useOldThumbnail Then

            newListViewItem.ImageFilePath = openFilename
            newListViewItem.SubItems(0).Text = imageFilename
            ' The size is rounded with banker's rounding. For example, 1536 bytes gives 1.5, which
            ' becomes "2 KB", and 2560 bytes gives 2.5, which also becomes "2 KB".
            newListViewItem.SubItems(1).Text = CStr(CInt(imgSize / 1024)) & " KB"
            'File Type will not be changed on this update, so no need to update the file type information

            newListViewItem.SubItems(3).Text = imageModifiedTime

        Else
            ' In the append branch only the dimension column is written here, and columns 0, 1 and
            ' 3 are left as they are.
            If imIndex = imlFileListViewLargeThumbnail.Images.Count Then

                imlFileListViewLargeThumbnail.Images.Add(largeThumbnailImage)

                printingThumbnailList.Add(thumbnailImage)

                newListViewItem.SubItems(2).Text = CStr(openImage.Width) & "x" & CStr(openImage.Height)

            Else

                oldBitmap = DirectCast(imlFileListViewLargeThumbnail.Images(imIndex), Bitmap)
                imlFileListViewLargeThumbnail.Images(imIndex) = largeThumbnailImage
                oldBitmap.Dispose()

                ' printingThumbnailList is indexed 3 lower than the large image list, so image
                ' index 5 maps to print entry 2. Each old bitmap is disposed only after its slot
                ' holds the new one.
                oldBitmap = DirectCast(printingThumbnailList(imIndex - 3), Bitmap)
                printingThumbnailList(imIndex - 3) = thumbnailImage
                oldBitmap.Dispose()

                newListViewItem.SubItems(0).Text = imageFilename
                newListViewItem.SubItems(1).Text = CStr(CInt(imgSize / 1024)) & " KB"

                newListViewItem.SubItems(2).Text = CStr(openImage.Width) & "x" & CStr(openImage.Height)

                newListViewItem.SubItems(3).Text = imageModifiedTime
            End If
        End If

        ' Path and index are written in every branch, which keeps the item tied to its thumbnail
        ' slot.
        newListViewItem.ImageFilePath = openFilename
        newListViewItem.ImageIndex = imIndex

    End Sub

#End Region

#Region "ToolBarButtons Setting"

    ''' <summary>
    ''' Buttons 0, 1 and 2 are the mutually exclusive Select, Hand and Zoom tools.
    ''' </summary>
    Private Sub ResetAllImageToolbarButtons()
        tbrImage.Buttons(0).Pushed = False
        tbrImage.Buttons(1).Pushed = False
        tbrImage.Buttons(2).Pushed = False
    End Sub

    Private Function IsZoomEnabled() As Boolean
        IsZoomEnabled = tbrImage.Buttons(2).Pushed
    End Function

    ''' <summary>
    ''' The cases depend on button positions in tbrImage, so reordering the toolbar changes which
    ''' action runs. Pushing Select, Hand or Zoom clears the other two tool buttons and the tab's
    ''' cursor functions. The Hand and Zoom cursors are applied only when image data is loaded, and
    ''' switching either tool off clears the cursor.
    ''' </summary>
    Private Sub tbrImage_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs) Handles tbrImage.ButtonClick
        StopSlideShow()

        Select Case tbrImage.Buttons.IndexOf(e.Button)
            Case 0 'Select button
                tbrImage.Buttons(1).Pushed = False
                tbrImage.Buttons(2).Pushed = False

                ResetAllCursorRelatedFunctionsInTab()

                pipImagePanel.SetCursor = Cursors.Arrow

            Case 1 'Hand tool
                If tbrImage.Buttons(1).Pushed = False Then
                    pipImagePanel.SetCursor = Nothing
                Else
                    tbrImage.Buttons(0).Pushed = False
                    tbrImage.Buttons(2).Pushed = False

                    ResetAllCursorRelatedFunctionsInTab()

                    If GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing = False Then
                        pipImagePanel.SetCursor = (handUpCursor)
                    End If

                End If

            Case 2 'Zoom
                If tbrImage.Buttons(2).Pushed = False Then
                    pipImagePanel.SetCursor = Nothing
                Else

                    tbrImage.Buttons(0).Pushed = False
                    tbrImage.Buttons(1).Pushed = False

                    ResetAllCursorRelatedFunctionsInTab()

                    If GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing = False Then
                        pipImagePanel.SetCursor = (zoomCursor)
                    End If
                End If
            Case 3 'Fit window
                FitImageToWindow()
            Case 4 'Full Screen Preview
                DisplayFullScreenImage()
            Case 5 'Seperater
            Case 6 'Rotate 90CW
                Rotate90CW_Action()
            Case 7 'Rotate 90CCW
                Rotate90CCW_Action()
            Case 8 'Horizontal Flip
                FlipH_Action()
            Case 9 'Vertical Flip
                FlipV_Action()
            Case 10 'Undo Redo Seperator
            Case 11 'Undo
                Undo()
            Case 12 'Redo
                Redo()

        End Select
    End Sub

#Region "Undo Redo Function"

    ''' <summary>
    ''' History positions run from 1 (oldest) to HistoryCount (newest). For example, with
    ''' HistoryCount 3, index 1 disables Undo only, index 3 disables Redo only, and index 2 enables
    ''' both. A count of 0 or 1 disables both.
    ''' </summary>
    Private Sub UpdateUndoRedoButtonState()

        If currentImageInfo.HistoryCount <= 1 Then
            tbbImageUndo.Enabled = False
            tbbImageRedo.Enabled = False

            meiEdit_Undo.Enabled = False
            meiEdit_Redo.Enabled = False

        Else
            If historyListIndex = 1 Then
                tbbImageUndo.Enabled = False
                meiEdit_Undo.Enabled = False
            Else
                tbbImageUndo.Enabled = True
                meiEdit_Undo.Enabled = True
            End If

            If historyListIndex = currentImageInfo.HistoryCount Then
                tbbImageRedo.Enabled = False
                meiEdit_Redo.Enabled = False
            Else
                tbbImageRedo.Enabled = True
                meiEdit_Redo.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The index is stored before the refresh calls, because the button state, image data and
    ''' display all read historyListIndex. The buttons are updated first, then the image data, then
    ''' the display.
    ''' </summary>
    Private Sub UpdateHistoryIndex(ByVal index As Integer)
        historyListIndex = index

        UpdateUndoRedoButtonState()
        UpdateForDifferentImageData()
        UpdateDisplayImage()
    End Sub

    ''' <summary>
    ''' At the first entry Undo does nothing, and Redo likewise does nothing at the last, so no
    ''' refresh happens at either end.
    ''' </summary>
    Private Sub Undo()
        If historyListIndex > 1 Then
            UpdateHistoryIndex(historyListIndex - 1)
        End If
    End Sub

    Private Sub Redo()
        If historyListIndex < currentImageInfo.HistoryCount Then
            UpdateHistoryIndex(historyListIndex + 1)
        End If
    End Sub

#End Region

#End Region

#Region "Image Panel Event"

    Private Sub pipImagePanel_FileDragDropPCImagePanel(ByVal e As System.Windows.Forms.DragEventArgs) Handles pipImagePanel.FileDragDropPCImagePanel
        OpenDragDropFiles(e)
    End Sub

    Private Sub pipImagePanel_PCImagePanelResized() Handles pipImagePanel.PCImagePanelResized

        ClearFreeCropFunction()

    End Sub

    Private Sub pipImagePanel_CropImageSelectedSizeChanged(ByVal s As System.Drawing.Size) Handles pipImagePanel.CropImageSelectedSizeChanged
        ' Shows the live crop size. For example, a 120x80 selection shows "<label> = 120x80".
        sbpMainPanelSize.Text = Multilingual.GetResourcesString("ML_StatusPanel_CropSize") & " = " & s.Width.ToString() & "x" & s.Height.ToString()
    End Sub

    ''' <summary>
    ''' Mouse-up is handled only when none of Red Eye, Slim Up, Body Reshape and Skin Cleaner is
    ''' checked. The Hand and Zoom tools get their idle cursor back. Purple fringe finishes the
    ''' rubber band begun on mouse-down and applies the removal between the two points. In free crop
    ''' nothing is changed here.
    ''' </summary>
    Private Sub pipImagePanel_MouseUpPCImagePanel(ByVal p As System.Drawing.Point) Handles pipImagePanel.MouseUpPCImagePanel

        If btnColor_RedEye.CheckState <> CheckState.Checked AndAlso btnEffect_SlimUp.CheckState <> CheckState.Checked AndAlso btnEffect_BodyReshape.CheckState <> CheckState.Checked AndAlso btnEffect_SkinCleaner.CheckState <> CheckState.Checked Then
            If tbrImage.Buttons(1).Pushed Then
                pipImagePanel.SetCursor = handUpCursor

                pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.NoAction)

            ElseIf tbrImage.Buttons(2).Pushed Then

                pipImagePanel.SetCursor = zoomCursor

                pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.NoAction)

            ElseIf btnColor_PurpleFringe.CheckState = CheckState.Checked Then

                pipImagePanel.SetActionType(ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction)

                rubberBandEndPoint = p

                PurpleFringeRemoval(rubberBandStartPoint, rubberBandEndPoint)

            ElseIf btnEffect_SlimUp.CheckState = CheckState.Checked Then

                pipImagePanel.SetActionType(ComLib.CustomControl.PCImagePanel.PictureBoxActionType.NoAction)

                rubberBandEndPoint = p

                PurpleFringeRemoval(rubberBandStartPoint, rubberBandEndPoint)

            ElseIf IsFreeCropEnabled() = False Then
                pipImagePanel.SetCursor = Nothing

                pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.NoAction)
            End If

        End If

    End Sub

    ''' <summary>
    ''' The context menu is chosen before the action: the free-crop menu, no menu in zoom (so a
    ''' right click can zoom out), or the normal panel menu. Checked effect buttons are tested
    ''' before the toolbar tools, so an effect takes priority over a pushed Hand or Zoom button.
    ''' </summary>
    Private Sub pipImagePanel_MouseDownPCImagePanel(ByVal e As System.Windows.Forms.MouseEventArgs, ByVal p As System.Drawing.Point) Handles pipImagePanel.MouseDownPCImagePanel

        If IsFreeCropEnabled() Then
            pipImagePanel.ContextMenu = ctmFreeCrop
        ElseIf IsZoomEnabled() Then
            pipImagePanel.ContextMenu = Nothing
        Else
            pipImagePanel.ContextMenu = ctmImagePanel
        End If


        ' Red eye acts only on the left button. Purple fringe, Slim Up, Body Reshape and Skin
        ' Cleaner act on any button.
        If btnColor_RedEye.CheckState = CheckState.Checked And e.Button.Equals(MouseButtons.Left) Then
            pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.RedEye)

            RedEyeReduction(p)

        ElseIf btnColor_PurpleFringe.CheckState = CheckState.Checked Then

            rubberBandStartPoint = p

            pipImagePanel.SetActionType(ComLib.CustomControl.PCImagePanel.PictureBoxActionType.RubberBand)

        ElseIf btnEffect_SlimUp.CheckState = CheckState.Checked Then

            SlimUp(p)

        ElseIf btnEffect_BodyReshape.CheckState = CheckState.Checked Then

            BodyReshape(p)

        ElseIf btnEffect_SkinCleaner.CheckState = CheckState.Checked Then

            SkinCleaner(p)

        ElseIf tbrImage.Buttons(1).Pushed And e.Button.Equals(MouseButtons.Left) Then

            pipImagePanel.SetCursor = handDownCursor

            pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.HandTool)

            'image panning start by mouse - down then move then mouse-up
            'then perform image scroll up / down / left / right

        ElseIf IsFreeCropEnabled() Then

        ElseIf tbrImage.Buttons(2).Pushed Then

            ' In zoom, the left button zooms in at the point and any other button zooms out.
            If e.Button.Equals(MouseButtons.Left) Then
                ZoomIn(p)
            Else
                ZoomOut(p)
            End If
        End If

    End Sub

    Private Sub pipImagePanel_MouseMoveOverPCImagePanel(ByVal p As System.Drawing.Point) Handles pipImagePanel.MouseMoveOverPCImagePanel

        Dim currentColor As System.Drawing.Color

        Try

            ' The point is treated as 1-based, so (1,1) reads pixel (0,0). An out-of-range point,
            ' or no display image, leaves the status text unchanged and exits.
            currentColor = currentDisplayImage.GetPixel(p.X - 1, p.Y - 1)

        Catch

            Exit Sub

        End Try

        sbpMainPanelLocation.Text = Multilingual.GetResourcesString("ML_StatusPanel_Coordinate") & " = (" & CStr(p.X) & "," & CStr(p.Y) & ")"
        sbpMainPanelColor.Text = Multilingual.GetResourcesString("ML_StatusPanel_RGBColor") & " = (" & CStr(currentColor.R) & "," & CStr(currentColor.G) & "," & CStr(currentColor.B) & ")"


    End Sub


    Private Sub pipImagePanel_MouseLeavePCImagePanel() Handles pipImagePanel.MouseLeavePCImagePanel
        ' Resets both status panels to their bare labels, with no values, once the pointer leaves
        ' the panel.
        sbpMainPanelLocation.Text = Multilingual.GetResourcesString("ML_StatusPanel_Coordinate")
        sbpMainPanelColor.Text = Multilingual.GetResourcesString("ML_StatusPanel_RGBColor")
    End Sub

#End Region

#Region "View Setting Control (cobImageZoom) Event"

    Private Sub palRightMain_ImagePanel_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles palRightMain_ImagePanel.Resize
        'This event actually is handled by the SplitterMoveFrom Event handler but must handle here for reset to fit windows tools button status

        If GetParentImageData(ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then

            Exit Sub

        End If

        ' Zoom index 0 is the fit mode, so a resize refits the image and shows the new factor with
        ' one decimal. For example, 0.4567 is shown as "45.7% " with a trailing space.
        If zoomFactorIndex = 0 Then
            pipImagePanel.FitToWindow()
            zoomFactor = pipImagePanel.GetZoomValue()
            cobImageZoom.Text = CStr(FormatNumber(zoomFactor * 100, 1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)).ToString & "% "
        End If

    End Sub

    Private Sub cobImageZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cobImageZoom.SelectedIndexChanged
        ' Hands the chosen combo index straight to ZoomToZoomIndex, so the combo's item order must
        ' match the zoom indexes used there.
        ZoomToZoomIndex(cobImageZoom.SelectedIndex)
    End Sub

#End Region

End Class

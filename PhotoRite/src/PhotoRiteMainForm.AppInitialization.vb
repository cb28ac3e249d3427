' Runs the main form's startup setup. It resolves the install, per-user data and Pictures folders,
' falling back to "C:\" where a lookup throws. It then creates helper objects, dialogs and the
' device volume monitor, prepares the shared logo and frame folders, and copies any missing files
' into them from the install folder. Last it fills the recent-file slots and the undo/redo menu
' collections. The other subs load menu icons, cursors, thumbnails and demo strips from embedded
' resources. Each has its own Try blocks, so one missing resource gets a stock fallback instead of
' stopping startup.
Option Explicit On

#Region "Imports"

Imports ComLib
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Common.WinApi
Imports ComLib.Imaging
Imports ComLib.Composition
Imports ComLib.ImageProcessor
Imports Calrenix.PhotoRite
Imports Calrenix.PhotoRite.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit
Imports Calrenix.PhotoRite.Toolkit.DeviceMonitorManager
Imports Calrenix.PhotoRite.Toolkit.RuntimeSetting
Imports System.Web.Mail

Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

#Region "Application Initialization"

    Private Sub ApplicationComponentInitialization()

        Call ComLib.Common.GlobalFunction.LibraryInitialization(Me)

        Try
            ' StartupPath has no trailing separator, so one is added here; later code joins
            ' APPLICATION_DIR straight to a folder name (APPLICATION_DIR & logoImageFolderName)
            ' without inserting "\".
            APPLICATION_DIR = System.Windows.Forms.Application.StartupPath & "\"
        Catch
            APPLICATION_DIR = "C:\"
        End Try
        ' Copies the resolved directory into the ComLib library's shared constant so code there
        ' sees the same folder.
        ComLib.Common.ConstantDefinition.applicationDirectory = APPLICATION_DIR

        ' System common folder where it stores app config info, like appdata folder.
        Try
            ' Unlike APPLICATION_DIR this has no trailing backslash, which is why every path built
            ' from SHARED_DIR below inserts "\" after it.
            SHARED_DIR = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Catch ex As Exception
            SHARED_DIR = "C:\"
        End Try
        SHARED_PHOTORITE_DIRNAME = "PhotoRite Deluxe"

        Try
            MY_PICTURES_FOLDER = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        Catch
            MY_PICTURES_FOLDER = "C:\"
        End Try


        ' Any exception in this block skips every later assignment in it, leaving those fields
        ' Nothing. The order matters: exif and exifDialog must exist before the list box link
        ' that follows them.
        Try
            printingThumbnailList = New ArrayList

            SorterObject = New ComLib.Toolkit.ListViewSorter
            ' Binds the sorter to the file list view so it acts on that control's items.
            SorterObject.InitList = lsvImageFile

            ' Selects the first zoom entry; an empty combo would throw here and abort the rest of
            ' the block.
            cobImageZoom.SelectedIndex = 0

            currentImageInfo = New ComLib.Toolkit.ImageInfo

            ' Registers the status-bar progress panel with the image processor through a shared
            ' (class-level) call, not with a particular instance.
            Calrenix.PhotoRite.Toolkit.ImageToolkit.ImageProcessor.SetReferenceToProgressPanel(sbpMainPanelProgressBar)

            lastSaveFileDirectory = MY_PICTURES_FOLDER
            lastSaveClipboardImageDirectory = MY_PICTURES_FOLDER
            dlgAddFile = New OpenFileDialog
            Call InitAddFile()
            exif = New ComLib.Toolkit.Exif
            ' A small 10x10 24bpp placeholder bitmap, created once here.
            noEXIFBitmap = New Bitmap(10, 10, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
            appTitleRegistered = Multilingual.GetResourcesString("ML_RegisteredPRTitle")
            appTitleUnregistered = Multilingual.GetResourcesString("ML_UnRegisteredPRTitle")

            lastAddFileDirectory = MY_PICTURES_FOLDER

            Call Twunk16_exe_Removal()

            AcquirePhoto_OutputDir = MY_PICTURES_FOLDER
            exifDialog = New MetaDataDialog
            ' Points the Exif reader at the metadata dialog's list box, which is why exifDialog
            ' must be created first.
            exif.SetListBox = exifDialog.GetExifListBox()
            IndexImage_OutputDir = MY_PICTURES_FOLDER
            histDialog = New HistogramDialog

            BatchResize_OutputDir = MY_PICTURES_FOLDER
            BatchRotateFlip_OutputDir = MY_PICTURES_FOLDER
            CopyFiles_OutputDir = MY_PICTURES_FOLDER
            MoveFiles_OutputDir = MY_PICTURES_FOLDER

            ' Add instance of the device monitor

            volumeMonitor = New Calrenix.PhotoRite.Toolkit.DeviceMonitorManager.DeviceVolumeMonitor(Me.Handle)
            ' Reading Me.Handle forces the form's window handle to be created if it does not exist
            ' yet; the monitor is given that handle and raises OnVolumeInserted, which is routed
            ' to VolumeInserted.
            AddHandler volumeMonitor.OnVolumeInserted, AddressOf Me.VolumeInserted

        Catch
        End Try

        ' Runs outside any Try, so an exception from it propagates to the caller.
        Call Me.InitMediaPlayer()

        ' Depends on histDialog, created inside the block above. If that block failed before
        ' then, this line throws outside any handler.
        ComLib.Common.ConstantDefinition.exifSrc = histDialog.GetHiddenExifSrcBitmap()

        Dim dirCheck As String
        Dim fileToCheck As String
        Dim arrFiles() As String
        Dim i As Integer, tempString As String

        dirCheck = SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & logoImageFolderName
        Try
            ' All three folder checks share one Try: if creating the PhotoRite folder fails,
            ' neither subfolder is attempted.
            If System.IO.Directory.Exists(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME) = False Then
                System.IO.Directory.CreateDirectory(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME)
            End If

            If System.IO.Directory.Exists(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & logoImageFolderName) = False Then
                System.IO.Directory.CreateDirectory(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & logoImageFolderName)
            End If

            If System.IO.Directory.Exists(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & frameImageFolderName) = False Then
                System.IO.Directory.CreateDirectory(SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & frameImageFolderName)
            End If
        Catch ex As Exception
        End Try

        Try
            ' Seeds the per-user logo folder from the install folder. A file is copied only when
            ' no file of that name is there yet, and Copy is called with overwrite False, so
            ' existing user copies are never replaced. If the install logo folder is missing,
            ' GetFiles throws and the frame loop below is skipped too, because both loops share
            ' this Try.
            arrFiles = System.IO.Directory.GetFiles(APPLICATION_DIR & logoImageFolderName)
            For i = 0 To arrFiles.Length - 1
                tempString = arrFiles(i)
                ' Guards against a file that disappears between the directory listing and the
                ' copy.
                If System.IO.File.Exists(tempString) Then
                    ' This is a file, check if it exists in the logo folder.
                    fileToCheck = SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & logoImageFolderName & "\" & System.IO.Path.GetFileName(tempString)
                    If System.IO.File.Exists(fileToCheck) = False Then
                        System.IO.File.Copy(tempString, fileToCheck, False)
                    End If
                End If
            Next

            ' Same seeding for frames, e.g. <install>\<frame folder>\a.png goes to
            ' <SHARED_DIR>\PhotoRite Deluxe\<frame folder>\a.png only if that target is absent.
            arrFiles = System.IO.Directory.GetFiles(APPLICATION_DIR & frameImageFolderName)
            For i = 0 To arrFiles.Length - 1
                tempString = arrFiles(i)
                If System.IO.File.Exists(tempString) Then
                    ' This is a file, check if it exists in the frame folder.
                    fileToCheck = SHARED_DIR & "\" & SHARED_PHOTORITE_DIRNAME & "\" & frameImageFolderName & "\" & System.IO.Path.GetFileName(tempString)
                    If System.IO.File.Exists(fileToCheck) = False Then
                        System.IO.File.Copy(tempString, fileToCheck, False)
                    End If
                End If
            Next

        Catch ex As Exception
        End Try

        ' Called after the folder preparation above, whether or not that preparation succeeded.
        lsbLogoImage.InitImageList(logoImageFolderName)
        lsbFrameImage.InitImageList(frameImageFolderName)

        ' Initialize Undo/Redo history linked list.
        recentFileArray(0) = ComLib.Common.ConstantDefinition.recentFileEmptyValue
        ' Five recent-file slots, indices 0 to 4, all start as the library's empty marker.
        recentFileArray(1) = ComLib.Common.ConstantDefinition.recentFileEmptyValue
        recentFileArray(2) = ComLib.Common.ConstantDefinition.recentFileEmptyValue
        recentFileArray(3) = ComLib.Common.ConstantDefinition.recentFileEmptyValue
        recentFileArray(4) = ComLib.Common.ConstantDefinition.recentFileEmptyValue


        ' VB Collection is 1-based, so meiUndo_1 is item 1 and meiUndo_14 is item 14; the menu
        ' items are added in numeric order so an item's position matches its suffix.
        undoHistCollection = New Collection
        undoHistCollection.Add(meiUndo_1)
        undoHistCollection.Add(meiUndo_2)
        undoHistCollection.Add(meiUndo_3)
        undoHistCollection.Add(meiUndo_4)
        undoHistCollection.Add(meiUndo_5)
        undoHistCollection.Add(meiUndo_6)
        undoHistCollection.Add(meiUndo_7)
        undoHistCollection.Add(meiUndo_8)
        undoHistCollection.Add(meiUndo_9)
        undoHistCollection.Add(meiUndo_10)
        undoHistCollection.Add(meiUndo_11)
        undoHistCollection.Add(meiUndo_12)
        undoHistCollection.Add(meiUndo_13)
        undoHistCollection.Add(meiUndo_14)

        ' Redo uses the same layout as undo: 14 menu items at positions 1 to 14.
        redoHistCollection = New Collection
        redoHistCollection.Add(meiRedo_1)
        redoHistCollection.Add(meiRedo_2)
        redoHistCollection.Add(meiRedo_3)
        redoHistCollection.Add(meiRedo_4)
        redoHistCollection.Add(meiRedo_5)
        redoHistCollection.Add(meiRedo_6)
        redoHistCollection.Add(meiRedo_7)
        redoHistCollection.Add(meiRedo_8)
        redoHistCollection.Add(meiRedo_9)
        redoHistCollection.Add(meiRedo_10)
        redoHistCollection.Add(meiRedo_11)
        redoHistCollection.Add(meiRedo_12)
        redoHistCollection.Add(meiRedo_13)
        redoHistCollection.Add(meiRedo_14)

    End Sub
    ''' <summary>
    ''' Packs two 16-bit values into one Integer with hi in the upper half, e.g. MakeLong(122, 115)
    ''' = 115 * 65536 + 122 = 7536762. A negative lo word borrows from the high half: MakeLong(-1,
    ''' 1) = 65535.
    ''' </summary>
    Private Function MakeLong(ByVal nLoWord As Short, ByVal nHiWord As Short) As Integer
        Return (nHiWord * 65536 + nLoWord)
    End Function

    Private Sub ListViewIconSpacingInit()
        Try
            ' LVM_SETICONSPACING takes the horizontal spacing in the low word and the vertical
            ' spacing in the high word, so icons are spaced 122 pixels across and 115 down.
            SendMessage(Me.lsvImageFile.Handle, LVM_SETICONSPACING, 0, MakeLong(122, 115))
        Catch ex As DllNotFoundException
            ' user32 exists only on Windows; elsewhere the list keeps its own spacing.
        End Try
    End Sub

    ''' <summary>
    ''' The decorate setup runs before the tab visibility is set.
    ''' </summary>
    Private Sub TabInitialization()
        Call Me.InitDecorate()
        Call Me.InitTabVisibility()
    End Sub
    ''' <summary>
    ''' Groups the setup steps that touch created controls: icon spacing, cursor and bitmap
    ''' resources, menu icons, and the media player panel call with False and Nothing.
    ''' </summary>
    Private Sub FinalInitialization()
        Call Me.ListViewIconSpacingInit()
        Call InitCustomEmbeddedResources()
        Call Me.InitIconMenuItem()
        Call Me.ViewMediaPlayerPanel(False, Nothing)
    End Sub
    Private Sub InitIconMenuItem()
        ' Icons are taken by position from imlLargeMenuItem. The highest index used is 23, so the
        ' list needs at least 24 images; index 14 is not used. An out-of-range index throws, and
        ' there is no handler in this sub.
        meiFileList_OpenFiles.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(0), Bitmap).GetHicon)
        meiFileList_OpenFolder.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(1), Bitmap).GetHicon)
        meiFileList_Acquire.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(19), Bitmap).GetHicon)

        ' File-open items are 130 wide and 35 high; the save items below are 115 wide and the
        ' auto-fix items 160 wide, all 35 high.
        meiFileList_OpenFiles.ItemWidth = 130
        meiFileList_OpenFolder.ItemWidth = 130
        meiFileList_Acquire.ItemWidth = 130
        meiFileList_OpenFiles.ItemHeight = 35
        meiFileList_OpenFolder.ItemHeight = 35
        meiFileList_Acquire.ItemHeight = 35

        meiFileList_Save.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(20), Bitmap).GetHicon)
        meiFileList_SaveAs.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(21), Bitmap).GetHicon)
        meiFileList_Save.ItemWidth = 115
        meiFileList_SaveAs.ItemWidth = 115
        meiFileList_Save.ItemHeight = 35
        meiFileList_SaveAs.ItemHeight = 35

        meiAutoFix_Selected.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(2), Bitmap).GetHicon)
        meiAutoFix_All.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(3), Bitmap).GetHicon)

        meiAutoFix_Selected.ItemWidth = 160
        meiAutoFix_All.ItemWidth = 160
        meiAutoFix_Selected.ItemHeight = 35
        meiAutoFix_All.ItemHeight = 35

        meiAdjLarge_Exposure.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(4), Bitmap).GetHicon)
        meiAdjLarge_Color.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(5), Bitmap).GetHicon)
        meiAdjLarge_Enhance.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(6), Bitmap).GetHicon)
        meiAdjLarge_Effect.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(7), Bitmap).GetHicon)
        meiAdjLarge_Size.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(8), Bitmap).GetHicon)
        meiAdjLarge_Decorate.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(9), Bitmap).GetHicon)

        meiAdjLarge_Exposure.ItemWidth = 130
        meiAdjLarge_Color.ItemWidth = 130
        meiAdjLarge_Enhance.ItemWidth = 130
        meiAdjLarge_Effect.ItemWidth = 130
        meiAdjLarge_Size.ItemWidth = 130
        meiAdjLarge_Decorate.ItemWidth = 130
        meiAdjLarge_Exposure.ItemHeight = 35
        meiAdjLarge_Color.ItemHeight = 35
        meiAdjLarge_Enhance.ItemHeight = 35
        meiAdjLarge_Effect.ItemHeight = 35
        meiAdjLarge_Size.ItemHeight = 35
        meiAdjLarge_Decorate.ItemHeight = 35

        meiToolsLarge_Resize.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(11), Bitmap).GetHicon)
        meiToolsLarge_RotateFlip.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(12), Bitmap).GetHicon)
        ' Auto-fix uses image 10 and resize uses 11, so the icon indices do not follow the menu
        ' order here.
        meiToolsLarge_AutoFix.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(10), Bitmap).GetHicon)
        meiToolsLarge_Rename.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(13), Bitmap).GetHicon)
        meiToolsLarge_AddDate.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(23), Bitmap).GetHicon)
        meiToolsLarge_watermark.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(22), Bitmap).GetHicon)
        meiToolsLarge_Resize.ItemWidth = 130
        meiToolsLarge_RotateFlip.ItemWidth = 130
        meiToolsLarge_AutoFix.ItemWidth = 130
        meiToolsLarge_Rename.ItemWidth = 130
        meiToolsLarge_AddDate.ItemWidth = 130
        meiToolsLarge_watermark.ItemWidth = 130
        meiToolsLarge_Resize.ItemHeight = 35
        meiToolsLarge_RotateFlip.ItemHeight = 35
        meiToolsLarge_AutoFix.ItemHeight = 35
        meiToolsLarge_Rename.ItemHeight = 35
        meiToolsLarge_AddDate.ItemHeight = 35
        meiToolsLarge_watermark.ItemHeight = 35

        meiSharingLarge_Wallpaper.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(15), Bitmap).GetHicon)
        meiSharingLarge_WebAlbum.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(16), Bitmap).GetHicon)
        meiSharingLarge_PrintIndex.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(17), Bitmap).GetHicon)
        meiSharingLarge_ThumbnailIndex.Icon = System.Drawing.Icon.FromHandle(CType(Me.imlLargeMenuItem.Images.Item(18), Bitmap).GetHicon)
        meiSharingLarge_Wallpaper.ItemWidth = 130
        meiSharingLarge_WebAlbum.ItemWidth = 130
        meiSharingLarge_PrintIndex.ItemWidth = 130
        meiSharingLarge_ThumbnailIndex.ItemWidth = 130
        meiSharingLarge_Wallpaper.ItemHeight = 35
        meiSharingLarge_WebAlbum.ItemHeight = 35
        meiSharingLarge_PrintIndex.ItemHeight = 35
        meiSharingLarge_ThumbnailIndex.ItemHeight = 35
    End Sub

    Private Sub InitTabVisibility()
        ' Shows the toolbar button pressed and the File List page displayed, so both start out
        ' agreeing.
        tbbMain_FileList.Pushed = True
        Call Me.SetTabPageVisible(displayWhichTabPage.FileList)
    End Sub

    ''' <summary>
    ''' Each resource load has its own Try, so a missing resource affects only its own field.
    ''' Cursor(Type, name) and Bitmap(Type, name) look the resource up in the assembly that defines
    ''' the form's type.
    ''' </summary>
    Private Sub InitCustomEmbeddedResources()
        Try
            zoomCursor = New Cursor(Me.GetType(), "zoom32.cur")
        Catch
            zoomCursor = Cursors.Default
        End Try
        Try
            handUpCursor = New Cursor(Me.GetType(), "handUp32.cur")
        Catch
            handUpCursor = Cursors.Hand
        End Try
        Try
            handDownCursor = New Cursor(Me.GetType(), "handDown32.cur")
        Catch
            handDownCursor = Cursors.Hand
        End Try

        ' Make the red-eye brush cursor
        ' First figure out which brush to display
        Dim os As OperatingSystem = System.Environment.OSVersion  ' get operating system info
        Dim bigRedEyeBrush As Boolean = False
        ' Windows versions with a major version of 5 or more get the dedicated large red-eye
        ' cursors; older ones reuse the 30 cursor for the 60 to 200 sizes.
        If os.Version.Major >= 5 Then
            bigRedEyeBrush = True
        End If

        Try
            redEye20Cursor = New Cursor(Me.GetType(), "redeyeDetector20.cur")
        Catch
            redEye20Cursor = Cursors.Default
        End Try
        Try
            redEye30Cursor = New Cursor(Me.GetType(), "redeyeDetector30.cur")
        Catch
            redEye30Cursor = Cursors.Default
        End Try
        Try
            If bigRedEyeBrush Then
                redEye60Cursor = New Cursor(Me.GetType(), "redeyeDetector60.cur")
            Else
                ' Shares the same Cursor object as redEye30Cursor rather than loading a copy.
                redEye60Cursor = redEye30Cursor
            End If
        Catch
            ' A failed load falls back to the default arrow, not to the 30 cursor.
            redEye60Cursor = Cursors.Default
        End Try
        Try
            If bigRedEyeBrush Then
                redEye100Cursor = New Cursor(Me.GetType(), "redeyeDetector100.cur")
            Else
                redEye100Cursor = redEye30Cursor
            End If
        Catch
            redEye100Cursor = Cursors.Default
        End Try
        Try
            If bigRedEyeBrush Then
                redEye150Cursor = New Cursor(Me.GetType(), "redeyeDetector150.cur")
            Else
                redEye150Cursor = redEye30Cursor
            End If
        Catch
            redEye150Cursor = Cursors.Default
        End Try
        Try
            If bigRedEyeBrush Then
                redEye200Cursor = New Cursor(Me.GetType(), "redeyeDetector200.cur")
            Else
                redEye200Cursor = redEye30Cursor
            End If
        Catch
            redEye200Cursor = Cursors.Default
        End Try


        Try
            targetCursor = New Cursor(Me.GetType(), "target.cur")
        Catch
            targetCursor = Cursors.Cross
        End Try

        ' Initialize the Image Type Icon
        Try
            imageTypeIcon = New Bitmap(Me.GetType(), "ImageType3.jpg")
        Catch
            ' The fallback is a blank bitmap at the large thumbnail size, so the list keeps the
            ' same count and order of entries.
            imageTypeIcon = New Bitmap(largeThumbnailW, largeThumbnailH)
        End Try
        Try
            imageTypeErrorIcon = New Bitmap(Me.GetType(), "ImageTypeError3.jpg")
        Catch
            imageTypeErrorIcon = New Bitmap(largeThumbnailW, largeThumbnailH)
        End Try
        Try
            mediaTypeIcon = New Bitmap(Me.GetType(), "MediaType.bmp")
        Catch
            mediaTypeIcon = New Bitmap(largeThumbnailW, largeThumbnailH)
        End Try
        ' Appended after any images the list already holds, in the order image type, image error,
        ' media type.
        Me.imlFileListViewLargeThumbnail.Images.Add(Me.imageTypeIcon)
        Me.imlFileListViewLargeThumbnail.Images.Add(Me.imageTypeErrorIcon)
        Me.imlFileListViewLargeThumbnail.Images.Add(Me.mediaTypeIcon)

        ' Change right tool of File List topbar's background color to being transparent
        Try
            Dim bmp As Bitmap = New Bitmap(Me.GetType(), "FileListBar_Right8.bmp")
            ' Only pixels exactly equal to opaque RGB 192,192,192 become transparent.
            bmp.MakeTransparent(Color.FromArgb(255, 192, 192, 192))
            Me.lblFileList_TopBar_FileNum.Image = bmp
        Catch
        End Try

        Try
            Dim bmp As Bitmap = New Bitmap(Me.GetType(), "FileListBar_Left8.bmp")
            bmp.MakeTransparent(Color.FromArgb(255, 192, 192, 192))
            Me.lblFileList_TopBar_Left.Image = bmp
        Catch
        End Try


        ' Initialize the Demo image
        Try
            ' The resource name comes from the localized strings, so each language can supply its
            ' own demo strip. Any failure in this block leaves every demo label without an image.
            Dim bmp As Bitmap = New Bitmap(Me.GetType(), Multilingual.GetResourcesString("ML_All_DemoImage"))
            imlDemo = New ImageList()
            ' AddStrip cuts the strip into 186x70 frames. It throws if the strip's height or width
            ' does not fit that size, and the Catch then skips all the label assignments.
            imlDemo.ImageSize = New Size(186, 70)
            imlDemo.ColorDepth = ColorDepth.Depth24Bit
            imlDemo.Images.AddStrip(bmp)
            imlDemo.TransparentColor = Color.FromArgb(212, 208, 200)
            lblExposure_AutoExposureDemo.ImageList = imlDemo
            lblExposure_BrightnessDemo.ImageList = imlDemo
            lblExposure_UnderExposureDemo.ImageList = imlDemo
            lblColor_WBDemo.ImageList = imlDemo
            lblColor_SaturationDemo.ImageList = imlDemo
            lblColor_PurpleFringeDemo.ImageList = imlDemo
            lblColor_RedEyeDemo.ImageList = imlDemo
            lblEnhance_SharpDemo.ImageList = imlDemo
            lblExposure_ContrastDemo.ImageList = imlDemo
            lblEnhance_NoiseDemo.ImageList = imlDemo
            lblEffect_BWDemo.ImageList = imlDemo
            lblEffect_SepiaDemo.ImageList = imlDemo
            lblEffect_InvertDemo.ImageList = imlDemo
            lblEffect_SoftLensDemo.ImageList = imlDemo
            lblEffect_MagicMirror_Demo.ImageList = imlDemo
            lblEffect_SlimUp_Demo.ImageList = imlDemo
            lblEffect_SkinCleaner_Demo.ImageList = imlDemo
            lblDecorate_FrameDemo.ImageList = imlDemo
            ' Frames 0 to 17 are each used exactly once, so the strip needs 18 frames.
            lblExposure_AutoExposureDemo.ImageIndex = 0
            lblExposure_UnderExposureDemo.ImageIndex = 1
            lblExposure_BrightnessDemo.ImageIndex = 2
            lblColor_WBDemo.ImageIndex = 3
            lblColor_SaturationDemo.ImageIndex = 4
            lblColor_PurpleFringeDemo.ImageIndex = 5
            lblColor_RedEyeDemo.ImageIndex = 6
            lblEnhance_SharpDemo.ImageIndex = 7
            lblExposure_ContrastDemo.ImageIndex = 8
            lblEnhance_NoiseDemo.ImageIndex = 9
            lblEffect_BWDemo.ImageIndex = 10
            lblEffect_SepiaDemo.ImageIndex = 11
            ' Invert uses frame 17 and SlimUp uses frame 12, so the indices follow the strip's
            ' layout rather than the label order.
            lblEffect_InvertDemo.ImageIndex = 17
            lblEffect_SoftLensDemo.ImageIndex = 13
            lblEffect_MagicMirror_Demo.ImageIndex = 14
            lblEffect_SlimUp_Demo.ImageIndex = 12
            lblEffect_SkinCleaner_Demo.ImageIndex = 16
            lblDecorate_FrameDemo.ImageIndex = 15
        Catch ex As Exception
        End Try
        Return
    End Sub
    ''' <summary>
    ''' If twunk_16.exe is in the parent of the system folder, it is renamed to twunk_16.exe.bak.
    ''' Any error is swallowed, so startup continues.
    ''' </summary>
    Private Sub Twunk16_exe_Removal()
        Dim systemDir As String
        Dim localWinDir As String
        ' The parent is taken by cutting at the last backslash, e.g. C:\Windows\System32 becomes
        ' C:\Windows.
        systemDir = System.Environment.GetFolderPath(Environment.SpecialFolder.System)
        Try
            ' Inside the Try: where the System folder has no backslash (off Windows) there is
            ' nothing to rename.
            localWinDir = systemDir.Substring(0, systemDir.LastIndexOf("\"))
            If System.IO.File.Exists(localWinDir & "\twunk_16.exe") Then
                If System.IO.File.Exists(localWinDir & "\twunk_16.exe.bak") Then
                    ' An existing backup is deleted first because File.Move throws when the
                    ' destination file already exists.
                    System.IO.File.Delete(localWinDir & "\twunk_16.exe.bak")
                End If
                System.IO.File.Move(localWinDir & "\twunk_16.exe", localWinDir & "\twunk_16.exe.bak")
            End If
        Catch
        End Try
    End Sub
#End Region

End Class

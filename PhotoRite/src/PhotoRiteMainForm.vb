' Declares the state of the application's main window: the controls and menu items it shows, and
' the fields that hold settings, batch-operation options, undo and redo history, zoom, sort, drag
' and full-screen state. The form inherits from Form and implements ISingleInstanceForm through
' its WndProc2 event. The class is Partial, so every field here belongs to the whole
' PhotoRiteMainForm class and can be read and written by any of its members. No field is
' initialized in its declaration. Each reference field stays Nothing, and each value field holds
' its type's default (False, 0, an empty Point or Color), until some member assigns it.
#Region " Imports "
Imports System.Net
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Collections
Imports System.Windows.Forms.ComponentModel.Com2Interop
Imports System.ComponentModel
Imports System.Resources
Imports ComLib
Imports ComLib.ApplicationSpace
Imports ComLib.CustomControl
Imports ComLib.ShellServices
Imports ComLib.ShellServices.Util
Imports ComLib.Toolkit
Imports ComLib.Toolkit.ExceptionManagement
Imports Calrenix.PhotoRite.Resources
Imports Calrenix.PhotoRite.Toolkit.SnapTraxService
#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Components "
    ''' <summary>
    ''' Each control and menu item below is a Friend WithEvents field, so members of this class can
    ''' bind to its events with a Handles clause. Assigning a new object to one of these fields
    ''' moves those handlers from the old object to the new one, and assigning Nothing leaves them
    ''' attached to nothing. Friend access also lets any code in the same assembly reach these
    ''' fields, not only this form.
    ''' </summary>
    Friend WithEvents ctmImagePanel As System.Windows.Forms.ContextMenu
    Friend WithEvents lblEffect_BWDemo As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationDemo As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SepiaDemo As System.Windows.Forms.Label
    Friend WithEvents lblColor_RedEyeDemo As System.Windows.Forms.Label
    Friend WithEvents palLeftMain_EditMode_Enhance As System.Windows.Forms.Panel
    Friend WithEvents btnColor_RedEye As System.Windows.Forms.CheckBox
    Friend WithEvents meiFileControl_OpenFolder As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_OpenFile As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFileListOpen As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' Seven menu items use ComLib's IconMenuItem instead of the plain MenuItem: the four
    ''' meiFileList items and the three meiSharingLarge items. Every other menu item declared here
    ''' is a System.Windows.Forms.MenuItem.
    ''' </summary>
    Friend WithEvents meiFileList_SaveAs As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiFileList_Save As ComLib.CustomControl.IconMenuItem
    Friend WithEvents ctmFileListSaveFile As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' redEyeListBox, lsbLogoImage and lsbFrameImage are ComLib list boxes rather than the standard
    ''' ListBox, so their item handling is set by ComLib and not by Windows Forms.
    ''' </summary>
    Friend WithEvents redEyeListBox As ComLib.CustomControl.RedEyeListBox
    Friend WithEvents lblEffect_InvertDemo As System.Windows.Forms.Label
    Friend WithEvents lblColor_WBDemo As System.Windows.Forms.Label
    Friend WithEvents palDecorate_Logo As System.Windows.Forms.Panel
    Friend WithEvents palDecorate_Frame As System.Windows.Forms.Panel
    Friend WithEvents palDecorate_Caption As System.Windows.Forms.Panel
    Friend WithEvents tabDecorate_Frame As System.Windows.Forms.TabPage
    Friend WithEvents tabDecorate_Caption As System.Windows.Forms.TabPage
    Friend WithEvents tabDecorate_Logo As System.Windows.Forms.TabPage
    Friend WithEvents tabDecorate As System.Windows.Forms.TabControl
    Friend WithEvents cohImageList_Date As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohImageList_Dimension As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohImageList_FileSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblExposure_AutoExposureDemo As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SoftLensDemo As System.Windows.Forms.Label
    Friend WithEvents cohImageList_Filename As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDecorate_MainTitle As System.Windows.Forms.Label
    Friend WithEvents palDecorate_TabBorder As System.Windows.Forms.Panel
    Friend WithEvents palDecorate_TabButtons As System.Windows.Forms.Panel
    Friend WithEvents palDecorate_Main As System.Windows.Forms.Panel
    Friend WithEvents palSize_Main As System.Windows.Forms.Panel
    Friend WithEvents btnSize_ImageSize As System.Windows.Forms.Button
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, and setting it outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException. Any code that copies a computed size into nudSize_CanvasWidth
    ''' or nudSize_CanvasHeight must clamp the value first.
    ''' </summary>
    Friend WithEvents nudSize_CanvasWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudSize_CanvasHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbSize_CanvasSizeAnchor As System.Windows.Forms.Label
    Friend WithEvents lblExposure_BrightnessDemo As System.Windows.Forms.Label
    Friend WithEvents dibSize_Anchor As ComLib.DirectionButtons
    Friend WithEvents lblEnhance_NoiseDemo As System.Windows.Forms.Label
    Friend WithEvents btnSize_CanvasSize As System.Windows.Forms.Button
    Friend WithEvents lblSize_CanvasSizeHeight As System.Windows.Forms.Label
    Friend WithEvents lblSize_CanvasSizeWidth As System.Windows.Forms.Label
    Friend WithEvents chkSize_CanvasSize_LockAspectRatio As System.Windows.Forms.CheckBox
    Friend WithEvents grbSize_Canvas_NewSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblgeSize_Canvas_WArrow As System.Windows.Forms.Label
    Friend WithEvents lblSize_CanvasSize_CurrentHeight As System.Windows.Forms.Label
    Friend WithEvents lblSize_CanvasSize_CurrentWidth As System.Windows.Forms.Label
    Friend WithEvents lblgeSize_Canvas_HArrow As System.Windows.Forms.Label
    Friend WithEvents grbSize_Canvas_CurrentSize As System.Windows.Forms.GroupBox
    Friend WithEvents meiAdj_Sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents tabSize_ImageSize As System.Windows.Forms.TabPage
    Friend WithEvents lblEnhance_SharpDemo As System.Windows.Forms.Label
    Friend WithEvents lblSize_CanvasSizeTitle As System.Windows.Forms.Label
    Friend WithEvents grbSize_CanvasSize As System.Windows.Forms.GroupBox
    Friend WithEvents chkSize_ImageSize_LockAspectRatio As System.Windows.Forms.CheckBox
    Friend WithEvents lblSize_Image_WArrow As System.Windows.Forms.Label
    Friend WithEvents lblgeSize_Image_HArrow As System.Windows.Forms.Label
    Friend WithEvents grbSize_OriginalSize As System.Windows.Forms.GroupBox
    Friend WithEvents grbSize_NewSize As System.Windows.Forms.GroupBox
    Friend WithEvents lblSize_ImageSizeTitle As System.Windows.Forms.Label
    Friend WithEvents lblSize_ImageSize_CurrentWidth As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and ContextMenu are the older Windows Forms menu classes. Their entries are
    ''' MenuItem objects, which raise Click and Popup, not the ToolStrip events.
    ''' </summary>
    Friend WithEvents mamMain As System.Windows.Forms.MainMenu
    Friend WithEvents lblSize_ImageSize_CurrentHeight As System.Windows.Forms.Label
    Friend WithEvents lblSize_MainTitle As System.Windows.Forms.Label
    Friend WithEvents grbExposure_Contrast As System.Windows.Forms.GroupBox
    Friend WithEvents meiFileList_OpenFolder As ComLib.CustomControl.IconMenuItem
    Friend WithEvents lblExposure_ContrastDemo As System.Windows.Forms.Label
    Friend WithEvents meiFileList_OpenFiles As ComLib.CustomControl.IconMenuItem
    Friend WithEvents lblExposure_ContrastHeader As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Flip As System.Windows.Forms.MenuItem
    Friend WithEvents lblTabExposure_ContrastZero As System.Windows.Forms.Label
    Friend WithEvents meiView_ZoomOut As System.Windows.Forms.MenuItem
    Friend WithEvents lblExposure_ContrastTitle As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Flip_Vertical As System.Windows.Forms.MenuItem
    Friend WithEvents lblExposure_Contrast As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Flip_Horizontal As System.Windows.Forms.MenuItem
    Friend WithEvents lblExposure_ContrastDummy1 As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Rotate180 As System.Windows.Forms.MenuItem
    Friend WithEvents lblTabExposure_ContrastHigh As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Rotate90CCW As System.Windows.Forms.MenuItem
    Friend WithEvents lblTabExposure_ContrastLow As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Rotate90CW As System.Windows.Forms.MenuItem
    Friend WithEvents lblExposure_ContrastDummy2 As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Rotate As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Six redo items (meiRedo_1 to meiRedo_6) are declared, against fourteen undo items (meiUndo_1
    ''' to meiUndo_14) further down. ctmRedo and ctmUndo are the context menus named for each list.
    ''' Showing more history entries than these counts needs more items.
    ''' </summary>
    Friend WithEvents meiRedo_6 As System.Windows.Forms.MenuItem
    Friend WithEvents meiHelp_About As System.Windows.Forms.MenuItem
    Friend WithEvents trbTabExposure_Contrast As System.Windows.Forms.TrackBar
    Friend WithEvents meiRedo_5 As System.Windows.Forms.MenuItem
    Friend WithEvents meiRedo_4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiRedo_3 As System.Windows.Forms.MenuItem
    Friend WithEvents meiRedo_2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiRedo_1 As System.Windows.Forms.MenuItem
    Friend WithEvents ctmRedo As System.Windows.Forms.ContextMenu
    Friend WithEvents meiUndo_14 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_13 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_12 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_11 As System.Windows.Forms.MenuItem
    Friend WithEvents meiHelp_Index As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_10 As System.Windows.Forms.MenuItem
    Friend WithEvents tabExposure_Contrast As System.Windows.Forms.TabPage
    Friend WithEvents meiUndo_9 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_8 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_7 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_6 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_5 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_3 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiUndo_1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiHelp_Content As System.Windows.Forms.MenuItem
    Friend WithEvents ctmUndo As System.Windows.Forms.ContextMenu
    Friend WithEvents meiEdit_Redo As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_CloseAll As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_Undo As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' tbbMain_* are ToolBarButton objects of the older ToolBar control. A ToolBarButton has no
    ''' Click event of its own: the owning ToolBar raises one ButtonClick event for all its buttons,
    ''' and the handler must tell them apart from the event arguments.
    ''' </summary>
    Friend WithEvents tbbMain_AutoFix As System.Windows.Forms.ToolBarButton
    Friend WithEvents lblTabExposure_Title As System.Windows.Forms.Label
    Friend WithEvents palLeftMain_EditMode_Exposure As System.Windows.Forms.Panel
    Friend WithEvents imlTabControl As System.Windows.Forms.ImageList
    Friend WithEvents palLeftMain_EditMode As System.Windows.Forms.Panel
    Friend WithEvents palLeftMain_FileList As System.Windows.Forms.Panel
    Friend WithEvents tbbMain_SlideShow As System.Windows.Forms.ToolBarButton
    Friend WithEvents meiHelp As System.Windows.Forms.MenuItem
    Friend WithEvents imlFileListViewLargeThumbnail As System.Windows.Forms.ImageList
    Friend WithEvents sbpMainPanelInfoMsg As System.Windows.Forms.StatusBarPanel
    Friend WithEvents meiFileControl_CloseAll As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' In the status bar, sbpMainPanelProgressBar is a ComLib ProgressPanel and stbMain is a ComLib
    ''' ProgressStatusBar. The info, color, location, filename and size panels are standard
    ''' StatusBarPanel objects.
    ''' </summary>
    Friend WithEvents sbpMainPanelProgressBar As ComLib.CustomControl.ProgressPanel
    Friend WithEvents sbpMainPanelColor As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMainPanelLocation As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sbpMainPanelFilename As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' A Splitter resizes the docked control that comes just before it in docking order. Reordering
    ''' the docked panels around splLeftRight1 therefore changes which panel it resizes.
    ''' </summary>
    Friend WithEvents splLeftRight1 As System.Windows.Forms.Splitter
    Friend WithEvents stbMain As ComLib.CustomControl.ProgressStatusBar
    Friend WithEvents lblTopMain_Separater2 As System.Windows.Forms.Label
    Friend WithEvents lblTopMain_Separater1 As System.Windows.Forms.Label
    Friend WithEvents meiTools_AutoFix As System.Windows.Forms.MenuItem
    Friend WithEvents tbbMain_Save As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMain_Open As System.Windows.Forms.ToolBarButton
    Friend WithEvents palRightMain As System.Windows.Forms.Panel
    Friend WithEvents lblExposure_AutoExposure_Title As System.Windows.Forms.Label
    Friend WithEvents palLeftMain As System.Windows.Forms.Panel
    Friend WithEvents palMain As System.Windows.Forms.Panel
    Friend WithEvents lblSize_ImageSizeHeight As System.Windows.Forms.Label
    Friend WithEvents lblSize_ImageSizeWidth As System.Windows.Forms.Label
    ''' <summary>
    ''' Unless DropDownStyle is DropDownList, the Text of cobSize_ImageHeight and cobSize_ImageWidth
    ''' can hold typed input that is not a number. Reading a size from these boxes needs a parse
    ''' that can fail, unlike the NumericUpDown fields.
    ''' </summary>
    Friend WithEvents cobSize_ImageHeight As System.Windows.Forms.ComboBox
    Friend WithEvents cobSize_ImageWidth As System.Windows.Forms.ComboBox
    Friend WithEvents meiTools_Rename As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' An ImageList stretches every image added to it to its ImageSize. Thumbnails put into
    ''' imlImage, imlFileListViewLargeThumbnail or the private imlDemo field are shown at that size,
    ''' whatever their source dimensions.
    ''' </summary>
    Friend WithEvents imlImage As System.Windows.Forms.ImageList
    Friend WithEvents nudDecorate_Logo_ScaleFactor_Percentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblEffect_SoftLens_Dummy1 As System.Windows.Forms.Label
    Friend WithEvents lsbLogoImage As ComLib.CustomControl.LogoImageListBox
    Friend WithEvents lblTabLCLogoScaleFactor As System.Windows.Forms.Label
    Friend WithEvents lblTabLCLogoScaleFactor_Percentage As System.Windows.Forms.Label
    Friend WithEvents meiTools_SlideShow As System.Windows.Forms.MenuItem
    Friend WithEvents lblEffect_SoftLens_Dummy2 As System.Windows.Forms.Label
    Friend WithEvents meiTools As System.Windows.Forms.MenuItem
    Friend WithEvents grbDecorate_Caption_Location As System.Windows.Forms.GroupBox
    Friend WithEvents btnDecorate_Caption_OK As System.Windows.Forms.Button
    Friend WithEvents lblEffect_Title As System.Windows.Forms.Label
    Friend WithEvents meiAdj_AutoFix As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile As System.Windows.Forms.MenuItem
    Friend WithEvents palDecorate_Caption_Apply As System.Windows.Forms.Panel
    Friend WithEvents meiAdj_Decorate As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_OpenFile As System.Windows.Forms.MenuItem
    Friend WithEvents lblDecorate_Caption_Orientation As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Size As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_OpenFolder As System.Windows.Forms.MenuItem
    Friend WithEvents lblDecorate_Caption_YOffset As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Effect As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_SaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents lblDecorate_Caption_XOffset As System.Windows.Forms.Label
    Friend WithEvents meiAdj_Enhancement As System.Windows.Forms.MenuItem
    Friend WithEvents meiAdj_Color As System.Windows.Forms.MenuItem
    Friend WithEvents lblDecorate_Caption_Position As System.Windows.Forms.Label
    Friend WithEvents meiFile_Revert As System.Windows.Forms.MenuItem
    Friend WithEvents meiAdj_Exposure As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Property As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Close As System.Windows.Forms.MenuItem
    Friend WithEvents meiAdj As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Histogram As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Sep1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Thirteen magnify items are declared, named for 12, 25, 50, 75, 100, 125, 150, 200, 400, 800,
    ''' 1600, 3200 and 6400. Beside them are meiView_ActualSize, meiView_FitToWin, meiView_ZoomIn
    ''' and meiView_ZoomOut.
    ''' </summary>
    Friend WithEvents meiView_Magnify_6400 As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Setting As System.Windows.Forms.MenuItem
    Friend WithEvents grbEffect_SlimUp As System.Windows.Forms.GroupBox
    Friend WithEvents meiFile_Sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents tabEffect_SlimUp As System.Windows.Forms.TabPage
    ''' <summary>
    ''' addFolderBrowser is a WithEvents field, while dlgAddFile is a plain private OpenFileDialog
    ''' field declared with the other state. Handles clauses can bind only to the first.
    ''' </summary>
    Friend WithEvents addFolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents meiTools_PrintPhotos As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_3200 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents meiFreeCrop_Apply As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_RecentFiles As System.Windows.Forms.MenuItem
    Friend WithEvents ctmFreeCrop As System.Windows.Forms.ContextMenu
    Friend WithEvents sbpMainPanelSize As System.Windows.Forms.StatusBarPanel
    Friend WithEvents lblDecorate_FrameDemo As System.Windows.Forms.Label
    Friend WithEvents meiTools_ThumbnailIndex As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Sep3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblEffect_MagicMirror_Text1 As System.Windows.Forms.Label
    Friend WithEvents cobEffect_MagicMirror As System.Windows.Forms.ComboBox
    Friend WithEvents meiView_Magnify_1600 As System.Windows.Forms.MenuItem
    Friend WithEvents lblEffect_MagicMirror_Desc As System.Windows.Forms.Label
    Friend WithEvents lblEffect_MagicMirror_Title As System.Windows.Forms.Label
    Friend WithEvents lblEffect_MagicMirror_Demo As System.Windows.Forms.Label
    Friend WithEvents grbEffect_MagicMirror As System.Windows.Forms.GroupBox
    Friend WithEvents tabEffect_MagicMirror As System.Windows.Forms.TabPage
    Friend WithEvents meiTools_Sep1 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' RadioButtons placed in the same container with AutoCheck on uncheck each other
    ''' automatically. The three rabSize_Rotate size-mode choices depend on sharing one parent for
    ''' this.
    ''' </summary>
    Friend WithEvents rabSize_Rotate_TrimSpace As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_Rotate_FitImage As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_Rotate_OrgSize As System.Windows.Forms.RadioButton
    Friend WithEvents grbSize_Rotate_SizeMode As System.Windows.Forms.GroupBox
    Friend WithEvents grbSize_Rotation As System.Windows.Forms.GroupBox
    Friend WithEvents meiFile_Exit As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_800 As System.Windows.Forms.MenuItem
    Friend WithEvents tabSize_FreeCrop As System.Windows.Forms.TabPage
    Friend WithEvents lblSize_FreeCropTxt As System.Windows.Forms.Label
    Friend WithEvents lblSize_RotateDummy3 As System.Windows.Forms.Label
    Friend WithEvents lblSize_RotateDummy2 As System.Windows.Forms.Label
    Friend WithEvents lblSize_RotateDummy1 As System.Windows.Forms.Label
    Friend WithEvents lblSize_RotateDummy4 As System.Windows.Forms.Label
    Friend WithEvents meiFile_Show As System.Windows.Forms.MenuItem
    Friend WithEvents lblSize_FreeCropTitle As System.Windows.Forms.Label
    Friend WithEvents lblSize_RotateIcon As System.Windows.Forms.Label
    Friend WithEvents nudSize_RotateDegree As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' trbSize_RotateDegree.Value is an Integer and nudSize_RotateDegree.Value is a Decimal, so
    ''' keeping the two in step needs a conversion each way. Setting a TrackBar Value outside
    ''' Minimum..Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents trbSize_RotateDegree As System.Windows.Forms.TrackBar
    Friend WithEvents btnSize_Rotate As System.Windows.Forms.Button
    Friend WithEvents meiView_Magnify_400 As System.Windows.Forms.MenuItem
    Friend WithEvents lblSize_RotateTitle As System.Windows.Forms.Label
    Friend WithEvents meiView As System.Windows.Forms.MenuItem
    Friend WithEvents grbSize_Rotate As System.Windows.Forms.GroupBox
    Friend WithEvents grbSize_FreeCrop As System.Windows.Forms.GroupBox
    Friend WithEvents tabSize_Rotate As System.Windows.Forms.TabPage
    Friend WithEvents meiView_FullScreenDisplay As System.Windows.Forms.MenuItem
    Friend WithEvents btnHidden_FullScreen As System.Windows.Forms.Button
    Friend WithEvents meiFile_ColNum As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Statusbar As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_ImageToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_LargeIconToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_200 As System.Windows.Forms.MenuItem
    Friend WithEvents btnDecorate_Frame_OK As System.Windows.Forms.Button
    Friend WithEvents palDecorate_Frame_Bottom As System.Windows.Forms.Panel
    Friend WithEvents meiView_ZoomIn As System.Windows.Forms.MenuItem
    Friend WithEvents lsbFrameImage As ComLib.CustomControl.LogoImageListBox
    Friend WithEvents grbDecorate_Frame As System.Windows.Forms.GroupBox
    Friend WithEvents meiEdit_Sep4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_CopyFiles As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Five column-count items (meiFile_1Col to meiFile_5Col) are declared for the File menu. The
    ''' file-control context menu has only three (meiFileControl_1Col to meiFileControl_3Col).
    ''' </summary>
    Friend WithEvents meiFile_1Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_150 As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_ActualSize As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_2Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_3Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_125 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_4Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_5Col As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Five recent-file menu items are declared; recentFileArray holds the matching list of paths.
    ''' </summary>
    Friend WithEvents meiFile_RecentFile1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_RecentFile2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_RecentFile3 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_RecentFile4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_RecentFile5 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Sep4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Sep3 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' AxMediaPlayer is an AxHost wrapper around an ActiveX control. Creating it works only where
    ''' that COM control is registered on the machine. systemHasMediaPlayer and isMediaPlayerUsing
    ''' are ordinary Booleans that start as False.
    ''' </summary>
    Friend WithEvents myMediaPlayer As AxMediaPlayer.AxMediaPlayer
    Friend WithEvents ctmSharingLarge As System.Windows.Forms.ContextMenu
    Friend WithEvents meiSharingLarge_Wallpaper As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiView_Magnify_100 As System.Windows.Forms.MenuItem
    Friend WithEvents meiSharingLarge_WebAlbum As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiSharingLarge_PrintIndex As ComLib.CustomControl.IconMenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents tbbMain_Close As System.Windows.Forms.ToolBarButton
    Friend WithEvents meiTools_Wallpaper As System.Windows.Forms.MenuItem
    Friend WithEvents imlTabBar As System.Windows.Forms.ImageList
    Friend WithEvents meiTools_WebAlbum As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Sep4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Property As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Histogram As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_ZoomIn As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_75 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_ZoomOut As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Save As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_SaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Close As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Properties As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Histogram As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Inverse As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Revert As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Wallpaper As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_AutoFix As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_50 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_Sep3 As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_SelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_SortAsc As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_SortDec As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Eight sort items are declared: ascending and descending for filename, size, dimension and
    ''' date. These match the four cohImageList column headers and the four sort-order Booleans.
    ''' </summary>
    Friend WithEvents meiFileControl_SortAsc_Filename As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortAsc_Size As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortAsc_Dimension As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortAsc_Date As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortDec_Filename As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortDec_Size As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortDec_Dimension As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_SortDec_Date As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_25 As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_Inverse As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_Sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_Sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_ColNum As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_1Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_2Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_3Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify_12 As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Magnify As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_FitToWin As System.Windows.Forms.MenuItem
#End Region

#Region "Variables"
    ''' <summary>
    ''' The event's type is the interface's _WndProc delegate. Declaring it with Implements makes it
    ''' the form's WndProc2 member, so code that holds the form only as an ISingleInstanceForm can
    ''' still subscribe to it.
    ''' </summary>
    Public Event WndProc2 As PhotoRiteMain.SingleInstance.ISingleInstanceForm._WndProc Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm.WndProc2

    ''' <summary>
    ''' The IContainer holds components that must be disposed with the form. It is Nothing until
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private initFinished As Boolean
    ''' <summary>
    ''' These are Microsoft.VisualBasic.Collection objects. Their indexes start at 1, Item(0)
    ''' throws, string keys compare without regard to letter case, and removing an item shifts the
    ''' index of every item after it.
    ''' </summary>
    Private undoHistCollection As Collection
    Private redoHistCollection As Collection
    ''' <summary>
    ''' ArrayList stores elements as Object, so each element read from printingThumbnailList needs a
    ''' cast back to its real type.
    ''' </summary>
    Private printingThumbnailList As ArrayList
    Private forceSelectListviewItem As ComLib.Toolkit.MyListViewItem
    Private exif As ComLib.Toolkit.Exif
    Private noEXIFBitmap As Bitmap
    ''' <summary>
    ''' Despite their constant-style names, MY_PICTURES_FOLDER, APPLICATION_DIR, SHARED_DIR,
    ''' SHARED_PHOTORITE_DIRNAME and AUTOFIX_EXPORT_DIR are ordinary String fields. They are Nothing
    ''' until assigned and can change at run time.
    ''' </summary>
    Private MY_PICTURES_FOLDER As String
    ''' <summary>
    ''' Bitmap holds an unmanaged GDI+ image and implements IDisposable. Replacing
    ''' currentDisplayImage or noEXIFBitmap without calling Dispose keeps the old image's memory
    ''' until finalization. A Bitmap constructed from a file path also keeps that file locked while
    ''' it lives.
    ''' </summary>
    Private currentDisplayImage As Bitmap
    Private currentImageInfo As ComLib.Toolkit.ImageInfo
    ''' <summary>
    ''' historyListIndex starts at 0. That value is not a valid index into a
    ''' Microsoft.VisualBasic.Collection, whose first item is 1.
    ''' </summary>
    Private historyListIndex As Integer
    Private APPLICATION_DIR As String
    Private SHARED_DIR As String
    Private SHARED_PHOTORITE_DIRNAME As String
    ''' <summary>
    ''' watermarkStyle and logoStyle (declared further down) are two separate fields of the same
    ''' LogoStyle type. captionStyle uses CaptionStyle.
    ''' </summary>
    Private watermarkStyle As ComLib.Toolkit.LogoStyle
    Private lastWatermarkImageIndexName As String
    Private lastWatermarkImageDirectory As String
    Private WebUpload_AddWatermark As Boolean
    Private WebUpload_SortFormat As Integer
    Private WebUpload_NoCaption As Boolean
    ''' <summary>
    ''' The array is declared without bounds, so it is Nothing until a ReDim or an assignment.
    ''' UBound or indexing before then throws.
    ''' </summary>
    Private recentFileArray() As String
    Private lastSaveFileDirectory As String
    Private dlgAddFile As OpenFileDialog
    Private lastAddFileDirectory As String
    Private lastSaveClipboardImageDirectory As String
    Private lastAddFolder As String
    Private exifDialog As MetaDataDialog
    Private histDialog As HistogramDialog
    Private AUTOFIX_EXPORT_DIR As String
    Private CUSTOM_SETTING_SetImageToolbarUIEnable As Boolean
    Private imageTypeIcon As Bitmap
    Private imageTypeErrorIcon As Bitmap
    Private mediaTypeIcon As Bitmap
    ''' <summary>
    ''' imlDemo is a plain private ImageList, not one of the WithEvents components, so it has no
    ''' designer-declared event bindings.
    ''' </summary>
    Private imlDemo As ImageList
    ''' <summary>
    ''' The Setting_ fields hold option values. Until assigned, the Booleans are False and
    ''' Setting_SlideShow_Time and the Integer settings are 0.
    ''' </summary>
    Private Setting_SlideShow_Time As Single
    Private Setting_SlideShow_Loop As Boolean
    Private Setting_ImageSize_Algorithm As Integer
    Private Setting_ZoomIn_Method As Integer
    Private Setting_ImageSize_AutoSharp As Boolean
    Private Setting_SaveImage_JPEGQuality As Integer
    Private Setting_SaveImage_Overwrite As Boolean
    Private Setting_UI_ShowStatusBar As Boolean
    Private Setting_UI_ShowImageToolbar As Boolean
    Private Setting_UI_ShowLargeIconToolbar As Boolean
    Private Setting_File_SubDir As Boolean
    Private Setting_UI_ShowShortcutTab As Boolean
    ''' <summary>
    ''' The Rename_ fields hold options for renaming files: flags for prefix, suffix and numbering,
    ''' the prefix and suffix strings, a digit count, a start value and an ordering code. All start
    ''' empty, zero or False.
    ''' </summary>
    Private Rename_NeedPrefix As Boolean
    Private Rename_NeedSuffix As Boolean
    Private Rename_Prefix As String
    Private Rename_Suffix As String
    Private Rename_NeedNumbering As Boolean
    Private Rename_DigitNum As Integer
    Private Rename_StartValue As Integer
    Private Rename_Ordering As Integer
    Private Registration_SerialNo As String
    Private Registration_RefererID As String
    Private Registration_Name As String
    Private Registration_Email As String
    Private Registration_RegCode As String
    Private WebAlbum_Title As String
    Private WebAlbum_Footer As String
    Private WebAlbum_ExportDir As String
    Private WebAlbum_Bg As Integer
    Private WebAlbum_Quality As Integer
    Private WebAlbum_Size As Integer
    ''' <summary>
    ''' The three BatchResize_ *Index fields are Integers that start at 0. They are not tied to any
    ''' control's SelectedIndex until code copies them across.
    ''' </summary>
    Private BatchResize_WidthIndex As Integer
    Private BatchResize_HeightIndex As Integer
    Private BatchResize_OptionIndex As Integer
    Private BatchResize_AutoFit As Boolean
    Private BatchResize_OutputDir As String
    Private BatchResize_OutputAnotherDir As Boolean
    ''' <summary>
    ''' Color is a Structure, so BatchAddDate_color starts as Color.Empty, not as a visible color
    ''' such as black. BatchAddDate_date starts at Date's default, DateTime.MinValue.
    ''' </summary>
    Private BatchAddDate_color As Color
    Private BatchAddDate_timecheck As Boolean
    Private BatchAddDate_datecheck As Boolean
    Private BatchAddDate_date As Date
    Private BatchAddDate_OutputDir As String
    Private BatchAddDate_DateFormat As Integer
    ''' <summary>
    ''' VB names are case-insensitive. batchAddDate_ApplyAll refers to the same field whether
    ''' written with a lower- or upper-case b, and no second field differing only in case could be
    ''' declared.
    ''' </summary>
    Private batchAddDate_ApplyAll As Boolean
    Private BatchAddDate_OutputAnotherDir As Boolean
    ''' <summary>
    ''' The BatchAddWatermark_ fields hold options for the batch watermark run: the source file
    ''' name, image directory, orientation, transparency, scale, position and X/Y offsets as
    ''' Integers, plus an output directory and a flag for writing to another directory.
    ''' </summary>
    Private BatchAddWatermark_FileName As String
    Private BatchAddWatermark_ImageDir As String
    Private BatchAddWatermark_Orientation As Integer
    Private BatchAddWatermark_Transparency As Integer
    Private BatchAddWatermark_Scale As Integer
    Private BatchAddWatermark_Position As Integer
    Private BatchAddWatermark_OffsetX As Integer
    Private BatchAddWatermark_OffsetY As Integer
    Private BatchAddWatermark_OutputDir As String
    Private BatchAddWatermark_OutputAnotherDir As Boolean
    ''' <summary>
    ''' Like the other batch groups, the rotate/flip, acquire, index-image, copy and move groups
    ''' each pair an output directory String with further options. All start as Nothing, 0 or False.
    ''' </summary>
    Private BatchRotateFlip_OutputDir As String
    Private BatchRotateFlip_OutputAnotherDir As Boolean
    Private AcquirePhoto_OutputDir As String
    Private AcquirePhoto_FilenamePrefix As String
    Private IndexImage_OutputDir As String
    Private IndexImage_FilenamePrefix As String
    Private IndexImage_ImageSize As Integer
    Private IndexImage_ThumbnailSize As Integer
    Private IndexImage_Portrait As Boolean
    Private CopyFiles_OutputDir As String
    Private CopyFiles_UpdateFileList As Boolean
    Private MoveFiles_OutputDir As String
    Private systemHasMediaPlayer As Boolean
    Private logoImageFolderName As String
    Private frameImageFolderName As String
    ''' <summary>
    ''' Two title strings are held, one each for the registered and unregistered states named in the
    ''' fields; both are Nothing until assigned.
    ''' </summary>
    Private appTitleRegistered As String
    Private appTitleUnregistered As String
    Private volumeMonitor As Calrenix.PhotoRite.Toolkit.DeviceMonitorManager.DeviceVolumeMonitor
    ''' <summary>
    ''' Point is a Structure, so both points start at (0,0). A rectangle built directly from them
    ''' can have a negative size. For example, start (100,80) and end (40,30) give a width of 40-100
    ''' = -60 and a height of 30-80 = -50.
    ''' </summary>
    Private rubberBandStartPoint As Point
    Private rubberBandEndPoint As Point
    ''' <summary>
    ''' Cursor implements IDisposable and wraps a system cursor handle. Six red-eye cursors are
    ''' declared, named for 20, 30, 60, 100, 150 and 200.
    ''' </summary>
    Private zoomCursor As Cursor
    Private handUpCursor As Cursor
    Private handDownCursor As Cursor
    Private redEye20Cursor As Cursor
    Private redEye30Cursor As Cursor
    Private redEye60Cursor As Cursor
    Private redEye100Cursor As Cursor
    Private redEye150Cursor As Cursor
    Private redEye200Cursor As Cursor
    Private targetCursor As Cursor
    ''' <summary>
    ''' The small thumbnail is 40x30, a 4:3 ratio (1.333).
    ''' </summary>
    Private Const smallThumbnailW As Integer = 40
    Private Const smallThumbnailH As Integer = 30
    ''' <summary>
    ''' The large thumbnail is 105x81, a ratio of about 1.296, so it is not 4:3. A 4:3 image scaled
    ''' to 105 wide would be 78.75 high and leave a few pixels of space in an 81-pixel cell.
    ''' </summary>
    Private Const largeThumbnailW As Integer = 105
    Private Const largeThumbnailH As Integer = 81
    ''' <summary>
    ''' FILE_LIST_PANEL_WIDTH and CROPSIZE_PANEL_WIDTH are both 150, and FUNCTION_PANEL_WIDTH is
    ''' 217. Being Const, they are compiled into every place that uses them.
    ''' </summary>
    Private Const FILE_LIST_PANEL_WIDTH As Integer = 150
    Private Const FUNCTION_PANEL_WIDTH As Integer = 217
    Private Const CROPSIZE_PANEL_WIDTH As Integer = 150
    Private currentFileListWidth As Integer
    ''' <summary>
    ''' zoomFactorScale is declared without bounds, so indexing it with zoomFactorIndex throws a
    ''' NullReferenceException until the array is assigned. zoomFactorIndex starts at 0.
    ''' </summary>
    Private zoomFactorIndex As Integer
    Private zoomFactorScale() As Double
    Private zoomFactor As Double
    ''' <summary>
    ''' The four sort-order Booleans start False, one for each of the filename, size, dimension and
    ''' date columns.
    ''' </summary>
    Private SorterObject As ComLib.Toolkit.ListViewSorter
    Private fileNameSortOrder As Boolean
    Private fileSizeSortOrder As Boolean
    Private imageSizeSortOrder As Boolean
    Private dateSortOrder As Boolean
    ''' <summary>
    ''' LVM_FIRST is 4096 (hex 1000), the base of the Win32 list-view messages.
    ''' </summary>
    Public Const LVM_FIRST As Integer = 4096
    ''' <summary>
    ''' 4149 is LVM_FIRST + 53, the list-view icon-spacing message. Its lParam packs the horizontal
    ''' spacing in the low 16 bits and the vertical spacing in the high 16 bits. For example, 120 by
    ''' 100 gives 100*65536 + 120 = 6553720. The return value packs the previous spacing the same
    ''' way.
    ''' </summary>
    Public Const LVM_SETICONSPACING As Integer = 4149
    ''' <summary>
    ''' Hashtable uses each key's own Equals and GetHashCode. If file paths are used as keys, two
    ''' spellings of one path that differ only in letter case count as separate entries. Adding a
    ''' key that is already present throws ArgumentException.
    ''' </summary>
    Private OpenedFilePathHashtable As Hashtable
    Private ToBeOpenedFilesHashtable As Hashtable
    ''' <summary>
    ''' SolidBrush and Pen wrap GDI+ objects and implement IDisposable. These two fields keep theirs
    ''' alive for the form's lifetime instead of creating a new one for each thumbnail drawn.
    ''' </summary>
    Private thumbnailShadowBrush As SolidBrush
    Private thumbnailBorderPen As Pen
    ''' <summary>
    ''' Each of these fields holds an instance of the type declared beside it and is Nothing until
    ''' assigned. addFileCanWork, processingFileNum and IsAddingFileNow start as False, 0 and False.
    ''' </summary>
    Private SLVI As SelectListViewItem
    Private AFLV As AddFileToListView
    Private UPB As UpdateProgressBar
    Private SAF As StartAddFile
    Private EAF As EndAddFile
    Private addFileCanWork As Boolean
    Private processingFileNum As Integer
    Private IsAddingFileNow As Boolean
    Private AFTH As AddFileThreadHandler
    ''' <summary>
    ''' The width, height and Point location together describe a window's bounds, so all three are
    ''' needed to put a window back where it was. FullScreenDisplay_IsFullScreenNow starts False.
    ''' </summary>
    Private FullScreenDisplay_Backup_WindowWidth As Integer
    Private FullScreenDisplay_Backup_WindowHeight As Integer
    Private FullScreenDisplay_Backup_WindowLocation As Point
    Private FullScreenDisplay_IsFullScreenNow As Boolean
    ''' <summary>
    ''' The image panel's action while the image toolbar's tool is put aside.
    ''' </summary>
    Private savedImageToolAction As ComLib.CustomControl.PCImagePanel.PictureBoxActionType
    Private lastSelectedImageFilepath As String
    ''' <summary>
    ''' A Boolean flag that starts False. It is declared next to lastSelectedImageFilepath, which is
    ''' Nothing until assigned.
    ''' </summary>
    Private disableLsvImageFileSelectedOneIndexEvent As Boolean
    Private isMediaPlayerUsing As Boolean
    ''' <summary>
    ''' lastDisplayTab and currentDisplayingTabPage share the displayWhichTabPage type, so one can
    ''' be copied into the other directly.
    ''' </summary>
    Private lastDisplayTab As displayWhichTabPage
    Private currentDisplayingTabPage As displayWhichTabPage
    ''' <summary>
    ''' Five pairs follow, for brightness, saturation, sharpness, contrast and soft lens. Each pair
    ''' is a Scrolled Boolean that starts False and a last TrackBar value that starts at 0.
    ''' </summary>
    Private tabExposure_BrightnessScrolled As Boolean
    Private tabExposure_BrightnessLastTrackbarValue As Integer
    Private tabColor_SaturationScrolled As Boolean
    Private tabColor_SaturationLastTrackbarValue As Integer
    Private tabEnhance_SharpScrolled As Boolean
    Private tabEnhance_SharpLastTrackbarValue As Integer
    Private tabExposure_ContrastScrolled As Boolean
    Private tabExposure_ContrastLastTrackbarValue As Integer
    Private tabEffect_SoftLensEffectScrolled As Boolean
    Private tabEffect_SoftLensEffectLastTrackbarValue As Integer
    ''' <summary>
    ''' enableMagicMirrorComboBox starts False, like every Boolean field here.
    ''' </summary>
    Private enableMagicMirrorComboBox As Boolean
    ''' <summary>
    ''' Four Boolean flags, named for the image width and height and the canvas width and height,
    ''' each start False.
    ''' </summary>
    Private EditingWidth As Boolean
    Private EditingHeight As Boolean
    Private EditingCanvasWidth As Boolean
    Private EditingCanvasHeight As Boolean
    Private lastFrameImageDirectory As String
    Private logoStyle As ComLib.Toolkit.LogoStyle
    Private lastLogoImageDirectory As String
    Private captionStyle As ComLib.Toolkit.CaptionStyle
    Private dropShadowDlg As DropShadowMoreDlg
    ''' <summary>
    ''' The login name and password are held as ordinary Strings in memory for the form's lifetime,
    ''' and WebAlbum_LoginRememberMe starts False.
    ''' </summary>
    Private WebAlbum_LoginName As String
    Private WebAlbum_LoginPassword As String
    Private WebAlbum_LoginRememberMe As Boolean
    Private WebUpload_SortAscending As Boolean
    Private WebUpload_AutoRotate As Boolean
    ''' <summary>
    ''' A CookieContainer keeps cookies by domain. Assigning the same container to the
    ''' CookieContainer property of successive HttpWebRequest objects carries cookies from one
    ''' response into later requests. With the property left Nothing, an HttpWebRequest keeps no
    ''' cookies.
    ''' </summary>
    Private cookies As System.Net.CookieContainer

    ''' <summary>
    ''' Declare Auto lets the runtime choose the ANSI or Unicode entry point of user32's
    ''' SendMessage. The call is synchronous: it returns only after the target window's procedure
    ''' has handled the message. Passing a control's Handle creates that control's window if it does
    ''' not exist yet.
    ''' </summary>
    Private Declare Auto Function SendMessage Lib "user32" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
#End Region

End Class

Option Strict Off
Option Explicit On
Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        ' Required for Windows Form Designer support
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        Me.tbrMain = New System.Windows.Forms.ToolBar
        Me.tbbMain_Open = New System.Windows.Forms.ToolBarButton
        Me.ctmFileListOpen = New System.Windows.Forms.ContextMenu
        Me.meiFileList_OpenFiles = New ComLib.CustomControl.IconMenuItem
        Me.meiFileList_OpenFolder = New ComLib.CustomControl.IconMenuItem
        Me.meiFileList_Acquire = New ComLib.CustomControl.IconMenuItem
        Me.tbbMain_Save = New System.Windows.Forms.ToolBarButton
        Me.ctmFileListSaveFile = New System.Windows.Forms.ContextMenu
        Me.meiFileList_Save = New ComLib.CustomControl.IconMenuItem
        Me.meiFileList_SaveAs = New ComLib.CustomControl.IconMenuItem
        Me.tbbMain_Close = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_FileList = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_Sep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_AutoFix = New System.Windows.Forms.ToolBarButton
        Me.ctmAutoFix = New System.Windows.Forms.ContextMenu
        Me.meiAutoFix_Selected = New ComLib.CustomControl.IconMenuItem
        Me.meiAutoFix_All = New ComLib.CustomControl.IconMenuItem
        Me.tbbMain_Adjustment = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_Tools = New System.Windows.Forms.ToolBarButton
        Me.ctmSharingLarge = New System.Windows.Forms.ContextMenu
        Me.meiSharingLarge_Wallpaper = New ComLib.CustomControl.IconMenuItem
        Me.meiSharingLarge_WebAlbum = New ComLib.CustomControl.IconMenuItem
        Me.meiSharingLarge_PrintIndex = New ComLib.CustomControl.IconMenuItem
        Me.meiSharingLarge_ThumbnailIndex = New ComLib.CustomControl.IconMenuItem
        Me.tbbMain_Sharing = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_Sep2 = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_Gallery = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_SlideShow = New System.Windows.Forms.ToolBarButton
        Me.tbbMain_FullScreen = New System.Windows.Forms.ToolBarButton
        Me.tbMain_Help = New System.Windows.Forms.ToolBarButton
        Me.imlMainToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.palMainToolbar = New System.Windows.Forms.Panel
        Me.mamMain = New System.Windows.Forms.MainMenu
        Me.meiFile = New System.Windows.Forms.MenuItem
        Me.meiFile_OpenFile = New System.Windows.Forms.MenuItem
        Me.meiFile_OpenFolder = New System.Windows.Forms.MenuItem
        Me.meiFile_Close = New System.Windows.Forms.MenuItem
        Me.meiFile_CloseAll = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiFile_Revert = New System.Windows.Forms.MenuItem
        Me.meiFile_Save = New System.Windows.Forms.MenuItem
        Me.meiFile_SaveAs = New System.Windows.Forms.MenuItem
        Me.meiFile_Delete = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiFile_Acquire = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep10 = New System.Windows.Forms.MenuItem
        Me.meiFile_Print = New System.Windows.Forms.MenuItem
        Me.meiFile_PrintIndex = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep9 = New System.Windows.Forms.MenuItem
        Me.meiFile_Show = New System.Windows.Forms.MenuItem
        Me.meiFile_ColNum = New System.Windows.Forms.MenuItem
        Me.meiFile_1Col = New System.Windows.Forms.MenuItem
        Me.meiFile_2Col = New System.Windows.Forms.MenuItem
        Me.meiFile_3Col = New System.Windows.Forms.MenuItem
        Me.meiFile_4Col = New System.Windows.Forms.MenuItem
        Me.meiFile_5Col = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep4 = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFiles = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFile1 = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFile2 = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFile3 = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFile4 = New System.Windows.Forms.MenuItem
        Me.meiFile_RecentFile5 = New System.Windows.Forms.MenuItem
        Me.meiFile_Sep3 = New System.Windows.Forms.MenuItem
        Me.meiFile_Exit = New System.Windows.Forms.MenuItem
        Me.meiEdit = New System.Windows.Forms.MenuItem
        Me.meiEdit_Undo = New System.Windows.Forms.MenuItem
        Me.meiEdit_Redo = New System.Windows.Forms.MenuItem
        Me.meiEdit_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiEdit_ClipboardImage = New System.Windows.Forms.MenuItem
        Me.meiEdit_Sep3 = New System.Windows.Forms.MenuItem
        Me.meiEdit_SelectAll = New System.Windows.Forms.MenuItem
        Me.meiEdit_Inverse = New System.Windows.Forms.MenuItem
        Me.meiEdit_Sep4 = New System.Windows.Forms.MenuItem
        Me.meiEdit_CopyFiles = New System.Windows.Forms.MenuItem
        Me.meiEdit_MoveFiles = New System.Windows.Forms.MenuItem
        Me.meiEdit_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortAsc = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortAsc_Filename = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortAsc_Size = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortAsc_Dimension = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortAsc_Date = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortDec = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortDec_Filename = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortDec_Size = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortDec_Dimension = New System.Windows.Forms.MenuItem
        Me.meiEdit_SortDec_Date = New System.Windows.Forms.MenuItem
        Me.meiView = New System.Windows.Forms.MenuItem
        Me.meiView_ZoomIn = New System.Windows.Forms.MenuItem
        Me.meiView_ZoomOut = New System.Windows.Forms.MenuItem
        Me.meiView_ActualSize = New System.Windows.Forms.MenuItem
        Me.meiView_FitToWin = New System.Windows.Forms.MenuItem
        Me.meiView_FullScreenDisplay = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_12 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_25 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_50 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_75 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_100 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_125 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_150 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_200 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_400 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_800 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_1600 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_3200 = New System.Windows.Forms.MenuItem
        Me.meiView_Magnify_6400 = New System.Windows.Forms.MenuItem
        Me.meiView_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiView_FullScreen = New System.Windows.Forms.MenuItem
        Me.meiView_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiView_LargeIconToolbar = New System.Windows.Forms.MenuItem
        Me.meiView_ImageToolbar = New System.Windows.Forms.MenuItem
        Me.meiView_Statusbar = New System.Windows.Forms.MenuItem
        Me.meiView_ShortcutTab = New System.Windows.Forms.MenuItem
        Me.meiAdj = New System.Windows.Forms.MenuItem
        Me.meiAdj_AutoFix = New System.Windows.Forms.MenuItem
        Me.meiAdj_Exposure = New System.Windows.Forms.MenuItem
        Me.meiAdj_Color = New System.Windows.Forms.MenuItem
        Me.meiAdj_Enhancement = New System.Windows.Forms.MenuItem
        Me.meiAdj_Effect = New System.Windows.Forms.MenuItem
        Me.meiAdj_Size = New System.Windows.Forms.MenuItem
        Me.meiAdj_Decorate = New System.Windows.Forms.MenuItem
        Me.meiAdj_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiAdj_Rotate = New System.Windows.Forms.MenuItem
        Me.meiAdj_Rotate90CW = New System.Windows.Forms.MenuItem
        Me.meiAdj_Rotate90CCW = New System.Windows.Forms.MenuItem
        Me.meiAdj_Rotate180 = New System.Windows.Forms.MenuItem
        Me.meiAdj_RotateAuto = New System.Windows.Forms.MenuItem
        Me.meiAdj_Flip = New System.Windows.Forms.MenuItem
        Me.meiAdj_Flip_Horizontal = New System.Windows.Forms.MenuItem
        Me.meiAdj_Flip_Vertical = New System.Windows.Forms.MenuItem
        Me.meiTools = New System.Windows.Forms.MenuItem
        Me.meiTools_SlideShow = New System.Windows.Forms.MenuItem
        Me.meiTools_Sep4 = New System.Windows.Forms.MenuItem
        Me.meiTools_AutoFix = New System.Windows.Forms.MenuItem
        Me.meiTools_Resize = New System.Windows.Forms.MenuItem
        Me.meiTools_RotateFlip = New System.Windows.Forms.MenuItem
        Me.meiTools_Rename = New System.Windows.Forms.MenuItem
        Me.meiTools_AddDate = New System.Windows.Forms.MenuItem
        Me.meiTools_watermark = New System.Windows.Forms.MenuItem
        Me.meiTools_Sep3 = New System.Windows.Forms.MenuItem
        Me.meiTools_Wallpaper = New System.Windows.Forms.MenuItem
        Me.meiTools_WebAlbum = New System.Windows.Forms.MenuItem
        Me.meiTools_PrintPhotos = New System.Windows.Forms.MenuItem
        Me.meiTools_Print = New System.Windows.Forms.MenuItem
        Me.meiTools_ThumbnailIndex = New System.Windows.Forms.MenuItem
        Me.meiTools_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiTools_Property = New System.Windows.Forms.MenuItem
        Me.meiTools_Histogram = New System.Windows.Forms.MenuItem
        Me.meiTools_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiTools_Setting = New System.Windows.Forms.MenuItem
        Me.meiService = New System.Windows.Forms.MenuItem
        Me.meiService_Registration = New System.Windows.Forms.MenuItem
        Me.meiService_BuyOnline = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.meiService_ChangeLang = New System.Windows.Forms.MenuItem
        Me.meiService_ChangeEng = New System.Windows.Forms.MenuItem
        Me.meiService_ChangeCHT = New System.Windows.Forms.MenuItem
        Me.meiService_ChangeCHS = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.meiService_WebAlbum = New System.Windows.Forms.MenuItem
        Me.meiService_UploadPhotos = New System.Windows.Forms.MenuItem
        Me.meiService_VisitGallery = New System.Windows.Forms.MenuItem
        Me.meiService_Referral = New System.Windows.Forms.MenuItem
        Me.meiService_ReferFriends = New System.Windows.Forms.MenuItem
        Me.meiService_ReferStatus = New System.Windows.Forms.MenuItem
        Me.meiSep3 = New System.Windows.Forms.MenuItem
        Me.meiService_ContactUs = New System.Windows.Forms.MenuItem
        Me.meiHelp = New System.Windows.Forms.MenuItem
        Me.meiHelp_Content = New System.Windows.Forms.MenuItem
        Me.meiHelp_Index = New System.Windows.Forms.MenuItem
        Me.meiHelp_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiHelp_About = New System.Windows.Forms.MenuItem
        Me.lblTopMain_Separater1 = New System.Windows.Forms.Label
        Me.lblTopMain_Separater2 = New System.Windows.Forms.Label
        Me.stbMain = New ComLib.CustomControl.ProgressStatusBar
        Me.sbpMainPanelLocation = New System.Windows.Forms.StatusBarPanel
        Me.sbpMainPanelColor = New System.Windows.Forms.StatusBarPanel
        Me.sbpMainPanelSize = New System.Windows.Forms.StatusBarPanel
        Me.sbpMainPanelFilename = New System.Windows.Forms.StatusBarPanel
        Me.sbpMainPanelProgressBar = New ComLib.CustomControl.ProgressPanel
        Me.sbpMainPanelInfoMsg = New System.Windows.Forms.StatusBarPanel
        Me.palMain = New System.Windows.Forms.Panel
        Me.palRightMain = New System.Windows.Forms.Panel
        Me.palRightMain_ImagePanel = New System.Windows.Forms.Panel
        Me.pipImagePanel = New ComLib.CustomControl.PCImagePanel
        Me.ctmImagePanel = New System.Windows.Forms.ContextMenu
        Me.meiImagePanel_FitToWin = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_ZoomIn = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_ZoomOut = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Revert = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Save = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_SaveAs = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Close = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Delete = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_AutoFix = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Wallpaper = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Sep3 = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Properties = New System.Windows.Forms.MenuItem
        Me.meiImagePanel_Histogram = New System.Windows.Forms.MenuItem
        Me.cobImageZoom = New System.Windows.Forms.ComboBox
        Me.tbrImage = New System.Windows.Forms.ToolBar
        Me.tbbPointer = New System.Windows.Forms.ToolBarButton
        Me.tbbImageHand = New System.Windows.Forms.ToolBarButton
        Me.tbbImageZoom = New System.Windows.Forms.ToolBarButton
        Me.tbbImageFitToWin = New System.Windows.Forms.ToolBarButton
        Me.tbbImageFullScreen = New System.Windows.Forms.ToolBarButton
        Me.tbbImageSep3 = New System.Windows.Forms.ToolBarButton
        Me.tbbImageRotate90CW = New System.Windows.Forms.ToolBarButton
        Me.tbbImageRotate90CCW = New System.Windows.Forms.ToolBarButton
        Me.tbbImageFlipH = New System.Windows.Forms.ToolBarButton
        Me.tbbImageFlipV = New System.Windows.Forms.ToolBarButton
        Me.tbbImageSep1 = New System.Windows.Forms.ToolBarButton
        Me.tbbImageUndo = New System.Windows.Forms.ToolBarButton
        Me.ctmUndo = New System.Windows.Forms.ContextMenu
        Me.meiUndo_1 = New System.Windows.Forms.MenuItem
        Me.meiUndo_2 = New System.Windows.Forms.MenuItem
        Me.meiUndo_3 = New System.Windows.Forms.MenuItem
        Me.meiUndo_4 = New System.Windows.Forms.MenuItem
        Me.meiUndo_5 = New System.Windows.Forms.MenuItem
        Me.meiUndo_6 = New System.Windows.Forms.MenuItem
        Me.meiUndo_7 = New System.Windows.Forms.MenuItem
        Me.meiUndo_8 = New System.Windows.Forms.MenuItem
        Me.meiUndo_9 = New System.Windows.Forms.MenuItem
        Me.meiUndo_10 = New System.Windows.Forms.MenuItem
        Me.meiUndo_11 = New System.Windows.Forms.MenuItem
        Me.meiUndo_12 = New System.Windows.Forms.MenuItem
        Me.meiUndo_13 = New System.Windows.Forms.MenuItem
        Me.meiUndo_14 = New System.Windows.Forms.MenuItem
        Me.tbbImageRedo = New System.Windows.Forms.ToolBarButton
        Me.ctmRedo = New System.Windows.Forms.ContextMenu
        Me.meiRedo_1 = New System.Windows.Forms.MenuItem
        Me.meiRedo_2 = New System.Windows.Forms.MenuItem
        Me.meiRedo_3 = New System.Windows.Forms.MenuItem
        Me.meiRedo_4 = New System.Windows.Forms.MenuItem
        Me.meiRedo_5 = New System.Windows.Forms.MenuItem
        Me.meiRedo_6 = New System.Windows.Forms.MenuItem
        Me.meiRedo_7 = New System.Windows.Forms.MenuItem
        Me.meiRedo_8 = New System.Windows.Forms.MenuItem
        Me.meiRedo_9 = New System.Windows.Forms.MenuItem
        Me.meiRedo_10 = New System.Windows.Forms.MenuItem
        Me.meiRedo_11 = New System.Windows.Forms.MenuItem
        Me.meiRedo_12 = New System.Windows.Forms.MenuItem
        Me.meiRedo_13 = New System.Windows.Forms.MenuItem
        Me.meiRedo_14 = New System.Windows.Forms.MenuItem
        Me.tbbImageSep2 = New System.Windows.Forms.ToolBarButton
        Me.imlImage = New System.Windows.Forms.ImageList(Me.components)
        Me.palShortCutMain = New System.Windows.Forms.Panel
        Me.palShortCutMainTab = New System.Windows.Forms.Panel
        Me.tabShortcut = New System.Windows.Forms.TabControl
        Me.tabShortCut_FileList = New System.Windows.Forms.TabPage
        Me.tabShortCut_Exposure = New System.Windows.Forms.TabPage
        Me.tabShortCut_Color = New System.Windows.Forms.TabPage
        Me.tabShortCut_Enhance = New System.Windows.Forms.TabPage
        Me.tabShortCut_Effect = New System.Windows.Forms.TabPage
        Me.tabShortCut_Size = New System.Windows.Forms.TabPage
        Me.tabShortCut_Decorate = New System.Windows.Forms.TabPage
        Me.lblShortcutDummy1 = New System.Windows.Forms.Label
        Me.splLeftRight1 = New System.Windows.Forms.Splitter
        Me.palLeftMain = New System.Windows.Forms.Panel
        Me.palLeftMain_EditMode = New System.Windows.Forms.Panel
        Me.palLeftMain_EditMode_Decorate = New System.Windows.Forms.Panel
        Me.palDecorate_Main = New System.Windows.Forms.Panel
        Me.palDecorate_Caption = New System.Windows.Forms.Panel
        Me.palDecorate_Caption_Apply = New System.Windows.Forms.Panel
        Me.btnDecorate_Caption_OK = New System.Windows.Forms.Button
        Me.grbDecorate_Caption_Location = New System.Windows.Forms.GroupBox
        Me.lblDecorate_Caption_YOffsetImg = New System.Windows.Forms.Label
        Me.lblDecorate_Caption_XOffsetImg = New System.Windows.Forms.Label
        Me.cobDecorate_Caption_Orientation = New System.Windows.Forms.ComboBox
        Me.lblDecorate_Caption_Orientation = New System.Windows.Forms.Label
        Me.nudDecorate_Caption_YOffset = New System.Windows.Forms.NumericUpDown
        Me.lblDecorate_Caption_YOffset = New System.Windows.Forms.Label
        Me.nudDecorate_Caption_XOffset = New System.Windows.Forms.NumericUpDown
        Me.lblDecorate_Caption_XOffset = New System.Windows.Forms.Label
        Me.cobDecorate_Caption_Position = New ComLib.CustomControl.AlignmentComboBox
        Me.lblDecorate_Caption_Position = New System.Windows.Forms.Label
        Me.grbTabLCCaption = New System.Windows.Forms.GroupBox
        Me.cpbTabLCCaptionColor = New ComLib.CustomControl.ColorPickerButton
        Me.txtDecorate_Caption_Text = New System.Windows.Forms.TextBox
        Me.nudTabLCCaptionTransparency = New System.Windows.Forms.NumericUpDown
        Me.btnTabLCDropShadowMore = New System.Windows.Forms.Button
        Me.chkTabLCDropShadow = New System.Windows.Forms.CheckBox
        Me.lblTabLCCaptionTransparency = New System.Windows.Forms.Label
        Me.lblTabLCFont = New System.Windows.Forms.Label
        Me.txtTabLCFont = New System.Windows.Forms.TextBox
        Me.btnDecorate_Caption_Font = New System.Windows.Forms.Button
        Me.palDecorate_Logo = New System.Windows.Forms.Panel
        Me.palDecorate_Logo_Apply = New System.Windows.Forms.Panel
        Me.btnDecorate_Logo_OK = New System.Windows.Forms.Button
        Me.grbTabLCLocation = New System.Windows.Forms.GroupBox
        Me.lblDecorate_Logo_YOffsetImg = New System.Windows.Forms.Label
        Me.lblDecorate_Logo_XOffsetImg = New System.Windows.Forms.Label
        Me.cobDecorate_Logo_Orientation = New System.Windows.Forms.ComboBox
        Me.lblTabLCOrientation = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_YOffset = New System.Windows.Forms.NumericUpDown
        Me.lblTabLCYOffset = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_XOffset = New System.Windows.Forms.NumericUpDown
        Me.lblTabLCXOffset = New System.Windows.Forms.Label
        Me.btnTabLCOK = New System.Windows.Forms.Button
        Me.cobDecorate_Logo_Position = New ComLib.CustomControl.AlignmentComboBox
        Me.lblTabLCPosition = New System.Windows.Forms.Label
        Me.grbTabLCLogo = New System.Windows.Forms.GroupBox
        Me.lblTabLCLogoScaleFactor_Percentage = New System.Windows.Forms.Label
        Me.lblTabLCLogoScaleFactor = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_ScaleFactor_Percentage = New System.Windows.Forms.NumericUpDown
        Me.lsbLogoImage = New ComLib.CustomControl.LogoImageListBox
        Me.comDelete = New System.Windows.Forms.ContextMenu
        Me.meiDelete = New System.Windows.Forms.MenuItem
        Me.lblTabLCLogoTransparency = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_Transparency = New System.Windows.Forms.NumericUpDown
        Me.btnDecorate_Logo_BrowseImage = New System.Windows.Forms.Button
        Me.palDecorate_Frame = New System.Windows.Forms.Panel
        Me.palDecorate_Frame_Bottom = New System.Windows.Forms.Panel
        Me.btnDecorate_Frame_OK = New System.Windows.Forms.Button
        Me.grbDecorate_Frame = New System.Windows.Forms.GroupBox
        Me.btnFrame_Add = New System.Windows.Forms.Button
        Me.lsbFrameImage = New ComLib.CustomControl.LogoImageListBox
        Me.lblDecorate_FrameDemo = New System.Windows.Forms.Label
        Me.palDecorate_TabButtons = New System.Windows.Forms.Panel
        Me.palDecorate_TabBorder = New System.Windows.Forms.Panel
        Me.tabDecorate = New System.Windows.Forms.TabControl
        Me.tabDecorate_Frame = New System.Windows.Forms.TabPage
        Me.tabDecorate_Logo = New System.Windows.Forms.TabPage
        Me.tabDecorate_Caption = New System.Windows.Forms.TabPage
        Me.imlTabControl = New System.Windows.Forms.ImageList(Me.components)
        Me.lblDecorate_MainTitle = New System.Windows.Forms.Label
        Me.imlTabBar = New System.Windows.Forms.ImageList(Me.components)
        Me.palLeftMain_EditMode_Color = New System.Windows.Forms.Panel
        Me.palColor_Main = New System.Windows.Forms.Panel
        Me.grbColor_RedEye = New System.Windows.Forms.GroupBox
        Me.lblColor_RedEyeDemo = New System.Windows.Forms.Label
        Me.btnColor_RedEye = New System.Windows.Forms.CheckBox
        Me.redEyeListBox = New ComLib.CustomControl.RedEyeListBox
        Me.lblTabColorRedEyeSize = New System.Windows.Forms.Label
        Me.lblColor_RedEyeTitle = New System.Windows.Forms.Label
        Me.lblColor_RedEye = New System.Windows.Forms.Label
        Me.grbColor_PurpleFringe = New System.Windows.Forms.GroupBox
        Me.btnColor_PurpleFringe = New System.Windows.Forms.CheckBox
        Me.lblColor_PurpleFringeDemo = New System.Windows.Forms.Label
        Me.lblColor_PurpleFringeTitle = New System.Windows.Forms.Label
        Me.lblColor_PurpleFringe = New System.Windows.Forms.Label
        Me.grbColor_Saturation = New System.Windows.Forms.GroupBox
        Me.lblColor_SaturationDemo = New System.Windows.Forms.Label
        Me.lblColor_SaturationHeader = New System.Windows.Forms.Label
        Me.lblColor_SaturationZero = New System.Windows.Forms.Label
        Me.lblColor_SaturationTitle = New System.Windows.Forms.Label
        Me.lblColor_Saturation = New System.Windows.Forms.Label
        Me.lblColor_SaturationDummy1 = New System.Windows.Forms.Label
        Me.lblColor_SaturationColorful = New System.Windows.Forms.Label
        Me.lblColor_SaturationDull = New System.Windows.Forms.Label
        Me.lblColor_SaturationDummy2 = New System.Windows.Forms.Label
        Me.trbTabColor_Saturation = New System.Windows.Forms.TrackBar
        Me.grbColor_WB = New System.Windows.Forms.GroupBox
        Me.lblColor_WBDemo = New System.Windows.Forms.Label
        Me.lblColor_WBTitle = New System.Windows.Forms.Label
        Me.lblColor_WB = New System.Windows.Forms.Label
        Me.btnColor_WB = New System.Windows.Forms.Button
        Me.palColor_TabButtons = New System.Windows.Forms.Panel
        Me.palColor_TabButtonBorder = New System.Windows.Forms.Panel
        Me.tabColor = New System.Windows.Forms.TabControl
        Me.tabColor_PurpleFringe = New System.Windows.Forms.TabPage
        Me.tabColor_WB = New System.Windows.Forms.TabPage
        Me.tabColor_Saturation = New System.Windows.Forms.TabPage
        Me.tabColor_RedEyeRemoval = New System.Windows.Forms.TabPage
        Me.lblColor_TopTitle = New System.Windows.Forms.Label
        Me.palLeftMain_EditMode_Exposure = New System.Windows.Forms.Panel
        Me.palExposure_Main = New System.Windows.Forms.Panel
        Me.grbExposure_AutoLevel = New System.Windows.Forms.GroupBox
        Me.lblExposure_AutoExposureDemo = New System.Windows.Forms.Label
        Me.btnExposure_AutoLevel = New System.Windows.Forms.Button
        Me.lblExposure_AutoLevel = New System.Windows.Forms.Label
        Me.lblExposure_AutoExposure_Title = New System.Windows.Forms.Label
        Me.btnHidden_FullScreen = New System.Windows.Forms.Button
        Me.grbExposure_AutoUnderExpo = New System.Windows.Forms.GroupBox
        Me.lblExposure_UnderExposureDemo = New System.Windows.Forms.Label
        Me.lblExposure_AutoUnderExpo_Title = New System.Windows.Forms.Label
        Me.btnExposure_AutoUnderExpo = New System.Windows.Forms.Button
        Me.lblExposure_AutoUnderExpo = New System.Windows.Forms.Label
        Me.grbExposure_Brightness = New System.Windows.Forms.GroupBox
        Me.lblExposure_BrightnessDemo = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessHeader = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessZero = New System.Windows.Forms.Label
        Me.lblExposure_BrightnessTitle = New System.Windows.Forms.Label
        Me.lblExposure_Brightness = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessDummy2 = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessBright = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessDark = New System.Windows.Forms.Label
        Me.lblTabExposure_BrightnessDummy1 = New System.Windows.Forms.Label
        Me.trbTabExposure_Brightness = New System.Windows.Forms.TrackBar
        Me.palExposure_TabButtons = New System.Windows.Forms.Panel
        Me.palExposure_TabButtonBorder = New System.Windows.Forms.Panel
        Me.tabExposure = New System.Windows.Forms.TabControl
        Me.tabExposure_AutoUnderExpo = New System.Windows.Forms.TabPage
        Me.tabExposure_AutoLevel = New System.Windows.Forms.TabPage
        Me.tabExposure_Brightness = New System.Windows.Forms.TabPage
        Me.lblTabExposure_Title = New System.Windows.Forms.Label
        Me.palLeftMain_EditMode_Size = New System.Windows.Forms.Panel
        Me.palSize_Main = New System.Windows.Forms.Panel
        Me.grbSize_FreeCrop = New System.Windows.Forms.GroupBox
        Me.btnSize_FreeCrop_StartStop = New System.Windows.Forms.Button
        Me.btnSize_FreeCrop_Crop = New System.Windows.Forms.Button
        Me.grbSize_FreeCrop_AspectRatio = New System.Windows.Forms.GroupBox
        Me.nudSize_FreeCrop_H = New System.Windows.Forms.NumericUpDown
        Me.lblSize_FreeCrop_H = New System.Windows.Forms.Label
        Me.nudSize_FreeCrop_W = New System.Windows.Forms.NumericUpDown
        Me.lblSize_FreeCrop_W = New System.Windows.Forms.Label
        Me.rabSize_FreeCropOpt6 = New System.Windows.Forms.RadioButton
        Me.rabSize_FreeCropOpt5 = New System.Windows.Forms.RadioButton
        Me.rabSize_FreeCropOpt4 = New System.Windows.Forms.RadioButton
        Me.rabSize_FreeCropOpt3 = New System.Windows.Forms.RadioButton
        Me.rabSize_FreeCropOpt2 = New System.Windows.Forms.RadioButton
        Me.rabSize_FreeCropOpt1 = New System.Windows.Forms.RadioButton
        Me.lblSize_FreeCropTxt = New System.Windows.Forms.Label
        Me.lblSize_FreeCropTitle = New System.Windows.Forms.Label
        Me.grbSize_CanvasSize = New System.Windows.Forms.GroupBox
        Me.grbSize_Canvas_CurrentSize = New System.Windows.Forms.GroupBox
        Me.lblgeSize_Canvas_HArrow = New System.Windows.Forms.Label
        Me.lblSize_CanvasSize_CurrentWidth = New System.Windows.Forms.Label
        Me.lblSize_CanvasSize_CurrentHeight = New System.Windows.Forms.Label
        Me.lblgeSize_Canvas_WArrow = New System.Windows.Forms.Label
        Me.grbSize_Canvas_NewSize = New System.Windows.Forms.GroupBox
        Me.nudSize_CanvasHeight = New System.Windows.Forms.NumericUpDown
        Me.nudSize_CanvasWidth = New System.Windows.Forms.NumericUpDown
        Me.dibSize_Anchor = New ComLib.DirectionButtons
        Me.lbSize_CanvasSizeAnchor = New System.Windows.Forms.Label
        Me.chkSize_CanvasSize_LockAspectRatio = New System.Windows.Forms.CheckBox
        Me.lblSize_CanvasSizeWidth = New System.Windows.Forms.Label
        Me.lblSize_CanvasSizeHeight = New System.Windows.Forms.Label
        Me.btnSize_CanvasSize = New System.Windows.Forms.Button
        Me.lblSize_CanvasSizeTitle = New System.Windows.Forms.Label
        Me.grbSize_ImageSize = New System.Windows.Forms.GroupBox
        Me.grbSize_OriginalSize = New System.Windows.Forms.GroupBox
        Me.lblgeSize_Image_HArrow = New System.Windows.Forms.Label
        Me.lblSize_ImageSize_CurrentWidth = New System.Windows.Forms.Label
        Me.lblSize_ImageSize_CurrentHeight = New System.Windows.Forms.Label
        Me.lblSize_Image_WArrow = New System.Windows.Forms.Label
        Me.grbSize_NewSize = New System.Windows.Forms.GroupBox
        Me.cobSize_ImageWidth = New System.Windows.Forms.ComboBox
        Me.chkSize_ImageSize_LockAspectRatio = New System.Windows.Forms.CheckBox
        Me.cobSize_ImageHeight = New System.Windows.Forms.ComboBox
        Me.lblSize_ImageSizeWidth = New System.Windows.Forms.Label
        Me.lblSize_ImageSizeHeight = New System.Windows.Forms.Label
        Me.lblSize_ImageSizeTitle = New System.Windows.Forms.Label
        Me.btnSize_ImageSize = New System.Windows.Forms.Button
        Me.grbSize_Rotate = New System.Windows.Forms.GroupBox
        Me.grbSize_Rotate_SizeMode = New System.Windows.Forms.GroupBox
        Me.rabSize_Rotate_TrimSpace = New System.Windows.Forms.RadioButton
        Me.rabSize_Rotate_FitImage = New System.Windows.Forms.RadioButton
        Me.rabSize_Rotate_OrgSize = New System.Windows.Forms.RadioButton
        Me.grbSize_Rotation = New System.Windows.Forms.GroupBox
        Me.btnSize_Rotate_Left = New System.Windows.Forms.Button
        Me.btnSize_Rotate_Right = New System.Windows.Forms.Button
        Me.lblSize_RotateDummy1 = New System.Windows.Forms.Label
        Me.lblSize_RotateDummy3 = New System.Windows.Forms.Label
        Me.lblSize_RotateDummy4 = New System.Windows.Forms.Label
        Me.lblSize_RotateDummy2 = New System.Windows.Forms.Label
        Me.trbSize_RotateDegree = New System.Windows.Forms.TrackBar
        Me.nudSize_RotateDegree = New System.Windows.Forms.NumericUpDown
        Me.lblSize_RotateIcon = New System.Windows.Forms.Label
        Me.lblSize_RotateTitle = New System.Windows.Forms.Label
        Me.btnSize_Rotate = New System.Windows.Forms.Button
        Me.palSize_TabButtons = New System.Windows.Forms.Panel
        Me.palSize_TabBorder = New System.Windows.Forms.Panel
        Me.tabSize = New System.Windows.Forms.TabControl
        Me.tabSize_ImageSize = New System.Windows.Forms.TabPage
        Me.tabSize_FreeCrop = New System.Windows.Forms.TabPage
        Me.tabSize_CanvasSize = New System.Windows.Forms.TabPage
        Me.tabSize_Rotate = New System.Windows.Forms.TabPage
        Me.lblSize_MainTitle = New System.Windows.Forms.Label
        Me.palLeftMain_EditMode_Effect = New System.Windows.Forms.Panel
        Me.palEffect_Main = New System.Windows.Forms.Panel
        Me.grbEffect_Invert = New System.Windows.Forms.GroupBox
        Me.cobEffect_BodyReshape_Mode = New System.Windows.Forms.ComboBox
        Me.lblEffect_BodyReshape_Mode = New System.Windows.Forms.Label
        Me.btnEffect_BodyReshape = New System.Windows.Forms.CheckBox
        Me.lblEffect_InvertDemo = New System.Windows.Forms.Label
        Me.lblEffect_Invert = New System.Windows.Forms.Label
        Me.lblEffect_InvertTitle = New System.Windows.Forms.Label
        Me.grbEffect_Sepia = New System.Windows.Forms.GroupBox
        Me.lblEffect_SepiaDemo = New System.Windows.Forms.Label
        Me.lblEffect_SepiaTitle = New System.Windows.Forms.Label
        Me.btnEffect_Sepia = New System.Windows.Forms.Button
        Me.lblEffect_Sepia = New System.Windows.Forms.Label
        Me.grbEffect_SoftLensEffect = New System.Windows.Forms.GroupBox
        Me.lblEffect_SoftLensDemo = New System.Windows.Forms.Label
        Me.lblEffect_SoftLensEffectHeader = New System.Windows.Forms.Label
        Me.lblEffect_SoftLensEffectTitle = New System.Windows.Forms.Label
        Me.lblEffect_SoftLensEffect = New System.Windows.Forms.Label
        Me.lblEffect_SoftLens_Dummy1 = New System.Windows.Forms.Label
        Me.lblEffect_SoftLensEffectSoft = New System.Windows.Forms.Label
        Me.lblEffect_SoftLensEffectNoEffect = New System.Windows.Forms.Label
        Me.lblEffect_SoftLens_Dummy2 = New System.Windows.Forms.Label
        Me.trbTabEffect_SoftLensEffect = New System.Windows.Forms.TrackBar
        Me.grbEffect_Gray = New System.Windows.Forms.GroupBox
        Me.lblEffect_BWDemo = New System.Windows.Forms.Label
        Me.lblEffect_GrayTitle = New System.Windows.Forms.Label
        Me.btnEffect_Gray = New System.Windows.Forms.Button
        Me.lblEffect_Gray = New System.Windows.Forms.Label
        Me.grbEffect_SkinCleaner = New System.Windows.Forms.GroupBox
        Me.btnEffect_SkinCleaner = New System.Windows.Forms.CheckBox
        Me.lblEffect_SkinCleaner_Demo = New System.Windows.Forms.Label
        Me.lblEffect_SkinCleaner_Title = New System.Windows.Forms.Label
        Me.lblEffect_SkinCleaner_Text = New System.Windows.Forms.Label
        Me.grbEffect_SlimUp = New System.Windows.Forms.GroupBox
        Me.cobEffect_SlimUp_Mode = New System.Windows.Forms.ComboBox
        Me.lblEffect_SlimUp_Mode = New System.Windows.Forms.Label
        Me.btnEffect_SlimUp = New System.Windows.Forms.CheckBox
        Me.lblEffect_SlimUp_Demo = New System.Windows.Forms.Label
        Me.lblEffect_SlimUpTitle = New System.Windows.Forms.Label
        Me.lblEffect_SlimUp_Descript = New System.Windows.Forms.Label
        Me.grbEffect_MagicMirror = New System.Windows.Forms.GroupBox
        Me.cobEffect_MagicMirror = New System.Windows.Forms.ComboBox
        Me.lblEffect_MagicMirror_Text1 = New System.Windows.Forms.Label
        Me.lblEffect_MagicMirror_Demo = New System.Windows.Forms.Label
        Me.lblEffect_MagicMirror_Title = New System.Windows.Forms.Label
        Me.lblEffect_MagicMirror_Desc = New System.Windows.Forms.Label
        Me.palEffect_TabButtons = New System.Windows.Forms.Panel
        Me.palEffect_TabBorder = New System.Windows.Forms.Panel
        Me.tabEffect = New System.Windows.Forms.TabControl
        Me.tabEffect_Gray = New System.Windows.Forms.TabPage
        Me.tabEffect_Sepia = New System.Windows.Forms.TabPage
        Me.tabEffect_SoftLensEffect = New System.Windows.Forms.TabPage
        Me.tabEffect_SkinCleaner = New System.Windows.Forms.TabPage
        Me.tabEffect_MagicMirror = New System.Windows.Forms.TabPage
        Me.tabEffect_SlimUp = New System.Windows.Forms.TabPage
        Me.tabEffect_Invert = New System.Windows.Forms.TabPage
        Me.lblEffect_Title = New System.Windows.Forms.Label
        Me.palLeftMain_EditMode_Enhance = New System.Windows.Forms.Panel
        Me.palEnhance_Main = New System.Windows.Forms.Panel
        Me.grbExposure_Contrast = New System.Windows.Forms.GroupBox
        Me.lblExposure_ContrastDemo = New System.Windows.Forms.Label
        Me.lblExposure_ContrastHeader = New System.Windows.Forms.Label
        Me.lblTabExposure_ContrastZero = New System.Windows.Forms.Label
        Me.lblExposure_ContrastTitle = New System.Windows.Forms.Label
        Me.lblExposure_Contrast = New System.Windows.Forms.Label
        Me.lblExposure_ContrastDummy1 = New System.Windows.Forms.Label
        Me.lblTabExposure_ContrastHigh = New System.Windows.Forms.Label
        Me.lblTabExposure_ContrastLow = New System.Windows.Forms.Label
        Me.lblExposure_ContrastDummy2 = New System.Windows.Forms.Label
        Me.trbTabExposure_Contrast = New System.Windows.Forms.TrackBar
        Me.grbEnhance_Sharp = New System.Windows.Forms.GroupBox
        Me.lblEnhance_SharpDemo = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Header = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Title = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Dummy1 = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Colorful = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Dull = New System.Windows.Forms.Label
        Me.lblEnhance_Sharp_Dummy2 = New System.Windows.Forms.Label
        Me.trbTabEnhance_Sharp = New System.Windows.Forms.TrackBar
        Me.grbEnhance_Noise = New System.Windows.Forms.GroupBox
        Me.lblEnhance_NoiseDemo = New System.Windows.Forms.Label
        Me.btnEnhance_Noise = New System.Windows.Forms.Button
        Me.lblEnhance_Noise_Title = New System.Windows.Forms.Label
        Me.lblEnhance_Noise = New System.Windows.Forms.Label
        Me.palEnhance_TabButtons = New System.Windows.Forms.Panel
        Me.palEnhance_TabBorder = New System.Windows.Forms.Panel
        Me.tabEnhance = New System.Windows.Forms.TabControl
        Me.tabEnhance_Sharp = New System.Windows.Forms.TabPage
        Me.tabExposure_Contrast = New System.Windows.Forms.TabPage
        Me.tabEnhance_Noise = New System.Windows.Forms.TabPage
        Me.lblEnhance_MainTitle = New System.Windows.Forms.Label
        Me.palLeftMain_FileList = New System.Windows.Forms.Panel
        Me.lsvImageFile = New ComLib.CustomControl.PhotoListView
        Me.cohImageList_Filename = New System.Windows.Forms.ColumnHeader
        Me.cohImageList_FileSize = New System.Windows.Forms.ColumnHeader
        Me.cohImageList_Dimension = New System.Windows.Forms.ColumnHeader
        Me.cohImageList_Date = New System.Windows.Forms.ColumnHeader
        Me.ctmFileControl = New System.Windows.Forms.ContextMenu
        Me.meiFileControl_SelectAll = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Inverse = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Sep1 = New System.Windows.Forms.MenuItem
        Me.meiFileControl_ColNum = New System.Windows.Forms.MenuItem
        Me.meiFileControl_1Col = New System.Windows.Forms.MenuItem
        Me.meiFileControl_2Col = New System.Windows.Forms.MenuItem
        Me.meiFileControl_3Col = New System.Windows.Forms.MenuItem
        Me.meiFileControl_4Col = New System.Windows.Forms.MenuItem
        Me.meiFileControl_5Col = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Sep5 = New System.Windows.Forms.MenuItem
        Me.meiFileControl_OpenFile = New System.Windows.Forms.MenuItem
        Me.meiFileControl_OpenFolder = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Close = New System.Windows.Forms.MenuItem
        Me.meiFileControl_CloseAll = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Sep3 = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Save = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SaveAs = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Delete = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Sep2 = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Property = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Histogram = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Sep4 = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortAsc = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortAsc_Filename = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortAsc_Size = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortAsc_Dimension = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortAsc_Date = New System.Windows.Forms.MenuItem
        Me.meiFileControl_Des = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortDec_Filename = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortDec_Size = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortDec_Dimension = New System.Windows.Forms.MenuItem
        Me.meiFileControl_SortDec_Date = New System.Windows.Forms.MenuItem
        Me.imlFileListViewLargeThumbnail = New System.Windows.Forms.ImageList(Me.components)
        Me.palFileList_Top = New System.Windows.Forms.Panel
        Me.lblFileList_TopBar_Middle = New System.Windows.Forms.Label
        Me.lblFileList_TopBar_FileNum = New System.Windows.Forms.Label
        Me.lblFileList_TopBar_Left = New System.Windows.Forms.Label
        Me.ctmFreeCrop = New System.Windows.Forms.ContextMenu
        Me.meiFreeCrop_Apply = New System.Windows.Forms.MenuItem
        Me.totGeneral = New System.Windows.Forms.ToolTip(Me.components)
        Me.ctmToolsLarge = New System.Windows.Forms.ContextMenu
        Me.meiToolsLarge_AutoFix = New ComLib.CustomControl.IconMenuItem
        Me.meiToolsLarge_Resize = New ComLib.CustomControl.IconMenuItem
        Me.meiToolsLarge_RotateFlip = New ComLib.CustomControl.IconMenuItem
        Me.meiToolsLarge_Rename = New ComLib.CustomControl.IconMenuItem
        Me.meiToolsLarge_AddDate = New ComLib.CustomControl.IconMenuItem
        Me.meiToolsLarge_watermark = New ComLib.CustomControl.IconMenuItem
        Me.ctmAdjLarge = New System.Windows.Forms.ContextMenu
        Me.meiAdjLarge_Exposure = New ComLib.CustomControl.IconMenuItem
        Me.meiAdjLarge_Color = New ComLib.CustomControl.IconMenuItem
        Me.meiAdjLarge_Enhance = New ComLib.CustomControl.IconMenuItem
        Me.meiAdjLarge_Effect = New ComLib.CustomControl.IconMenuItem
        Me.meiAdjLarge_Size = New ComLib.CustomControl.IconMenuItem
        Me.meiAdjLarge_Decorate = New ComLib.CustomControl.IconMenuItem
        Me.imlLargeMenuItem = New System.Windows.Forms.ImageList(Me.components)
        Me.addFolderBrowser = New System.Windows.Forms.FolderBrowserDialog
        Me.palMainToolbar.SuspendLayout()
        CType(Me.sbpMainPanelLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMainPanelColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMainPanelSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMainPanelFilename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMainPanelProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sbpMainPanelInfoMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.palMain.SuspendLayout()
        Me.palRightMain.SuspendLayout()
        Me.palRightMain_ImagePanel.SuspendLayout()
        Me.palShortCutMain.SuspendLayout()
        Me.palShortCutMainTab.SuspendLayout()
        Me.tabShortcut.SuspendLayout()
        Me.palLeftMain.SuspendLayout()
        Me.palLeftMain_EditMode.SuspendLayout()
        Me.palLeftMain_EditMode_Decorate.SuspendLayout()
        Me.palDecorate_Main.SuspendLayout()
        Me.palDecorate_Caption.SuspendLayout()
        Me.palDecorate_Caption_Apply.SuspendLayout()
        Me.grbDecorate_Caption_Location.SuspendLayout()
        CType(Me.nudDecorate_Caption_YOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Caption_XOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTabLCCaption.SuspendLayout()
        CType(Me.nudTabLCCaptionTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.palDecorate_Logo.SuspendLayout()
        Me.palDecorate_Logo_Apply.SuspendLayout()
        Me.grbTabLCLocation.SuspendLayout()
        CType(Me.nudDecorate_Logo_YOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Logo_XOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTabLCLogo.SuspendLayout()
        CType(Me.nudDecorate_Logo_ScaleFactor_Percentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Logo_Transparency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.palDecorate_Frame.SuspendLayout()
        Me.palDecorate_Frame_Bottom.SuspendLayout()
        Me.grbDecorate_Frame.SuspendLayout()
        Me.palDecorate_TabButtons.SuspendLayout()
        Me.palDecorate_TabBorder.SuspendLayout()
        Me.tabDecorate.SuspendLayout()
        Me.palLeftMain_EditMode_Color.SuspendLayout()
        Me.palColor_Main.SuspendLayout()
        Me.grbColor_RedEye.SuspendLayout()
        Me.grbColor_PurpleFringe.SuspendLayout()
        Me.grbColor_Saturation.SuspendLayout()
        CType(Me.trbTabColor_Saturation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbColor_WB.SuspendLayout()
        Me.palColor_TabButtons.SuspendLayout()
        Me.palColor_TabButtonBorder.SuspendLayout()
        Me.tabColor.SuspendLayout()
        Me.palLeftMain_EditMode_Exposure.SuspendLayout()
        Me.palExposure_Main.SuspendLayout()
        Me.grbExposure_AutoLevel.SuspendLayout()
        Me.grbExposure_AutoUnderExpo.SuspendLayout()
        Me.grbExposure_Brightness.SuspendLayout()
        CType(Me.trbTabExposure_Brightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.palExposure_TabButtons.SuspendLayout()
        Me.palExposure_TabButtonBorder.SuspendLayout()
        Me.tabExposure.SuspendLayout()
        Me.palLeftMain_EditMode_Size.SuspendLayout()
        Me.palSize_Main.SuspendLayout()
        Me.grbSize_FreeCrop.SuspendLayout()
        Me.grbSize_FreeCrop_AspectRatio.SuspendLayout()
        CType(Me.nudSize_FreeCrop_H, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSize_FreeCrop_W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSize_CanvasSize.SuspendLayout()
        Me.grbSize_Canvas_CurrentSize.SuspendLayout()
        Me.grbSize_Canvas_NewSize.SuspendLayout()
        CType(Me.nudSize_CanvasHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSize_CanvasWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbSize_ImageSize.SuspendLayout()
        Me.grbSize_OriginalSize.SuspendLayout()
        Me.grbSize_NewSize.SuspendLayout()
        Me.grbSize_Rotate.SuspendLayout()
        Me.grbSize_Rotate_SizeMode.SuspendLayout()
        Me.grbSize_Rotation.SuspendLayout()
        CType(Me.trbSize_RotateDegree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudSize_RotateDegree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.palSize_TabButtons.SuspendLayout()
        Me.palSize_TabBorder.SuspendLayout()
        Me.tabSize.SuspendLayout()
        Me.palLeftMain_EditMode_Effect.SuspendLayout()
        Me.palEffect_Main.SuspendLayout()
        Me.grbEffect_Invert.SuspendLayout()
        Me.grbEffect_Sepia.SuspendLayout()
        Me.grbEffect_SoftLensEffect.SuspendLayout()
        CType(Me.trbTabEffect_SoftLensEffect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEffect_Gray.SuspendLayout()
        Me.grbEffect_SkinCleaner.SuspendLayout()
        Me.grbEffect_SlimUp.SuspendLayout()
        Me.grbEffect_MagicMirror.SuspendLayout()
        Me.palEffect_TabButtons.SuspendLayout()
        Me.palEffect_TabBorder.SuspendLayout()
        Me.tabEffect.SuspendLayout()
        Me.palLeftMain_EditMode_Enhance.SuspendLayout()
        Me.palEnhance_Main.SuspendLayout()
        Me.grbExposure_Contrast.SuspendLayout()
        CType(Me.trbTabExposure_Contrast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEnhance_Sharp.SuspendLayout()
        CType(Me.trbTabEnhance_Sharp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbEnhance_Noise.SuspendLayout()
        Me.palEnhance_TabButtons.SuspendLayout()
        Me.palEnhance_TabBorder.SuspendLayout()
        Me.tabEnhance.SuspendLayout()
        Me.palLeftMain_FileList.SuspendLayout()
        Me.palFileList_Top.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbrMain
        '
        Me.tbrMain.AccessibleDescription = resources.GetString("tbrMain.AccessibleDescription")
        Me.tbrMain.AccessibleName = resources.GetString("tbrMain.AccessibleName")
        Me.tbrMain.Anchor = CType(resources.GetObject("tbrMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbrMain.Appearance = CType(resources.GetObject("tbrMain.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.tbrMain.AutoSize = CType(resources.GetObject("tbrMain.AutoSize"), Boolean)
        Me.tbrMain.BackgroundImage = CType(resources.GetObject("tbrMain.BackgroundImage"), System.Drawing.Image)
        Me.tbrMain.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbMain_Open, Me.tbbMain_Save, Me.tbbMain_Close, Me.tbbMain_FileList, Me.tbbMain_Sep1, Me.tbbMain_AutoFix, Me.tbbMain_Adjustment, Me.tbbMain_Tools, Me.tbbMain_Sharing, Me.tbbMain_Sep2, Me.tbbMain_Gallery, Me.tbbMain_SlideShow, Me.tbbMain_FullScreen, Me.tbMain_Help})
        Me.tbrMain.ButtonSize = CType(resources.GetObject("tbrMain.ButtonSize"), System.Drawing.Size)
        Me.tbrMain.Dock = CType(resources.GetObject("tbrMain.Dock"), System.Windows.Forms.DockStyle)
        Me.tbrMain.DropDownArrows = CType(resources.GetObject("tbrMain.DropDownArrows"), Boolean)
        Me.tbrMain.Enabled = CType(resources.GetObject("tbrMain.Enabled"), Boolean)
        Me.tbrMain.Font = CType(resources.GetObject("tbrMain.Font"), System.Drawing.Font)
        Me.tbrMain.ImageList = Me.imlMainToolbar
        Me.tbrMain.ImeMode = CType(resources.GetObject("tbrMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbrMain.Location = CType(resources.GetObject("tbrMain.Location"), System.Drawing.Point)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.RightToLeft = CType(resources.GetObject("tbrMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbrMain.ShowToolTips = CType(resources.GetObject("tbrMain.ShowToolTips"), Boolean)
        Me.tbrMain.Size = CType(resources.GetObject("tbrMain.Size"), System.Drawing.Size)
        Me.tbrMain.TabIndex = CType(resources.GetObject("tbrMain.TabIndex"), Integer)
        Me.tbrMain.TextAlign = CType(resources.GetObject("tbrMain.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
        Me.InitializeComponentPart12()
        Me.InitializeComponentPart13()
        Me.InitializeComponentPart14()
        Me.InitializeComponentPart15()
        Me.InitializeComponentPart16()
        Me.InitializeComponentPart17()
        Me.InitializeComponentPart18()
        Me.InitializeComponentPart19()
        Me.InitializeComponentPart20()
        Me.InitializeComponentPart21()
        Me.InitializeComponentPart22()
        Me.InitializeComponentPart23()
        Me.InitializeComponentPart24()
        Me.InitializeComponentPart25()
        Me.InitializeComponentPart26()
        Me.InitializeComponentPart27()
    End Sub
End Class

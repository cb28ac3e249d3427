Imports Microsoft.Win32
Imports System.Drawing.Imaging

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'tbrMain
        '
        Me.totGeneral.SetToolTip(Me.tbrMain, resources.GetString("tbrMain.ToolTip"))
        Me.tbrMain.Visible = CType(resources.GetObject("tbrMain.Visible"), Boolean)
        Me.tbrMain.Wrappable = CType(resources.GetObject("tbrMain.Wrappable"), Boolean)
        '
        'tbbMain_Open
        '
        Me.tbbMain_Open.DropDownMenu = Me.ctmFileListOpen
        Me.tbbMain_Open.Enabled = CType(resources.GetObject("tbbMain_Open.Enabled"), Boolean)
        Me.tbbMain_Open.ImageIndex = CType(resources.GetObject("tbbMain_Open.ImageIndex"), Integer)
        Me.tbbMain_Open.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMain_Open.Text = resources.GetString("tbbMain_Open.Text")
        Me.tbbMain_Open.ToolTipText = resources.GetString("tbbMain_Open.ToolTipText")
        Me.tbbMain_Open.Visible = CType(resources.GetObject("tbbMain_Open.Visible"), Boolean)
        '
        'ctmFileListOpen
        '
        Me.ctmFileListOpen.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFileList_OpenFiles, Me.meiFileList_OpenFolder, Me.meiFileList_Acquire})
        Me.ctmFileListOpen.RightToLeft = CType(resources.GetObject("ctmFileListOpen.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiFileList_OpenFiles
        '
        Me.meiFileList_OpenFiles.Enabled = CType(resources.GetObject("meiFileList_OpenFiles.Enabled"), Boolean)
        Me.meiFileList_OpenFiles.Index = 0
        Me.meiFileList_OpenFiles.ItemHeight = Me.smallThumbnailW
        Me.meiFileList_OpenFiles.ItemWidth = 170
        Me.meiFileList_OpenFiles.OwnerDraw = True
        Me.meiFileList_OpenFiles.Shortcut = CType(resources.GetObject("meiFileList_OpenFiles.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFileList_OpenFiles.ShowShortcut = CType(resources.GetObject("meiFileList_OpenFiles.ShowShortcut"), Boolean)
        Me.meiFileList_OpenFiles.Text = resources.GetString("meiFileList_OpenFiles.Text")
        Me.meiFileList_OpenFiles.Visible = CType(resources.GetObject("meiFileList_OpenFiles.Visible"), Boolean)
        '
        'meiFileList_OpenFolder
        '
        Me.meiFileList_OpenFolder.Enabled = CType(resources.GetObject("meiFileList_OpenFolder.Enabled"), Boolean)
        Me.meiFileList_OpenFolder.Index = 1
        Me.meiFileList_OpenFolder.ItemHeight = Me.smallThumbnailW
        Me.meiFileList_OpenFolder.ItemWidth = 170
        Me.meiFileList_OpenFolder.OwnerDraw = True
        Me.meiFileList_OpenFolder.Shortcut = CType(resources.GetObject("meiFileList_OpenFolder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFileList_OpenFolder.ShowShortcut = CType(resources.GetObject("meiFileList_OpenFolder.ShowShortcut"), Boolean)
        Me.meiFileList_OpenFolder.Text = resources.GetString("meiFileList_OpenFolder.Text")
        Me.meiFileList_OpenFolder.Visible = CType(resources.GetObject("meiFileList_OpenFolder.Visible"), Boolean)
        '
        'meiFileList_Acquire
        '
        Me.meiFileList_Acquire.Enabled = CType(resources.GetObject("meiFileList_Acquire.Enabled"), Boolean)
        Me.meiFileList_Acquire.Index = 2
        Me.meiFileList_Acquire.ItemHeight = 35
        Me.meiFileList_Acquire.ItemWidth = 170
        Me.meiFileList_Acquire.OwnerDraw = True
        Me.meiFileList_Acquire.Shortcut = CType(resources.GetObject("meiFileList_Acquire.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFileList_Acquire.ShowShortcut = CType(resources.GetObject("meiFileList_Acquire.ShowShortcut"), Boolean)
        Me.meiFileList_Acquire.Text = resources.GetString("meiFileList_Acquire.Text")
        Me.meiFileList_Acquire.Visible = CType(resources.GetObject("meiFileList_Acquire.Visible"), Boolean)
        '
        'tbbMain_Save
        '
        Me.tbbMain_Save.DropDownMenu = Me.ctmFileListSaveFile
        Me.tbbMain_Save.Enabled = CType(resources.GetObject("tbbMain_Save.Enabled"), Boolean)
        Me.tbbMain_Save.ImageIndex = CType(resources.GetObject("tbbMain_Save.ImageIndex"), Integer)
        Me.tbbMain_Save.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMain_Save.Text = resources.GetString("tbbMain_Save.Text")
        Me.tbbMain_Save.ToolTipText = resources.GetString("tbbMain_Save.ToolTipText")
        Me.tbbMain_Save.Visible = CType(resources.GetObject("tbbMain_Save.Visible"), Boolean)
        '
        'ctmFileListSaveFile
        '
        Me.ctmFileListSaveFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFileList_Save, Me.meiFileList_SaveAs})
        Me.ctmFileListSaveFile.RightToLeft = CType(resources.GetObject("ctmFileListSaveFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiFileList_Save
        '
        Me.meiFileList_Save.Enabled = CType(resources.GetObject("meiFileList_Save.Enabled"), Boolean)
        Me.meiFileList_Save.Index = 0
        Me.meiFileList_Save.ItemHeight = 35
        Me.meiFileList_Save.ItemWidth = 170
        Me.meiFileList_Save.OwnerDraw = True
        Me.meiFileList_Save.Shortcut = CType(resources.GetObject("meiFileList_Save.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFileList_Save.ShowShortcut = CType(resources.GetObject("meiFileList_Save.ShowShortcut"), Boolean)
        Me.meiFileList_Save.Text = resources.GetString("meiFileList_Save.Text")
        Me.meiFileList_Save.Visible = CType(resources.GetObject("meiFileList_Save.Visible"), Boolean)
        '
        'meiFileList_SaveAs
        '
        Me.meiFileList_SaveAs.Enabled = CType(resources.GetObject("meiFileList_SaveAs.Enabled"), Boolean)
        Me.meiFileList_SaveAs.Index = 1
        Me.meiFileList_SaveAs.ItemHeight = 35
        Me.meiFileList_SaveAs.ItemWidth = 170
        Me.meiFileList_SaveAs.OwnerDraw = True
        Me.meiFileList_SaveAs.Shortcut = CType(resources.GetObject("meiFileList_SaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFileList_SaveAs.ShowShortcut = CType(resources.GetObject("meiFileList_SaveAs.ShowShortcut"), Boolean)
        Me.meiFileList_SaveAs.Text = resources.GetString("meiFileList_SaveAs.Text")
        Me.meiFileList_SaveAs.Visible = CType(resources.GetObject("meiFileList_SaveAs.Visible"), Boolean)
        '
        'tbbMain_Close
        '
        Me.tbbMain_Close.Enabled = CType(resources.GetObject("tbbMain_Close.Enabled"), Boolean)
        Me.tbbMain_Close.ImageIndex = CType(resources.GetObject("tbbMain_Close.ImageIndex"), Integer)
        Me.tbbMain_Close.Text = resources.GetString("tbbMain_Close.Text")
        Me.tbbMain_Close.ToolTipText = resources.GetString("tbbMain_Close.ToolTipText")
        Me.tbbMain_Close.Visible = CType(resources.GetObject("tbbMain_Close.Visible"), Boolean)
        '
        'tbbMain_FileList
        '
        Me.tbbMain_FileList.Enabled = CType(resources.GetObject("tbbMain_FileList.Enabled"), Boolean)
        Me.tbbMain_FileList.ImageIndex = CType(resources.GetObject("tbbMain_FileList.ImageIndex"), Integer)
        Me.tbbMain_FileList.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbMain_FileList.Text = resources.GetString("tbbMain_FileList.Text")
        Me.tbbMain_FileList.ToolTipText = resources.GetString("tbbMain_FileList.ToolTipText")
        Me.tbbMain_FileList.Visible = CType(resources.GetObject("tbbMain_FileList.Visible"), Boolean)
        '
        'tbbMain_Sep1
        '
        Me.tbbMain_Sep1.Enabled = CType(resources.GetObject("tbbMain_Sep1.Enabled"), Boolean)
        Me.tbbMain_Sep1.ImageIndex = CType(resources.GetObject("tbbMain_Sep1.ImageIndex"), Integer)
        Me.tbbMain_Sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbMain_Sep1.Text = resources.GetString("tbbMain_Sep1.Text")
        Me.tbbMain_Sep1.ToolTipText = resources.GetString("tbbMain_Sep1.ToolTipText")
        Me.tbbMain_Sep1.Visible = CType(resources.GetObject("tbbMain_Sep1.Visible"), Boolean)
        '
        'tbbMain_AutoFix
        '
        Me.tbbMain_AutoFix.DropDownMenu = Me.ctmAutoFix
        Me.tbbMain_AutoFix.Enabled = CType(resources.GetObject("tbbMain_AutoFix.Enabled"), Boolean)
        Me.tbbMain_AutoFix.ImageIndex = CType(resources.GetObject("tbbMain_AutoFix.ImageIndex"), Integer)
        Me.tbbMain_AutoFix.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.tbbMain_AutoFix.Text = resources.GetString("tbbMain_AutoFix.Text")
        Me.tbbMain_AutoFix.ToolTipText = resources.GetString("tbbMain_AutoFix.ToolTipText")
        Me.tbbMain_AutoFix.Visible = CType(resources.GetObject("tbbMain_AutoFix.Visible"), Boolean)
        '
        'ctmAutoFix
        '
        Me.ctmAutoFix.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiAutoFix_Selected, Me.meiAutoFix_All})
        Me.ctmAutoFix.RightToLeft = CType(resources.GetObject("ctmAutoFix.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiAutoFix_Selected
        '
        Me.meiAutoFix_Selected.Enabled = CType(resources.GetObject("meiAutoFix_Selected.Enabled"), Boolean)
        Me.meiAutoFix_Selected.Index = 0
        Me.meiAutoFix_Selected.ItemHeight = Me.smallThumbnailW
        Me.meiAutoFix_Selected.ItemWidth = 170
        Me.meiAutoFix_Selected.OwnerDraw = True
        Me.meiAutoFix_Selected.Shortcut = CType(resources.GetObject("meiAutoFix_Selected.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAutoFix_Selected.ShowShortcut = CType(resources.GetObject("meiAutoFix_Selected.ShowShortcut"), Boolean)
        Me.meiAutoFix_Selected.Text = resources.GetString("meiAutoFix_Selected.Text")
        Me.meiAutoFix_Selected.Visible = CType(resources.GetObject("meiAutoFix_Selected.Visible"), Boolean)
        '
        'meiAutoFix_All
        '
        Me.meiAutoFix_All.Enabled = CType(resources.GetObject("meiAutoFix_All.Enabled"), Boolean)
        Me.meiAutoFix_All.Index = 1
        Me.meiAutoFix_All.ItemHeight = Me.smallThumbnailW
        Me.meiAutoFix_All.ItemWidth = 170
        Me.meiAutoFix_All.OwnerDraw = True
        Me.meiAutoFix_All.Shortcut = CType(resources.GetObject("meiAutoFix_All.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAutoFix_All.ShowShortcut = CType(resources.GetObject("meiAutoFix_All.ShowShortcut"), Boolean)
        Me.meiAutoFix_All.Text = resources.GetString("meiAutoFix_All.Text")
        Me.meiAutoFix_All.Visible = CType(resources.GetObject("meiAutoFix_All.Visible"), Boolean)
        '
        'tbbMain_Adjustment
        '
        Me.tbbMain_Adjustment.Enabled = CType(resources.GetObject("tbbMain_Adjustment.Enabled"), Boolean)
        Me.tbbMain_Adjustment.ImageIndex = CType(resources.GetObject("tbbMain_Adjustment.ImageIndex"), Integer)
        Me.tbbMain_Adjustment.Text = resources.GetString("tbbMain_Adjustment.Text")
        Me.tbbMain_Adjustment.ToolTipText = resources.GetString("tbbMain_Adjustment.ToolTipText")
        Me.tbbMain_Adjustment.Visible = CType(resources.GetObject("tbbMain_Adjustment.Visible"), Boolean)
        '
        'tbbMain_Tools
        '
        Me.tbbMain_Tools.DropDownMenu = Me.ctmSharingLarge
        Me.tbbMain_Tools.Enabled = CType(resources.GetObject("tbbMain_Tools.Enabled"), Boolean)
        Me.tbbMain_Tools.ImageIndex = CType(resources.GetObject("tbbMain_Tools.ImageIndex"), Integer)
        Me.tbbMain_Tools.Text = resources.GetString("tbbMain_Tools.Text")
        Me.tbbMain_Tools.ToolTipText = resources.GetString("tbbMain_Tools.ToolTipText")
        Me.tbbMain_Tools.Visible = CType(resources.GetObject("tbbMain_Tools.Visible"), Boolean)
        '
        'ctmSharingLarge
        '
        Me.ctmSharingLarge.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiSharingLarge_Wallpaper, Me.meiSharingLarge_WebAlbum, Me.meiSharingLarge_PrintIndex, Me.meiSharingLarge_ThumbnailIndex})
        Me.ctmSharingLarge.RightToLeft = CType(resources.GetObject("ctmSharingLarge.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiSharingLarge_Wallpaper
        '
        Me.meiSharingLarge_Wallpaper.Enabled = CType(resources.GetObject("meiSharingLarge_Wallpaper.Enabled"), Boolean)
        Me.meiSharingLarge_Wallpaper.Index = 0
        Me.meiSharingLarge_Wallpaper.ItemHeight = Me.smallThumbnailW
        Me.meiSharingLarge_Wallpaper.ItemWidth = 170
        Me.meiSharingLarge_Wallpaper.OwnerDraw = True
        Me.meiSharingLarge_Wallpaper.Shortcut = CType(resources.GetObject("meiSharingLarge_Wallpaper.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiSharingLarge_Wallpaper.ShowShortcut = CType(resources.GetObject("meiSharingLarge_Wallpaper.ShowShortcut"), Boolean)
        Me.meiSharingLarge_Wallpaper.Text = resources.GetString("meiSharingLarge_Wallpaper.Text")
        Me.meiSharingLarge_Wallpaper.Visible = CType(resources.GetObject("meiSharingLarge_Wallpaper.Visible"), Boolean)
        '
        'meiSharingLarge_WebAlbum
        '
        Me.meiSharingLarge_WebAlbum.Enabled = CType(resources.GetObject("meiSharingLarge_WebAlbum.Enabled"), Boolean)
        Me.meiSharingLarge_WebAlbum.Index = 1
        Me.meiSharingLarge_WebAlbum.ItemHeight = Me.smallThumbnailW
        Me.meiSharingLarge_WebAlbum.ItemWidth = 170
        Me.meiSharingLarge_WebAlbum.OwnerDraw = True
        Me.meiSharingLarge_WebAlbum.Shortcut = CType(resources.GetObject("meiSharingLarge_WebAlbum.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiSharingLarge_WebAlbum.ShowShortcut = CType(resources.GetObject("meiSharingLarge_WebAlbum.ShowShortcut"), Boolean)
        Me.meiSharingLarge_WebAlbum.Text = resources.GetString("meiSharingLarge_WebAlbum.Text")
        Me.meiSharingLarge_WebAlbum.Visible = CType(resources.GetObject("meiSharingLarge_WebAlbum.Visible"), Boolean)
        '
        'meiSharingLarge_PrintIndex
        '
        Me.meiSharingLarge_PrintIndex.Enabled = CType(resources.GetObject("meiSharingLarge_PrintIndex.Enabled"), Boolean)
        Me.meiSharingLarge_PrintIndex.Index = 2
        Me.meiSharingLarge_PrintIndex.ItemHeight = Me.smallThumbnailW
        Me.meiSharingLarge_PrintIndex.ItemWidth = 170
        Me.meiSharingLarge_PrintIndex.OwnerDraw = True
        Me.meiSharingLarge_PrintIndex.Shortcut = CType(resources.GetObject("meiSharingLarge_PrintIndex.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiSharingLarge_PrintIndex.ShowShortcut = CType(resources.GetObject("meiSharingLarge_PrintIndex.ShowShortcut"), Boolean)
        Me.meiSharingLarge_PrintIndex.Text = resources.GetString("meiSharingLarge_PrintIndex.Text")
        Me.meiSharingLarge_PrintIndex.Visible = CType(resources.GetObject("meiSharingLarge_PrintIndex.Visible"), Boolean)
        '
        'meiSharingLarge_ThumbnailIndex
        '
        Me.meiSharingLarge_ThumbnailIndex.Enabled = CType(resources.GetObject("meiSharingLarge_ThumbnailIndex.Enabled"), Boolean)
        Me.meiSharingLarge_ThumbnailIndex.Index = 3
        Me.meiSharingLarge_ThumbnailIndex.ItemHeight = Me.smallThumbnailW
        Me.meiSharingLarge_ThumbnailIndex.ItemWidth = 170
        Me.meiSharingLarge_ThumbnailIndex.OwnerDraw = True
        Me.meiSharingLarge_ThumbnailIndex.Shortcut = CType(resources.GetObject("meiSharingLarge_ThumbnailIndex.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiSharingLarge_ThumbnailIndex.ShowShortcut = CType(resources.GetObject("meiSharingLarge_ThumbnailIndex.ShowShortcut"), Boolean)
        Me.meiSharingLarge_ThumbnailIndex.Text = resources.GetString("meiSharingLarge_ThumbnailIndex.Text")
        Me.meiSharingLarge_ThumbnailIndex.Visible = CType(resources.GetObject("meiSharingLarge_ThumbnailIndex.Visible"), Boolean)
        '
        'tbbMain_Sharing
        '
        Me.tbbMain_Sharing.DropDownMenu = Me.ctmSharingLarge
        Me.tbbMain_Sharing.Enabled = CType(resources.GetObject("tbbMain_Sharing.Enabled"), Boolean)
        Me.tbbMain_Sharing.ImageIndex = CType(resources.GetObject("tbbMain_Sharing.ImageIndex"), Integer)
        Me.tbbMain_Sharing.Text = resources.GetString("tbbMain_Sharing.Text")
        Me.tbbMain_Sharing.ToolTipText = resources.GetString("tbbMain_Sharing.ToolTipText")
        Me.tbbMain_Sharing.Visible = CType(resources.GetObject("tbbMain_Sharing.Visible"), Boolean)
        '
        'tbbMain_Sep2
        '
        Me.tbbMain_Sep2.Enabled = CType(resources.GetObject("tbbMain_Sep2.Enabled"), Boolean)
        Me.tbbMain_Sep2.ImageIndex = CType(resources.GetObject("tbbMain_Sep2.ImageIndex"), Integer)
        Me.tbbMain_Sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.tbbMain_Sep2.Text = resources.GetString("tbbMain_Sep2.Text")
        Me.tbbMain_Sep2.ToolTipText = resources.GetString("tbbMain_Sep2.ToolTipText")
        Me.tbbMain_Sep2.Visible = CType(resources.GetObject("tbbMain_Sep2.Visible"), Boolean)
        '
        'tbbMain_Gallery
        '
        Me.tbbMain_Gallery.Enabled = CType(resources.GetObject("tbbMain_Gallery.Enabled"), Boolean)
        Me.tbbMain_Gallery.ImageIndex = CType(resources.GetObject("tbbMain_Gallery.ImageIndex"), Integer)
        Me.tbbMain_Gallery.Text = resources.GetString("tbbMain_Gallery.Text")
        Me.tbbMain_Gallery.ToolTipText = resources.GetString("tbbMain_Gallery.ToolTipText")
        Me.tbbMain_Gallery.Visible = CType(resources.GetObject("tbbMain_Gallery.Visible"), Boolean)
        '
        'tbbMain_SlideShow
        '
        Me.tbbMain_SlideShow.Enabled = CType(resources.GetObject("tbbMain_SlideShow.Enabled"), Boolean)
        Me.tbbMain_SlideShow.ImageIndex = CType(resources.GetObject("tbbMain_SlideShow.ImageIndex"), Integer)
        Me.tbbMain_SlideShow.Text = resources.GetString("tbbMain_SlideShow.Text")
        Me.tbbMain_SlideShow.ToolTipText = resources.GetString("tbbMain_SlideShow.ToolTipText")
        Me.tbbMain_SlideShow.Visible = CType(resources.GetObject("tbbMain_SlideShow.Visible"), Boolean)
        '
        'tbbMain_FullScreen
        '
        Me.tbbMain_FullScreen.Enabled = CType(resources.GetObject("tbbMain_FullScreen.Enabled"), Boolean)
        Me.tbbMain_FullScreen.ImageIndex = CType(resources.GetObject("tbbMain_FullScreen.ImageIndex"), Integer)
        Me.tbbMain_FullScreen.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton
        Me.tbbMain_FullScreen.Text = resources.GetString("tbbMain_FullScreen.Text")
        Me.tbbMain_FullScreen.ToolTipText = resources.GetString("tbbMain_FullScreen.ToolTipText")
        Me.tbbMain_FullScreen.Visible = CType(resources.GetObject("tbbMain_FullScreen.Visible"), Boolean)
        '
        'tbMain_Help
        '
        Me.tbMain_Help.Enabled = CType(resources.GetObject("tbMain_Help.Enabled"), Boolean)
        Me.tbMain_Help.ImageIndex = CType(resources.GetObject("tbMain_Help.ImageIndex"), Integer)
        Me.tbMain_Help.Text = resources.GetString("tbMain_Help.Text")
        Me.tbMain_Help.ToolTipText = resources.GetString("tbMain_Help.ToolTipText")
        Me.tbMain_Help.Visible = CType(resources.GetObject("tbMain_Help.Visible"), Boolean)
        '
        'imlMainToolbar
        '
        Me.imlMainToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imlMainToolbar.ImageSize = CType(resources.GetObject("imlMainToolbar.ImageSize"), System.Drawing.Size)
        Me.imlMainToolbar.ImageStream = CType(resources.GetObject("imlMainToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMainToolbar.TransparentColor = System.Drawing.Color.White
        '
        'palMainToolbar
        '
        Me.palMainToolbar.AccessibleDescription = resources.GetString("palMainToolbar.AccessibleDescription")
        Me.palMainToolbar.AccessibleName = resources.GetString("palMainToolbar.AccessibleName")
        Me.palMainToolbar.Anchor = CType(resources.GetObject("palMainToolbar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palMainToolbar.AutoScroll = CType(resources.GetObject("palMainToolbar.AutoScroll"), Boolean)
        Me.palMainToolbar.AutoScrollMargin = CType(resources.GetObject("palMainToolbar.AutoScrollMargin"), System.Drawing.Size)
        Me.palMainToolbar.AutoScrollMinSize = CType(resources.GetObject("palMainToolbar.AutoScrollMinSize"), System.Drawing.Size)
        Me.palMainToolbar.BackColor = System.Drawing.Color.White
        Me.palMainToolbar.BackgroundImage = CType(resources.GetObject("palMainToolbar.BackgroundImage"), System.Drawing.Image)
        Me.palMainToolbar.Controls.Add(Me.tbrMain)
        Me.palMainToolbar.Dock = CType(resources.GetObject("palMainToolbar.Dock"), System.Windows.Forms.DockStyle)
        Me.palMainToolbar.Enabled = CType(resources.GetObject("palMainToolbar.Enabled"), Boolean)
        Me.palMainToolbar.Font = CType(resources.GetObject("palMainToolbar.Font"), System.Drawing.Font)
        Me.palMainToolbar.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(120, Byte))
        Me.palMainToolbar.ImeMode = CType(resources.GetObject("palMainToolbar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palMainToolbar.Location = CType(resources.GetObject("palMainToolbar.Location"), System.Drawing.Point)
        Me.palMainToolbar.Name = "palMainToolbar"
        Me.palMainToolbar.RightToLeft = CType(resources.GetObject("palMainToolbar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palMainToolbar.Size = CType(resources.GetObject("palMainToolbar.Size"), System.Drawing.Size)
        Me.palMainToolbar.TabIndex = CType(resources.GetObject("palMainToolbar.TabIndex"), Integer)
        Me.palMainToolbar.Text = resources.GetString("palMainToolbar.Text")
        Me.totGeneral.SetToolTip(Me.palMainToolbar, resources.GetString("palMainToolbar.ToolTip"))
        Me.palMainToolbar.Visible = CType(resources.GetObject("palMainToolbar.Visible"), Boolean)
        '
        'mamMain
        '
        Me.mamMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFile, Me.meiEdit, Me.meiView, Me.meiAdj, Me.meiTools, Me.meiService, Me.meiHelp})
        Me.mamMain.RightToLeft = CType(resources.GetObject("mamMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'meiFile
        '
        Me.meiFile.Enabled = CType(resources.GetObject("meiFile.Enabled"), Boolean)
        Me.meiFile.Index = 0
        Me.meiFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFile_OpenFile, Me.meiFile_OpenFolder, Me.meiFile_Close, Me.meiFile_CloseAll, Me.meiFile_Sep1, Me.meiFile_Revert, Me.meiFile_Save, Me.meiFile_SaveAs, Me.meiFile_Delete, Me.meiFile_Sep2, Me.meiFile_Acquire, Me.meiFile_Sep10, Me.meiFile_Print, Me.meiFile_PrintIndex, Me.meiFile_Sep9, Me.meiFile_Show, Me.meiFile_ColNum, Me.meiFile_Sep4, Me.meiFile_RecentFiles, Me.meiFile_Sep3, Me.meiFile_Exit})
        Me.meiFile.Shortcut = CType(resources.GetObject("meiFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile.ShowShortcut = CType(resources.GetObject("meiFile.ShowShortcut"), Boolean)
        Me.meiFile.Text = resources.GetString("meiFile.Text")
        Me.meiFile.Visible = CType(resources.GetObject("meiFile.Visible"), Boolean)
        '
        'meiFile_OpenFile
        '
        Me.meiFile_OpenFile.Enabled = CType(resources.GetObject("meiFile_OpenFile.Enabled"), Boolean)
        Me.meiFile_OpenFile.Index = 0
        Me.meiFile_OpenFile.Shortcut = CType(resources.GetObject("meiFile_OpenFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_OpenFile.ShowShortcut = CType(resources.GetObject("meiFile_OpenFile.ShowShortcut"), Boolean)
        Me.meiFile_OpenFile.Text = resources.GetString("meiFile_OpenFile.Text")
        Me.meiFile_OpenFile.Visible = CType(resources.GetObject("meiFile_OpenFile.Visible"), Boolean)
        '
        'meiFile_OpenFolder
        '
        Me.meiFile_OpenFolder.Enabled = CType(resources.GetObject("meiFile_OpenFolder.Enabled"), Boolean)
        Me.meiFile_OpenFolder.Index = 1
        Me.meiFile_OpenFolder.Shortcut = CType(resources.GetObject("meiFile_OpenFolder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_OpenFolder.ShowShortcut = CType(resources.GetObject("meiFile_OpenFolder.ShowShortcut"), Boolean)
        Me.meiFile_OpenFolder.Text = resources.GetString("meiFile_OpenFolder.Text")
        Me.meiFile_OpenFolder.Visible = CType(resources.GetObject("meiFile_OpenFolder.Visible"), Boolean)
        '
        'meiFile_Close
        '
        Me.meiFile_Close.Enabled = CType(resources.GetObject("meiFile_Close.Enabled"), Boolean)
        Me.meiFile_Close.Index = 2
        Me.meiFile_Close.Shortcut = CType(resources.GetObject("meiFile_Close.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Close.ShowShortcut = CType(resources.GetObject("meiFile_Close.ShowShortcut"), Boolean)
        Me.meiFile_Close.Text = resources.GetString("meiFile_Close.Text")
        Me.meiFile_Close.Visible = CType(resources.GetObject("meiFile_Close.Visible"), Boolean)
        '
        'meiFile_CloseAll
        '
        Me.meiFile_CloseAll.Enabled = CType(resources.GetObject("meiFile_CloseAll.Enabled"), Boolean)
        Me.meiFile_CloseAll.Index = 3
        Me.meiFile_CloseAll.Shortcut = CType(resources.GetObject("meiFile_CloseAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_CloseAll.ShowShortcut = CType(resources.GetObject("meiFile_CloseAll.ShowShortcut"), Boolean)
        Me.meiFile_CloseAll.Text = resources.GetString("meiFile_CloseAll.Text")
        Me.meiFile_CloseAll.Visible = CType(resources.GetObject("meiFile_CloseAll.Visible"), Boolean)
        '
        'meiFile_Sep1
        '
        Me.meiFile_Sep1.Enabled = CType(resources.GetObject("meiFile_Sep1.Enabled"), Boolean)
        Me.meiFile_Sep1.Index = 4
        Me.meiFile_Sep1.Shortcut = CType(resources.GetObject("meiFile_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep1.ShowShortcut = CType(resources.GetObject("meiFile_Sep1.ShowShortcut"), Boolean)
        Me.meiFile_Sep1.Text = resources.GetString("meiFile_Sep1.Text")
        Me.meiFile_Sep1.Visible = CType(resources.GetObject("meiFile_Sep1.Visible"), Boolean)
        '
        'meiFile_Revert
        '
        Me.meiFile_Revert.Enabled = CType(resources.GetObject("meiFile_Revert.Enabled"), Boolean)
        Me.meiFile_Revert.Index = 5
        Me.meiFile_Revert.Shortcut = CType(resources.GetObject("meiFile_Revert.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Revert.ShowShortcut = CType(resources.GetObject("meiFile_Revert.ShowShortcut"), Boolean)
        Me.meiFile_Revert.Text = resources.GetString("meiFile_Revert.Text")
        Me.meiFile_Revert.Visible = CType(resources.GetObject("meiFile_Revert.Visible"), Boolean)
        '
        'meiFile_Save
        '
        Me.meiFile_Save.Enabled = CType(resources.GetObject("meiFile_Save.Enabled"), Boolean)
        Me.meiFile_Save.Index = 6
        Me.meiFile_Save.Shortcut = CType(resources.GetObject("meiFile_Save.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Save.ShowShortcut = CType(resources.GetObject("meiFile_Save.ShowShortcut"), Boolean)
        Me.meiFile_Save.Text = resources.GetString("meiFile_Save.Text")
        Me.meiFile_Save.Visible = CType(resources.GetObject("meiFile_Save.Visible"), Boolean)
        '
        'meiFile_SaveAs
        '
        Me.meiFile_SaveAs.Enabled = CType(resources.GetObject("meiFile_SaveAs.Enabled"), Boolean)
        Me.meiFile_SaveAs.Index = 7
        Me.meiFile_SaveAs.Shortcut = CType(resources.GetObject("meiFile_SaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_SaveAs.ShowShortcut = CType(resources.GetObject("meiFile_SaveAs.ShowShortcut"), Boolean)
        Me.meiFile_SaveAs.Text = resources.GetString("meiFile_SaveAs.Text")
        Me.meiFile_SaveAs.Visible = CType(resources.GetObject("meiFile_SaveAs.Visible"), Boolean)
        '
        'meiFile_Delete
        '
        Me.meiFile_Delete.Enabled = CType(resources.GetObject("meiFile_Delete.Enabled"), Boolean)
        Me.meiFile_Delete.Index = 8
        Me.meiFile_Delete.Shortcut = CType(resources.GetObject("meiFile_Delete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Delete.ShowShortcut = CType(resources.GetObject("meiFile_Delete.ShowShortcut"), Boolean)
        Me.meiFile_Delete.Text = resources.GetString("meiFile_Delete.Text")
        Me.meiFile_Delete.Visible = CType(resources.GetObject("meiFile_Delete.Visible"), Boolean)
        '
        'meiFile_Sep2
        '
        Me.meiFile_Sep2.Enabled = CType(resources.GetObject("meiFile_Sep2.Enabled"), Boolean)
        Me.meiFile_Sep2.Index = 9
        Me.meiFile_Sep2.Shortcut = CType(resources.GetObject("meiFile_Sep2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep2.ShowShortcut = CType(resources.GetObject("meiFile_Sep2.ShowShortcut"), Boolean)
        Me.meiFile_Sep2.Text = resources.GetString("meiFile_Sep2.Text")
        Me.meiFile_Sep2.Visible = CType(resources.GetObject("meiFile_Sep2.Visible"), Boolean)
        '
        'meiFile_Acquire
        '
        Me.meiFile_Acquire.Enabled = CType(resources.GetObject("meiFile_Acquire.Enabled"), Boolean)
        Me.meiFile_Acquire.Index = 10
        Me.meiFile_Acquire.Shortcut = CType(resources.GetObject("meiFile_Acquire.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Acquire.ShowShortcut = CType(resources.GetObject("meiFile_Acquire.ShowShortcut"), Boolean)
        Me.meiFile_Acquire.Text = resources.GetString("meiFile_Acquire.Text")
        Me.meiFile_Acquire.Visible = CType(resources.GetObject("meiFile_Acquire.Visible"), Boolean)
        '
        'meiFile_Sep10
        '
        Me.meiFile_Sep10.Enabled = CType(resources.GetObject("meiFile_Sep10.Enabled"), Boolean)
        Me.meiFile_Sep10.Index = 11
        Me.meiFile_Sep10.Shortcut = CType(resources.GetObject("meiFile_Sep10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep10.ShowShortcut = CType(resources.GetObject("meiFile_Sep10.ShowShortcut"), Boolean)
        Me.meiFile_Sep10.Text = resources.GetString("meiFile_Sep10.Text")
        Me.meiFile_Sep10.Visible = CType(resources.GetObject("meiFile_Sep10.Visible"), Boolean)
        '
        'meiFile_Print
        '
        Me.meiFile_Print.Enabled = CType(resources.GetObject("meiFile_Print.Enabled"), Boolean)
        Me.meiFile_Print.Index = 12
        Me.meiFile_Print.Shortcut = CType(resources.GetObject("meiFile_Print.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Print.ShowShortcut = CType(resources.GetObject("meiFile_Print.ShowShortcut"), Boolean)
        Me.meiFile_Print.Text = resources.GetString("meiFile_Print.Text")
        Me.meiFile_Print.Visible = CType(resources.GetObject("meiFile_Print.Visible"), Boolean)
        '
        'meiFile_PrintIndex
        '
        Me.meiFile_PrintIndex.Enabled = CType(resources.GetObject("meiFile_PrintIndex.Enabled"), Boolean)
        Me.meiFile_PrintIndex.Index = 13
        Me.meiFile_PrintIndex.Shortcut = CType(resources.GetObject("meiFile_PrintIndex.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_PrintIndex.ShowShortcut = CType(resources.GetObject("meiFile_PrintIndex.ShowShortcut"), Boolean)
        Me.meiFile_PrintIndex.Text = resources.GetString("meiFile_PrintIndex.Text")
        Me.meiFile_PrintIndex.Visible = CType(resources.GetObject("meiFile_PrintIndex.Visible"), Boolean)
        '
        'meiFile_Sep9
        '
        Me.meiFile_Sep9.Enabled = CType(resources.GetObject("meiFile_Sep9.Enabled"), Boolean)
        Me.meiFile_Sep9.Index = 14
        Me.meiFile_Sep9.Shortcut = CType(resources.GetObject("meiFile_Sep9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep9.ShowShortcut = CType(resources.GetObject("meiFile_Sep9.ShowShortcut"), Boolean)
        Me.meiFile_Sep9.Text = resources.GetString("meiFile_Sep9.Text")
        Me.meiFile_Sep9.Visible = CType(resources.GetObject("meiFile_Sep9.Visible"), Boolean)
        '
        'meiFile_Show
        '
        Me.meiFile_Show.Enabled = CType(resources.GetObject("meiFile_Show.Enabled"), Boolean)
        Me.meiFile_Show.Index = 15
        Me.meiFile_Show.Shortcut = CType(resources.GetObject("meiFile_Show.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Show.ShowShortcut = CType(resources.GetObject("meiFile_Show.ShowShortcut"), Boolean)
        Me.meiFile_Show.Text = resources.GetString("meiFile_Show.Text")
        Me.meiFile_Show.Visible = CType(resources.GetObject("meiFile_Show.Visible"), Boolean)
        '
        'meiFile_ColNum
        '
        Me.meiFile_ColNum.Enabled = CType(resources.GetObject("meiFile_ColNum.Enabled"), Boolean)
        Me.meiFile_ColNum.Index = 16
        Me.meiFile_ColNum.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFile_1Col, Me.meiFile_2Col, Me.meiFile_3Col, Me.meiFile_4Col, Me.meiFile_5Col})
        Me.meiFile_ColNum.Shortcut = CType(resources.GetObject("meiFile_ColNum.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_ColNum.ShowShortcut = CType(resources.GetObject("meiFile_ColNum.ShowShortcut"), Boolean)
        Me.meiFile_ColNum.Text = resources.GetString("meiFile_ColNum.Text")
        Me.meiFile_ColNum.Visible = CType(resources.GetObject("meiFile_ColNum.Visible"), Boolean)
        '
        'meiFile_1Col
        '
        Me.meiFile_1Col.Enabled = CType(resources.GetObject("meiFile_1Col.Enabled"), Boolean)
        Me.meiFile_1Col.Index = 0
        Me.meiFile_1Col.Shortcut = CType(resources.GetObject("meiFile_1Col.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_1Col.ShowShortcut = CType(resources.GetObject("meiFile_1Col.ShowShortcut"), Boolean)
        Me.meiFile_1Col.Text = resources.GetString("meiFile_1Col.Text")
        Me.meiFile_1Col.Visible = CType(resources.GetObject("meiFile_1Col.Visible"), Boolean)
        '
        'meiFile_2Col
        '
        Me.meiFile_2Col.Enabled = CType(resources.GetObject("meiFile_2Col.Enabled"), Boolean)
        Me.meiFile_2Col.Index = 1
        Me.meiFile_2Col.Shortcut = CType(resources.GetObject("meiFile_2Col.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_2Col.ShowShortcut = CType(resources.GetObject("meiFile_2Col.ShowShortcut"), Boolean)
        Me.meiFile_2Col.Text = resources.GetString("meiFile_2Col.Text")
        Me.meiFile_2Col.Visible = CType(resources.GetObject("meiFile_2Col.Visible"), Boolean)
        '
        'meiFile_3Col
        '
        Me.meiFile_3Col.Enabled = CType(resources.GetObject("meiFile_3Col.Enabled"), Boolean)
        Me.meiFile_3Col.Index = 2
        Me.meiFile_3Col.Shortcut = CType(resources.GetObject("meiFile_3Col.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_3Col.ShowShortcut = CType(resources.GetObject("meiFile_3Col.ShowShortcut"), Boolean)
        Me.meiFile_3Col.Text = resources.GetString("meiFile_3Col.Text")
        Me.meiFile_3Col.Visible = CType(resources.GetObject("meiFile_3Col.Visible"), Boolean)
        '
        'meiFile_4Col
        '
        Me.meiFile_4Col.Enabled = CType(resources.GetObject("meiFile_4Col.Enabled"), Boolean)
        Me.meiFile_4Col.Index = 3
        Me.meiFile_4Col.Shortcut = CType(resources.GetObject("meiFile_4Col.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_4Col.ShowShortcut = CType(resources.GetObject("meiFile_4Col.ShowShortcut"), Boolean)
        Me.meiFile_4Col.Text = resources.GetString("meiFile_4Col.Text")
        Me.meiFile_4Col.Visible = CType(resources.GetObject("meiFile_4Col.Visible"), Boolean)
        '
        'meiFile_5Col
        '
        Me.meiFile_5Col.Enabled = CType(resources.GetObject("meiFile_5Col.Enabled"), Boolean)
        Me.meiFile_5Col.Index = 4
        Me.meiFile_5Col.Shortcut = CType(resources.GetObject("meiFile_5Col.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_5Col.ShowShortcut = CType(resources.GetObject("meiFile_5Col.ShowShortcut"), Boolean)
        Me.meiFile_5Col.Text = resources.GetString("meiFile_5Col.Text")
        Me.meiFile_5Col.Visible = CType(resources.GetObject("meiFile_5Col.Visible"), Boolean)
        '
        'meiFile_Sep4
        '
        Me.meiFile_Sep4.Enabled = CType(resources.GetObject("meiFile_Sep4.Enabled"), Boolean)
        Me.meiFile_Sep4.Index = 17
        Me.meiFile_Sep4.Shortcut = CType(resources.GetObject("meiFile_Sep4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep4.ShowShortcut = CType(resources.GetObject("meiFile_Sep4.ShowShortcut"), Boolean)
        Me.meiFile_Sep4.Text = resources.GetString("meiFile_Sep4.Text")
        Me.meiFile_Sep4.Visible = CType(resources.GetObject("meiFile_Sep4.Visible"), Boolean)
        '
        'meiFile_RecentFiles
        '
        Me.meiFile_RecentFiles.Enabled = CType(resources.GetObject("meiFile_RecentFiles.Enabled"), Boolean)
        Me.meiFile_RecentFiles.Index = 18
        Me.meiFile_RecentFiles.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiFile_RecentFile1, Me.meiFile_RecentFile2, Me.meiFile_RecentFile3, Me.meiFile_RecentFile4, Me.meiFile_RecentFile5})
        Me.meiFile_RecentFiles.Shortcut = CType(resources.GetObject("meiFile_RecentFiles.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFiles.ShowShortcut = CType(resources.GetObject("meiFile_RecentFiles.ShowShortcut"), Boolean)
        Me.meiFile_RecentFiles.Text = resources.GetString("meiFile_RecentFiles.Text")
        Me.meiFile_RecentFiles.Visible = CType(resources.GetObject("meiFile_RecentFiles.Visible"), Boolean)
        '
        'meiFile_RecentFile1
        '
        Me.meiFile_RecentFile1.Enabled = CType(resources.GetObject("meiFile_RecentFile1.Enabled"), Boolean)
        Me.meiFile_RecentFile1.Index = 0
        Me.meiFile_RecentFile1.Shortcut = CType(resources.GetObject("meiFile_RecentFile1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFile1.ShowShortcut = CType(resources.GetObject("meiFile_RecentFile1.ShowShortcut"), Boolean)
        Me.meiFile_RecentFile1.Text = resources.GetString("meiFile_RecentFile1.Text")
        Me.meiFile_RecentFile1.Visible = CType(resources.GetObject("meiFile_RecentFile1.Visible"), Boolean)
        '
        'meiFile_RecentFile2
        '
        Me.meiFile_RecentFile2.Enabled = CType(resources.GetObject("meiFile_RecentFile2.Enabled"), Boolean)
        Me.meiFile_RecentFile2.Index = 1
        Me.meiFile_RecentFile2.Shortcut = CType(resources.GetObject("meiFile_RecentFile2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFile2.ShowShortcut = CType(resources.GetObject("meiFile_RecentFile2.ShowShortcut"), Boolean)
        Me.meiFile_RecentFile2.Text = resources.GetString("meiFile_RecentFile2.Text")
        Me.meiFile_RecentFile2.Visible = CType(resources.GetObject("meiFile_RecentFile2.Visible"), Boolean)
        '
        'meiFile_RecentFile3
        '
        Me.meiFile_RecentFile3.Enabled = CType(resources.GetObject("meiFile_RecentFile3.Enabled"), Boolean)
        Me.meiFile_RecentFile3.Index = 2
        Me.meiFile_RecentFile3.Shortcut = CType(resources.GetObject("meiFile_RecentFile3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFile3.ShowShortcut = CType(resources.GetObject("meiFile_RecentFile3.ShowShortcut"), Boolean)
        Me.meiFile_RecentFile3.Text = resources.GetString("meiFile_RecentFile3.Text")
        Me.meiFile_RecentFile3.Visible = CType(resources.GetObject("meiFile_RecentFile3.Visible"), Boolean)
        '
        'meiFile_RecentFile4
        '
        Me.meiFile_RecentFile4.Enabled = CType(resources.GetObject("meiFile_RecentFile4.Enabled"), Boolean)
        Me.meiFile_RecentFile4.Index = 3
        Me.meiFile_RecentFile4.Shortcut = CType(resources.GetObject("meiFile_RecentFile4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFile4.ShowShortcut = CType(resources.GetObject("meiFile_RecentFile4.ShowShortcut"), Boolean)
        Me.meiFile_RecentFile4.Text = resources.GetString("meiFile_RecentFile4.Text")
        Me.meiFile_RecentFile4.Visible = CType(resources.GetObject("meiFile_RecentFile4.Visible"), Boolean)
        '
        'meiFile_RecentFile5
        '
        Me.meiFile_RecentFile5.Enabled = CType(resources.GetObject("meiFile_RecentFile5.Enabled"), Boolean)
        Me.meiFile_RecentFile5.Index = 4
        Me.meiFile_RecentFile5.Shortcut = CType(resources.GetObject("meiFile_RecentFile5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_RecentFile5.ShowShortcut = CType(resources.GetObject("meiFile_RecentFile5.ShowShortcut"), Boolean)
        Me.meiFile_RecentFile5.Text = resources.GetString("meiFile_RecentFile5.Text")
        Me.meiFile_RecentFile5.Visible = CType(resources.GetObject("meiFile_RecentFile5.Visible"), Boolean)
        '
        'meiFile_Sep3
        '
        Me.meiFile_Sep3.Enabled = CType(resources.GetObject("meiFile_Sep3.Enabled"), Boolean)
        Me.meiFile_Sep3.Index = 19
        Me.meiFile_Sep3.Shortcut = CType(resources.GetObject("meiFile_Sep3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Sep3.ShowShortcut = CType(resources.GetObject("meiFile_Sep3.ShowShortcut"), Boolean)
        Me.meiFile_Sep3.Text = resources.GetString("meiFile_Sep3.Text")
        Me.meiFile_Sep3.Visible = CType(resources.GetObject("meiFile_Sep3.Visible"), Boolean)
        '
        'meiFile_Exit
        '
        Me.meiFile_Exit.Enabled = CType(resources.GetObject("meiFile_Exit.Enabled"), Boolean)
        Me.meiFile_Exit.Index = 20
        Me.meiFile_Exit.Shortcut = CType(resources.GetObject("meiFile_Exit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiFile_Exit.ShowShortcut = CType(resources.GetObject("meiFile_Exit.ShowShortcut"), Boolean)
        Me.meiFile_Exit.Text = resources.GetString("meiFile_Exit.Text")
        Me.meiFile_Exit.Visible = CType(resources.GetObject("meiFile_Exit.Visible"), Boolean)
        '
        'meiEdit
        '
        Me.meiEdit.Enabled = CType(resources.GetObject("meiEdit.Enabled"), Boolean)
        Me.meiEdit.Index = 1
        Me.meiEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiEdit_Undo, Me.meiEdit_Redo, Me.meiEdit_Sep1, Me.meiEdit_ClipboardImage, Me.meiEdit_Sep3, Me.meiEdit_SelectAll, Me.meiEdit_Inverse, Me.meiEdit_Sep4, Me.meiEdit_CopyFiles, Me.meiEdit_MoveFiles, Me.meiEdit_Sep2, Me.meiEdit_SortAsc, Me.meiEdit_SortDec})
        Me.meiEdit.Shortcut = CType(resources.GetObject("meiEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit.ShowShortcut = CType(resources.GetObject("meiEdit.ShowShortcut"), Boolean)
        Me.meiEdit.Text = resources.GetString("meiEdit.Text")
        Me.meiEdit.Visible = CType(resources.GetObject("meiEdit.Visible"), Boolean)
        '
        'meiEdit_Undo
        '
        Me.meiEdit_Undo.Enabled = CType(resources.GetObject("meiEdit_Undo.Enabled"), Boolean)
        Me.meiEdit_Undo.Index = 0
        Me.meiEdit_Undo.Shortcut = CType(resources.GetObject("meiEdit_Undo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Undo.ShowShortcut = CType(resources.GetObject("meiEdit_Undo.ShowShortcut"), Boolean)
        Me.meiEdit_Undo.Text = resources.GetString("meiEdit_Undo.Text")
        Me.meiEdit_Undo.Visible = CType(resources.GetObject("meiEdit_Undo.Visible"), Boolean)
        '
        'meiEdit_Redo
        '
        Me.meiEdit_Redo.Enabled = CType(resources.GetObject("meiEdit_Redo.Enabled"), Boolean)
        Me.meiEdit_Redo.Index = 1
        Me.meiEdit_Redo.Shortcut = CType(resources.GetObject("meiEdit_Redo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Redo.ShowShortcut = CType(resources.GetObject("meiEdit_Redo.ShowShortcut"), Boolean)
        Me.meiEdit_Redo.Text = resources.GetString("meiEdit_Redo.Text")
        Me.meiEdit_Redo.Visible = CType(resources.GetObject("meiEdit_Redo.Visible"), Boolean)
        '
        'meiEdit_Sep1
        '
        Me.meiEdit_Sep1.Enabled = CType(resources.GetObject("meiEdit_Sep1.Enabled"), Boolean)
        Me.meiEdit_Sep1.Index = 2
        Me.meiEdit_Sep1.Shortcut = CType(resources.GetObject("meiEdit_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Sep1.ShowShortcut = CType(resources.GetObject("meiEdit_Sep1.ShowShortcut"), Boolean)
        Me.meiEdit_Sep1.Text = resources.GetString("meiEdit_Sep1.Text")
        Me.meiEdit_Sep1.Visible = CType(resources.GetObject("meiEdit_Sep1.Visible"), Boolean)

    End Sub

#End Region

End Class

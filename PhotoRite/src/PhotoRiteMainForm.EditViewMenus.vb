Partial Public Class PhotoRiteMainForm
    Inherits Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'meiEdit_ClipboardImage
        '
        Me.meiEdit_ClipboardImage.Enabled = CType(resources.GetObject("meiEdit_ClipboardImage.Enabled"), Boolean)
        Me.meiEdit_ClipboardImage.Index = 3
        Me.meiEdit_ClipboardImage.Shortcut = CType(resources.GetObject("meiEdit_ClipboardImage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_ClipboardImage.ShowShortcut = CType(resources.GetObject("meiEdit_ClipboardImage.ShowShortcut"), Boolean)
        Me.meiEdit_ClipboardImage.Text = resources.GetString("meiEdit_ClipboardImage.Text")
        Me.meiEdit_ClipboardImage.Visible = CType(resources.GetObject("meiEdit_ClipboardImage.Visible"), Boolean)
        '
        'meiEdit_Sep3
        '
        Me.meiEdit_Sep3.Enabled = CType(resources.GetObject("meiEdit_Sep3.Enabled"), Boolean)
        Me.meiEdit_Sep3.Index = 4
        Me.meiEdit_Sep3.Shortcut = CType(resources.GetObject("meiEdit_Sep3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Sep3.ShowShortcut = CType(resources.GetObject("meiEdit_Sep3.ShowShortcut"), Boolean)
        Me.meiEdit_Sep3.Text = resources.GetString("meiEdit_Sep3.Text")
        Me.meiEdit_Sep3.Visible = CType(resources.GetObject("meiEdit_Sep3.Visible"), Boolean)
        '
        'meiEdit_SelectAll
        '
        Me.meiEdit_SelectAll.Enabled = CType(resources.GetObject("meiEdit_SelectAll.Enabled"), Boolean)
        Me.meiEdit_SelectAll.Index = 5
        Me.meiEdit_SelectAll.Shortcut = CType(resources.GetObject("meiEdit_SelectAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SelectAll.ShowShortcut = CType(resources.GetObject("meiEdit_SelectAll.ShowShortcut"), Boolean)
        Me.meiEdit_SelectAll.Text = resources.GetString("meiEdit_SelectAll.Text")
        Me.meiEdit_SelectAll.Visible = CType(resources.GetObject("meiEdit_SelectAll.Visible"), Boolean)
        '
        'meiEdit_Inverse
        '
        Me.meiEdit_Inverse.Enabled = CType(resources.GetObject("meiEdit_Inverse.Enabled"), Boolean)
        Me.meiEdit_Inverse.Index = 6
        Me.meiEdit_Inverse.Shortcut = CType(resources.GetObject("meiEdit_Inverse.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Inverse.ShowShortcut = CType(resources.GetObject("meiEdit_Inverse.ShowShortcut"), Boolean)
        Me.meiEdit_Inverse.Text = resources.GetString("meiEdit_Inverse.Text")
        Me.meiEdit_Inverse.Visible = CType(resources.GetObject("meiEdit_Inverse.Visible"), Boolean)
        '
        'meiEdit_Sep4
        '
        Me.meiEdit_Sep4.Enabled = CType(resources.GetObject("meiEdit_Sep4.Enabled"), Boolean)
        Me.meiEdit_Sep4.Index = 7
        Me.meiEdit_Sep4.Shortcut = CType(resources.GetObject("meiEdit_Sep4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Sep4.ShowShortcut = CType(resources.GetObject("meiEdit_Sep4.ShowShortcut"), Boolean)
        Me.meiEdit_Sep4.Text = resources.GetString("meiEdit_Sep4.Text")
        Me.meiEdit_Sep4.Visible = CType(resources.GetObject("meiEdit_Sep4.Visible"), Boolean)
        '
        'meiEdit_CopyFiles
        '
        Me.meiEdit_CopyFiles.Enabled = CType(resources.GetObject("meiEdit_CopyFiles.Enabled"), Boolean)
        Me.meiEdit_CopyFiles.Index = 8
        Me.meiEdit_CopyFiles.Shortcut = CType(resources.GetObject("meiEdit_CopyFiles.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_CopyFiles.ShowShortcut = CType(resources.GetObject("meiEdit_CopyFiles.ShowShortcut"), Boolean)
        Me.meiEdit_CopyFiles.Text = resources.GetString("meiEdit_CopyFiles.Text")
        Me.meiEdit_CopyFiles.Visible = CType(resources.GetObject("meiEdit_CopyFiles.Visible"), Boolean)
        '
        'meiEdit_MoveFiles
        '
        Me.meiEdit_MoveFiles.Enabled = CType(resources.GetObject("meiEdit_MoveFiles.Enabled"), Boolean)
        Me.meiEdit_MoveFiles.Index = 9
        Me.meiEdit_MoveFiles.Shortcut = CType(resources.GetObject("meiEdit_MoveFiles.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_MoveFiles.ShowShortcut = CType(resources.GetObject("meiEdit_MoveFiles.ShowShortcut"), Boolean)
        Me.meiEdit_MoveFiles.Text = resources.GetString("meiEdit_MoveFiles.Text")
        Me.meiEdit_MoveFiles.Visible = CType(resources.GetObject("meiEdit_MoveFiles.Visible"), Boolean)
        '
        'meiEdit_Sep2
        '
        Me.meiEdit_Sep2.Enabled = CType(resources.GetObject("meiEdit_Sep2.Enabled"), Boolean)
        Me.meiEdit_Sep2.Index = 10
        Me.meiEdit_Sep2.Shortcut = CType(resources.GetObject("meiEdit_Sep2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_Sep2.ShowShortcut = CType(resources.GetObject("meiEdit_Sep2.ShowShortcut"), Boolean)
        Me.meiEdit_Sep2.Text = resources.GetString("meiEdit_Sep2.Text")
        Me.meiEdit_Sep2.Visible = CType(resources.GetObject("meiEdit_Sep2.Visible"), Boolean)
        '
        'meiEdit_SortAsc
        '
        Me.meiEdit_SortAsc.Enabled = CType(resources.GetObject("meiEdit_SortAsc.Enabled"), Boolean)
        Me.meiEdit_SortAsc.Index = 11
        Me.meiEdit_SortAsc.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiEdit_SortAsc_Filename, Me.meiEdit_SortAsc_Size, Me.meiEdit_SortAsc_Dimension, Me.meiEdit_SortAsc_Date})
        Me.meiEdit_SortAsc.Shortcut = CType(resources.GetObject("meiEdit_SortAsc.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortAsc.ShowShortcut = CType(resources.GetObject("meiEdit_SortAsc.ShowShortcut"), Boolean)
        Me.meiEdit_SortAsc.Text = resources.GetString("meiEdit_SortAsc.Text")
        Me.meiEdit_SortAsc.Visible = CType(resources.GetObject("meiEdit_SortAsc.Visible"), Boolean)
        '
        'meiEdit_SortAsc_Filename
        '
        Me.meiEdit_SortAsc_Filename.Enabled = CType(resources.GetObject("meiEdit_SortAsc_Filename.Enabled"), Boolean)
        Me.meiEdit_SortAsc_Filename.Index = 0
        Me.meiEdit_SortAsc_Filename.Shortcut = CType(resources.GetObject("meiEdit_SortAsc_Filename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortAsc_Filename.ShowShortcut = CType(resources.GetObject("meiEdit_SortAsc_Filename.ShowShortcut"), Boolean)
        Me.meiEdit_SortAsc_Filename.Text = resources.GetString("meiEdit_SortAsc_Filename.Text")
        Me.meiEdit_SortAsc_Filename.Visible = CType(resources.GetObject("meiEdit_SortAsc_Filename.Visible"), Boolean)
        '
        'meiEdit_SortAsc_Size
        '
        Me.meiEdit_SortAsc_Size.Enabled = CType(resources.GetObject("meiEdit_SortAsc_Size.Enabled"), Boolean)
        Me.meiEdit_SortAsc_Size.Index = 1
        Me.meiEdit_SortAsc_Size.Shortcut = CType(resources.GetObject("meiEdit_SortAsc_Size.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortAsc_Size.ShowShortcut = CType(resources.GetObject("meiEdit_SortAsc_Size.ShowShortcut"), Boolean)
        Me.meiEdit_SortAsc_Size.Text = resources.GetString("meiEdit_SortAsc_Size.Text")
        Me.meiEdit_SortAsc_Size.Visible = CType(resources.GetObject("meiEdit_SortAsc_Size.Visible"), Boolean)
        '
        'meiEdit_SortAsc_Dimension
        '
        Me.meiEdit_SortAsc_Dimension.Enabled = CType(resources.GetObject("meiEdit_SortAsc_Dimension.Enabled"), Boolean)
        Me.meiEdit_SortAsc_Dimension.Index = 2
        Me.meiEdit_SortAsc_Dimension.Shortcut = CType(resources.GetObject("meiEdit_SortAsc_Dimension.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortAsc_Dimension.ShowShortcut = CType(resources.GetObject("meiEdit_SortAsc_Dimension.ShowShortcut"), Boolean)
        Me.meiEdit_SortAsc_Dimension.Text = resources.GetString("meiEdit_SortAsc_Dimension.Text")
        Me.meiEdit_SortAsc_Dimension.Visible = CType(resources.GetObject("meiEdit_SortAsc_Dimension.Visible"), Boolean)
        '
        'meiEdit_SortAsc_Date
        '
        Me.meiEdit_SortAsc_Date.Enabled = CType(resources.GetObject("meiEdit_SortAsc_Date.Enabled"), Boolean)
        Me.meiEdit_SortAsc_Date.Index = 3
        Me.meiEdit_SortAsc_Date.Shortcut = CType(resources.GetObject("meiEdit_SortAsc_Date.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortAsc_Date.ShowShortcut = CType(resources.GetObject("meiEdit_SortAsc_Date.ShowShortcut"), Boolean)
        Me.meiEdit_SortAsc_Date.Text = resources.GetString("meiEdit_SortAsc_Date.Text")
        Me.meiEdit_SortAsc_Date.Visible = CType(resources.GetObject("meiEdit_SortAsc_Date.Visible"), Boolean)
        '
        'meiEdit_SortDec
        '
        Me.meiEdit_SortDec.Enabled = CType(resources.GetObject("meiEdit_SortDec.Enabled"), Boolean)
        Me.meiEdit_SortDec.Index = 12
        Me.meiEdit_SortDec.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiEdit_SortDec_Filename, Me.meiEdit_SortDec_Size, Me.meiEdit_SortDec_Dimension, Me.meiEdit_SortDec_Date})
        Me.meiEdit_SortDec.Shortcut = CType(resources.GetObject("meiEdit_SortDec.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortDec.ShowShortcut = CType(resources.GetObject("meiEdit_SortDec.ShowShortcut"), Boolean)
        Me.meiEdit_SortDec.Text = resources.GetString("meiEdit_SortDec.Text")
        Me.meiEdit_SortDec.Visible = CType(resources.GetObject("meiEdit_SortDec.Visible"), Boolean)
        '
        'meiEdit_SortDec_Filename
        '
        Me.meiEdit_SortDec_Filename.Enabled = CType(resources.GetObject("meiEdit_SortDec_Filename.Enabled"), Boolean)
        Me.meiEdit_SortDec_Filename.Index = 0
        Me.meiEdit_SortDec_Filename.Shortcut = CType(resources.GetObject("meiEdit_SortDec_Filename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortDec_Filename.ShowShortcut = CType(resources.GetObject("meiEdit_SortDec_Filename.ShowShortcut"), Boolean)
        Me.meiEdit_SortDec_Filename.Text = resources.GetString("meiEdit_SortDec_Filename.Text")
        Me.meiEdit_SortDec_Filename.Visible = CType(resources.GetObject("meiEdit_SortDec_Filename.Visible"), Boolean)
        '
        'meiEdit_SortDec_Size
        '
        Me.meiEdit_SortDec_Size.Enabled = CType(resources.GetObject("meiEdit_SortDec_Size.Enabled"), Boolean)
        Me.meiEdit_SortDec_Size.Index = 1
        Me.meiEdit_SortDec_Size.Shortcut = CType(resources.GetObject("meiEdit_SortDec_Size.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortDec_Size.ShowShortcut = CType(resources.GetObject("meiEdit_SortDec_Size.ShowShortcut"), Boolean)
        Me.meiEdit_SortDec_Size.Text = resources.GetString("meiEdit_SortDec_Size.Text")
        Me.meiEdit_SortDec_Size.Visible = CType(resources.GetObject("meiEdit_SortDec_Size.Visible"), Boolean)
        '
        'meiEdit_SortDec_Dimension
        '
        Me.meiEdit_SortDec_Dimension.Enabled = CType(resources.GetObject("meiEdit_SortDec_Dimension.Enabled"), Boolean)
        Me.meiEdit_SortDec_Dimension.Index = 2
        Me.meiEdit_SortDec_Dimension.Shortcut = CType(resources.GetObject("meiEdit_SortDec_Dimension.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortDec_Dimension.ShowShortcut = CType(resources.GetObject("meiEdit_SortDec_Dimension.ShowShortcut"), Boolean)
        Me.meiEdit_SortDec_Dimension.Text = resources.GetString("meiEdit_SortDec_Dimension.Text")
        Me.meiEdit_SortDec_Dimension.Visible = CType(resources.GetObject("meiEdit_SortDec_Dimension.Visible"), Boolean)
        '
        'meiEdit_SortDec_Date
        '
        Me.meiEdit_SortDec_Date.Enabled = CType(resources.GetObject("meiEdit_SortDec_Date.Enabled"), Boolean)
        Me.meiEdit_SortDec_Date.Index = 3
        Me.meiEdit_SortDec_Date.Shortcut = CType(resources.GetObject("meiEdit_SortDec_Date.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiEdit_SortDec_Date.ShowShortcut = CType(resources.GetObject("meiEdit_SortDec_Date.ShowShortcut"), Boolean)
        Me.meiEdit_SortDec_Date.Text = resources.GetString("meiEdit_SortDec_Date.Text")
        Me.meiEdit_SortDec_Date.Visible = CType(resources.GetObject("meiEdit_SortDec_Date.Visible"), Boolean)
        '
        'meiView
        '
        Me.meiView.Enabled = CType(resources.GetObject("meiView.Enabled"), Boolean)
        Me.meiView.Index = 2
        Me.meiView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiView_ZoomIn, Me.meiView_ZoomOut, Me.meiView_ActualSize, Me.meiView_FitToWin, Me.meiView_FullScreenDisplay, Me.meiView_Magnify, Me.meiView_Sep1, Me.meiView_FullScreen, Me.meiView_Sep2, Me.meiView_LargeIconToolbar, Me.meiView_ImageToolbar, Me.meiView_Statusbar, Me.meiView_ShortcutTab})
        Me.meiView.Shortcut = CType(resources.GetObject("meiView.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView.ShowShortcut = CType(resources.GetObject("meiView.ShowShortcut"), Boolean)
        Me.meiView.Text = resources.GetString("meiView.Text")
        Me.meiView.Visible = CType(resources.GetObject("meiView.Visible"), Boolean)
        '
        'meiView_ZoomIn
        '
        Me.meiView_ZoomIn.Enabled = CType(resources.GetObject("meiView_ZoomIn.Enabled"), Boolean)
        Me.meiView_ZoomIn.Index = 0
        Me.meiView_ZoomIn.Shortcut = CType(resources.GetObject("meiView_ZoomIn.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_ZoomIn.ShowShortcut = CType(resources.GetObject("meiView_ZoomIn.ShowShortcut"), Boolean)
        Me.meiView_ZoomIn.Text = resources.GetString("meiView_ZoomIn.Text")
        Me.meiView_ZoomIn.Visible = CType(resources.GetObject("meiView_ZoomIn.Visible"), Boolean)
        '
        'meiView_ZoomOut
        '
        Me.meiView_ZoomOut.Enabled = CType(resources.GetObject("meiView_ZoomOut.Enabled"), Boolean)
        Me.meiView_ZoomOut.Index = 1
        Me.meiView_ZoomOut.Shortcut = CType(resources.GetObject("meiView_ZoomOut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_ZoomOut.ShowShortcut = CType(resources.GetObject("meiView_ZoomOut.ShowShortcut"), Boolean)
        Me.meiView_ZoomOut.Text = resources.GetString("meiView_ZoomOut.Text")
        Me.meiView_ZoomOut.Visible = CType(resources.GetObject("meiView_ZoomOut.Visible"), Boolean)
        '
        'meiView_ActualSize
        '
        Me.meiView_ActualSize.Enabled = CType(resources.GetObject("meiView_ActualSize.Enabled"), Boolean)
        Me.meiView_ActualSize.Index = 2
        Me.meiView_ActualSize.Shortcut = CType(resources.GetObject("meiView_ActualSize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_ActualSize.ShowShortcut = CType(resources.GetObject("meiView_ActualSize.ShowShortcut"), Boolean)
        Me.meiView_ActualSize.Text = resources.GetString("meiView_ActualSize.Text")
        Me.meiView_ActualSize.Visible = CType(resources.GetObject("meiView_ActualSize.Visible"), Boolean)
        '
        'meiView_FitToWin
        '
        Me.meiView_FitToWin.Enabled = CType(resources.GetObject("meiView_FitToWin.Enabled"), Boolean)
        Me.meiView_FitToWin.Index = 3
        Me.meiView_FitToWin.Shortcut = CType(resources.GetObject("meiView_FitToWin.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_FitToWin.ShowShortcut = CType(resources.GetObject("meiView_FitToWin.ShowShortcut"), Boolean)
        Me.meiView_FitToWin.Text = resources.GetString("meiView_FitToWin.Text")
        Me.meiView_FitToWin.Visible = CType(resources.GetObject("meiView_FitToWin.Visible"), Boolean)
        '
        'meiView_FullScreenDisplay
        '
        Me.meiView_FullScreenDisplay.Enabled = CType(resources.GetObject("meiView_FullScreenDisplay.Enabled"), Boolean)
        Me.meiView_FullScreenDisplay.Index = 4
        Me.meiView_FullScreenDisplay.Shortcut = CType(resources.GetObject("meiView_FullScreenDisplay.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_FullScreenDisplay.ShowShortcut = CType(resources.GetObject("meiView_FullScreenDisplay.ShowShortcut"), Boolean)
        Me.meiView_FullScreenDisplay.Text = resources.GetString("meiView_FullScreenDisplay.Text")
        Me.meiView_FullScreenDisplay.Visible = CType(resources.GetObject("meiView_FullScreenDisplay.Visible"), Boolean)
        '
        'meiView_Magnify
        '
        Me.meiView_Magnify.Enabled = CType(resources.GetObject("meiView_Magnify.Enabled"), Boolean)
        Me.meiView_Magnify.Index = 5
        Me.meiView_Magnify.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiView_Magnify_12, Me.meiView_Magnify_25, Me.meiView_Magnify_50, Me.meiView_Magnify_75, Me.meiView_Magnify_100, Me.meiView_Magnify_125, Me.meiView_Magnify_150, Me.meiView_Magnify_200, Me.meiView_Magnify_400, Me.meiView_Magnify_800, Me.meiView_Magnify_1600, Me.meiView_Magnify_3200, Me.meiView_Magnify_6400})
        Me.meiView_Magnify.Shortcut = CType(resources.GetObject("meiView_Magnify.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify.ShowShortcut = CType(resources.GetObject("meiView_Magnify.ShowShortcut"), Boolean)
        Me.meiView_Magnify.Text = resources.GetString("meiView_Magnify.Text")
        Me.meiView_Magnify.Visible = CType(resources.GetObject("meiView_Magnify.Visible"), Boolean)
        '
        'meiView_Magnify_12
        '
        Me.meiView_Magnify_12.Enabled = CType(resources.GetObject("meiView_Magnify_12.Enabled"), Boolean)
        Me.meiView_Magnify_12.Index = 0
        Me.meiView_Magnify_12.Shortcut = CType(resources.GetObject("meiView_Magnify_12.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_12.ShowShortcut = CType(resources.GetObject("meiView_Magnify_12.ShowShortcut"), Boolean)
        Me.meiView_Magnify_12.Text = resources.GetString("meiView_Magnify_12.Text")
        Me.meiView_Magnify_12.Visible = CType(resources.GetObject("meiView_Magnify_12.Visible"), Boolean)
        '
        'meiView_Magnify_25
        '
        Me.meiView_Magnify_25.Enabled = CType(resources.GetObject("meiView_Magnify_25.Enabled"), Boolean)
        Me.meiView_Magnify_25.Index = 1
        Me.meiView_Magnify_25.Shortcut = CType(resources.GetObject("meiView_Magnify_25.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_25.ShowShortcut = CType(resources.GetObject("meiView_Magnify_25.ShowShortcut"), Boolean)
        Me.meiView_Magnify_25.Text = resources.GetString("meiView_Magnify_25.Text")
        Me.meiView_Magnify_25.Visible = CType(resources.GetObject("meiView_Magnify_25.Visible"), Boolean)
        '
        'meiView_Magnify_50
        '
        Me.meiView_Magnify_50.Enabled = CType(resources.GetObject("meiView_Magnify_50.Enabled"), Boolean)
        Me.meiView_Magnify_50.Index = 2
        Me.meiView_Magnify_50.Shortcut = CType(resources.GetObject("meiView_Magnify_50.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_50.ShowShortcut = CType(resources.GetObject("meiView_Magnify_50.ShowShortcut"), Boolean)
        Me.meiView_Magnify_50.Text = resources.GetString("meiView_Magnify_50.Text")
        Me.meiView_Magnify_50.Visible = CType(resources.GetObject("meiView_Magnify_50.Visible"), Boolean)
        '
        'meiView_Magnify_75
        '
        Me.meiView_Magnify_75.Enabled = CType(resources.GetObject("meiView_Magnify_75.Enabled"), Boolean)
        Me.meiView_Magnify_75.Index = 3
        Me.meiView_Magnify_75.Shortcut = CType(resources.GetObject("meiView_Magnify_75.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_75.ShowShortcut = CType(resources.GetObject("meiView_Magnify_75.ShowShortcut"), Boolean)
        Me.meiView_Magnify_75.Text = resources.GetString("meiView_Magnify_75.Text")
        Me.meiView_Magnify_75.Visible = CType(resources.GetObject("meiView_Magnify_75.Visible"), Boolean)
        '
        'meiView_Magnify_100
        '
        Me.meiView_Magnify_100.Enabled = CType(resources.GetObject("meiView_Magnify_100.Enabled"), Boolean)
        Me.meiView_Magnify_100.Index = 4
        Me.meiView_Magnify_100.Shortcut = CType(resources.GetObject("meiView_Magnify_100.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_100.ShowShortcut = CType(resources.GetObject("meiView_Magnify_100.ShowShortcut"), Boolean)
        Me.meiView_Magnify_100.Text = resources.GetString("meiView_Magnify_100.Text")
        Me.meiView_Magnify_100.Visible = CType(resources.GetObject("meiView_Magnify_100.Visible"), Boolean)
        '
        'meiView_Magnify_125
        '
        Me.meiView_Magnify_125.Enabled = CType(resources.GetObject("meiView_Magnify_125.Enabled"), Boolean)
        Me.meiView_Magnify_125.Index = 5
        Me.meiView_Magnify_125.Shortcut = CType(resources.GetObject("meiView_Magnify_125.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_125.ShowShortcut = CType(resources.GetObject("meiView_Magnify_125.ShowShortcut"), Boolean)
        Me.meiView_Magnify_125.Text = resources.GetString("meiView_Magnify_125.Text")
        Me.meiView_Magnify_125.Visible = CType(resources.GetObject("meiView_Magnify_125.Visible"), Boolean)
        '
        'meiView_Magnify_150
        '
        Me.meiView_Magnify_150.Enabled = CType(resources.GetObject("meiView_Magnify_150.Enabled"), Boolean)
        Me.meiView_Magnify_150.Index = 6
        Me.meiView_Magnify_150.Shortcut = CType(resources.GetObject("meiView_Magnify_150.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_150.ShowShortcut = CType(resources.GetObject("meiView_Magnify_150.ShowShortcut"), Boolean)
        Me.meiView_Magnify_150.Text = resources.GetString("meiView_Magnify_150.Text")
        Me.meiView_Magnify_150.Visible = CType(resources.GetObject("meiView_Magnify_150.Visible"), Boolean)
        '
        'meiView_Magnify_200
        '
        Me.meiView_Magnify_200.Enabled = CType(resources.GetObject("meiView_Magnify_200.Enabled"), Boolean)
        Me.meiView_Magnify_200.Index = 7
        Me.meiView_Magnify_200.Shortcut = CType(resources.GetObject("meiView_Magnify_200.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_200.ShowShortcut = CType(resources.GetObject("meiView_Magnify_200.ShowShortcut"), Boolean)
        Me.meiView_Magnify_200.Text = resources.GetString("meiView_Magnify_200.Text")
        Me.meiView_Magnify_200.Visible = CType(resources.GetObject("meiView_Magnify_200.Visible"), Boolean)
        '
        'meiView_Magnify_400
        '
        Me.meiView_Magnify_400.Enabled = CType(resources.GetObject("meiView_Magnify_400.Enabled"), Boolean)
        Me.meiView_Magnify_400.Index = 8
        Me.meiView_Magnify_400.Shortcut = CType(resources.GetObject("meiView_Magnify_400.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_400.ShowShortcut = CType(resources.GetObject("meiView_Magnify_400.ShowShortcut"), Boolean)
        Me.meiView_Magnify_400.Text = resources.GetString("meiView_Magnify_400.Text")
        Me.meiView_Magnify_400.Visible = CType(resources.GetObject("meiView_Magnify_400.Visible"), Boolean)
        '
        'meiView_Magnify_800
        '
        Me.meiView_Magnify_800.Enabled = CType(resources.GetObject("meiView_Magnify_800.Enabled"), Boolean)
        Me.meiView_Magnify_800.Index = 9
        Me.meiView_Magnify_800.Shortcut = CType(resources.GetObject("meiView_Magnify_800.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_800.ShowShortcut = CType(resources.GetObject("meiView_Magnify_800.ShowShortcut"), Boolean)
        Me.meiView_Magnify_800.Text = resources.GetString("meiView_Magnify_800.Text")
        Me.meiView_Magnify_800.Visible = CType(resources.GetObject("meiView_Magnify_800.Visible"), Boolean)
        '
        'meiView_Magnify_1600
        '
        Me.meiView_Magnify_1600.Enabled = CType(resources.GetObject("meiView_Magnify_1600.Enabled"), Boolean)
        Me.meiView_Magnify_1600.Index = 10
        Me.meiView_Magnify_1600.Shortcut = CType(resources.GetObject("meiView_Magnify_1600.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_1600.ShowShortcut = CType(resources.GetObject("meiView_Magnify_1600.ShowShortcut"), Boolean)
        Me.meiView_Magnify_1600.Text = resources.GetString("meiView_Magnify_1600.Text")
        Me.meiView_Magnify_1600.Visible = CType(resources.GetObject("meiView_Magnify_1600.Visible"), Boolean)
        '
        'meiView_Magnify_3200
        '
        Me.meiView_Magnify_3200.Enabled = CType(resources.GetObject("meiView_Magnify_3200.Enabled"), Boolean)
        Me.meiView_Magnify_3200.Index = 11
        Me.meiView_Magnify_3200.Shortcut = CType(resources.GetObject("meiView_Magnify_3200.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_3200.ShowShortcut = CType(resources.GetObject("meiView_Magnify_3200.ShowShortcut"), Boolean)
        Me.meiView_Magnify_3200.Text = resources.GetString("meiView_Magnify_3200.Text")
        Me.meiView_Magnify_3200.Visible = CType(resources.GetObject("meiView_Magnify_3200.Visible"), Boolean)
        '
        'meiView_Magnify_6400
        '
        Me.meiView_Magnify_6400.Enabled = CType(resources.GetObject("meiView_Magnify_6400.Enabled"), Boolean)
        Me.meiView_Magnify_6400.Index = 12
        Me.meiView_Magnify_6400.Shortcut = CType(resources.GetObject("meiView_Magnify_6400.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Magnify_6400.ShowShortcut = CType(resources.GetObject("meiView_Magnify_6400.ShowShortcut"), Boolean)
        Me.meiView_Magnify_6400.Text = resources.GetString("meiView_Magnify_6400.Text")
        Me.meiView_Magnify_6400.Visible = CType(resources.GetObject("meiView_Magnify_6400.Visible"), Boolean)
        '
        'meiView_Sep1
        '
        Me.meiView_Sep1.Enabled = CType(resources.GetObject("meiView_Sep1.Enabled"), Boolean)
        Me.meiView_Sep1.Index = 6
        Me.meiView_Sep1.Shortcut = CType(resources.GetObject("meiView_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Sep1.ShowShortcut = CType(resources.GetObject("meiView_Sep1.ShowShortcut"), Boolean)
        Me.meiView_Sep1.Text = resources.GetString("meiView_Sep1.Text")
        Me.meiView_Sep1.Visible = CType(resources.GetObject("meiView_Sep1.Visible"), Boolean)
        '
        'meiView_FullScreen
        '
        Me.meiView_FullScreen.Enabled = CType(resources.GetObject("meiView_FullScreen.Enabled"), Boolean)
        Me.meiView_FullScreen.Index = 7
        Me.meiView_FullScreen.Shortcut = CType(resources.GetObject("meiView_FullScreen.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_FullScreen.ShowShortcut = CType(resources.GetObject("meiView_FullScreen.ShowShortcut"), Boolean)
        Me.meiView_FullScreen.Text = resources.GetString("meiView_FullScreen.Text")
        Me.meiView_FullScreen.Visible = CType(resources.GetObject("meiView_FullScreen.Visible"), Boolean)
        '
        'meiView_Sep2
        '
        Me.meiView_Sep2.Enabled = CType(resources.GetObject("meiView_Sep2.Enabled"), Boolean)
        Me.meiView_Sep2.Index = 8
        Me.meiView_Sep2.Shortcut = CType(resources.GetObject("meiView_Sep2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Sep2.ShowShortcut = CType(resources.GetObject("meiView_Sep2.ShowShortcut"), Boolean)
        Me.meiView_Sep2.Text = resources.GetString("meiView_Sep2.Text")
        Me.meiView_Sep2.Visible = CType(resources.GetObject("meiView_Sep2.Visible"), Boolean)
        '
        'meiView_LargeIconToolbar
        '
        Me.meiView_LargeIconToolbar.Enabled = CType(resources.GetObject("meiView_LargeIconToolbar.Enabled"), Boolean)
        Me.meiView_LargeIconToolbar.Index = 9
        Me.meiView_LargeIconToolbar.Shortcut = CType(resources.GetObject("meiView_LargeIconToolbar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_LargeIconToolbar.ShowShortcut = CType(resources.GetObject("meiView_LargeIconToolbar.ShowShortcut"), Boolean)
        Me.meiView_LargeIconToolbar.Text = resources.GetString("meiView_LargeIconToolbar.Text")
        Me.meiView_LargeIconToolbar.Visible = CType(resources.GetObject("meiView_LargeIconToolbar.Visible"), Boolean)
        '
        'meiView_ImageToolbar
        '
        Me.meiView_ImageToolbar.Enabled = CType(resources.GetObject("meiView_ImageToolbar.Enabled"), Boolean)
        Me.meiView_ImageToolbar.Index = 10
        Me.meiView_ImageToolbar.Shortcut = CType(resources.GetObject("meiView_ImageToolbar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_ImageToolbar.ShowShortcut = CType(resources.GetObject("meiView_ImageToolbar.ShowShortcut"), Boolean)
        Me.meiView_ImageToolbar.Text = resources.GetString("meiView_ImageToolbar.Text")
        Me.meiView_ImageToolbar.Visible = CType(resources.GetObject("meiView_ImageToolbar.Visible"), Boolean)
        '
        'meiView_Statusbar
        '
        Me.meiView_Statusbar.Enabled = CType(resources.GetObject("meiView_Statusbar.Enabled"), Boolean)
        Me.meiView_Statusbar.Index = 11
        Me.meiView_Statusbar.Shortcut = CType(resources.GetObject("meiView_Statusbar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_Statusbar.ShowShortcut = CType(resources.GetObject("meiView_Statusbar.ShowShortcut"), Boolean)
        Me.meiView_Statusbar.Text = resources.GetString("meiView_Statusbar.Text")
        Me.meiView_Statusbar.Visible = CType(resources.GetObject("meiView_Statusbar.Visible"), Boolean)
        '
        'meiView_ShortcutTab
        '
        Me.meiView_ShortcutTab.Enabled = CType(resources.GetObject("meiView_ShortcutTab.Enabled"), Boolean)
        Me.meiView_ShortcutTab.Index = 12
        Me.meiView_ShortcutTab.Shortcut = CType(resources.GetObject("meiView_ShortcutTab.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiView_ShortcutTab.ShowShortcut = CType(resources.GetObject("meiView_ShortcutTab.ShowShortcut"), Boolean)
        Me.meiView_ShortcutTab.Text = resources.GetString("meiView_ShortcutTab.Text")
        Me.meiView_ShortcutTab.Visible = CType(resources.GetObject("meiView_ShortcutTab.Visible"), Boolean)
        '
        'meiAdj
        '
        Me.meiAdj.Enabled = CType(resources.GetObject("meiAdj.Enabled"), Boolean)
        Me.meiAdj.Index = 3
        Me.meiAdj.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiAdj_AutoFix, Me.meiAdj_Exposure, Me.meiAdj_Color, Me.meiAdj_Enhancement, Me.meiAdj_Effect, Me.meiAdj_Size, Me.meiAdj_Decorate, Me.meiAdj_Sep1, Me.meiAdj_Rotate, Me.meiAdj_Flip})
        Me.meiAdj.Shortcut = CType(resources.GetObject("meiAdj.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj.ShowShortcut = CType(resources.GetObject("meiAdj.ShowShortcut"), Boolean)
        Me.meiAdj.Text = resources.GetString("meiAdj.Text")
        Me.meiAdj.Visible = CType(resources.GetObject("meiAdj.Visible"), Boolean)
        '
        'meiAdj_AutoFix
        '
        Me.meiAdj_AutoFix.Enabled = CType(resources.GetObject("meiAdj_AutoFix.Enabled"), Boolean)
        Me.meiAdj_AutoFix.Index = 0
        Me.meiAdj_AutoFix.Shortcut = CType(resources.GetObject("meiAdj_AutoFix.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_AutoFix.ShowShortcut = CType(resources.GetObject("meiAdj_AutoFix.ShowShortcut"), Boolean)
        Me.meiAdj_AutoFix.Text = resources.GetString("meiAdj_AutoFix.Text")
        Me.meiAdj_AutoFix.Visible = CType(resources.GetObject("meiAdj_AutoFix.Visible"), Boolean)
        '
        'meiAdj_Exposure
        '
        Me.meiAdj_Exposure.Enabled = CType(resources.GetObject("meiAdj_Exposure.Enabled"), Boolean)
        Me.meiAdj_Exposure.Index = 1
        Me.meiAdj_Exposure.Shortcut = CType(resources.GetObject("meiAdj_Exposure.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Exposure.ShowShortcut = CType(resources.GetObject("meiAdj_Exposure.ShowShortcut"), Boolean)
        Me.meiAdj_Exposure.Text = resources.GetString("meiAdj_Exposure.Text")
        Me.meiAdj_Exposure.Visible = CType(resources.GetObject("meiAdj_Exposure.Visible"), Boolean)
        '
        'meiAdj_Color
        '
        Me.meiAdj_Color.Enabled = CType(resources.GetObject("meiAdj_Color.Enabled"), Boolean)
        Me.meiAdj_Color.Index = 2
        Me.meiAdj_Color.Shortcut = CType(resources.GetObject("meiAdj_Color.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Color.ShowShortcut = CType(resources.GetObject("meiAdj_Color.ShowShortcut"), Boolean)
        Me.meiAdj_Color.Text = resources.GetString("meiAdj_Color.Text")
        Me.meiAdj_Color.Visible = CType(resources.GetObject("meiAdj_Color.Visible"), Boolean)
        '
        'meiAdj_Enhancement
        '
        Me.meiAdj_Enhancement.Enabled = CType(resources.GetObject("meiAdj_Enhancement.Enabled"), Boolean)
        Me.meiAdj_Enhancement.Index = 3
        Me.meiAdj_Enhancement.Shortcut = CType(resources.GetObject("meiAdj_Enhancement.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Enhancement.ShowShortcut = CType(resources.GetObject("meiAdj_Enhancement.ShowShortcut"), Boolean)
        Me.meiAdj_Enhancement.Text = resources.GetString("meiAdj_Enhancement.Text")
        Me.meiAdj_Enhancement.Visible = CType(resources.GetObject("meiAdj_Enhancement.Visible"), Boolean)
        '
        'meiAdj_Effect
        '
        Me.meiAdj_Effect.Enabled = CType(resources.GetObject("meiAdj_Effect.Enabled"), Boolean)
        Me.meiAdj_Effect.Index = 4
        Me.meiAdj_Effect.Shortcut = CType(resources.GetObject("meiAdj_Effect.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Effect.ShowShortcut = CType(resources.GetObject("meiAdj_Effect.ShowShortcut"), Boolean)
        Me.meiAdj_Effect.Text = resources.GetString("meiAdj_Effect.Text")
        Me.meiAdj_Effect.Visible = CType(resources.GetObject("meiAdj_Effect.Visible"), Boolean)
        '
        'meiAdj_Size
        '
        Me.meiAdj_Size.Enabled = CType(resources.GetObject("meiAdj_Size.Enabled"), Boolean)
        Me.meiAdj_Size.Index = 5
        Me.meiAdj_Size.Shortcut = CType(resources.GetObject("meiAdj_Size.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Size.ShowShortcut = CType(resources.GetObject("meiAdj_Size.ShowShortcut"), Boolean)
        Me.meiAdj_Size.Text = resources.GetString("meiAdj_Size.Text")
        Me.meiAdj_Size.Visible = CType(resources.GetObject("meiAdj_Size.Visible"), Boolean)
        '
        'meiAdj_Decorate
        '
        Me.meiAdj_Decorate.Enabled = CType(resources.GetObject("meiAdj_Decorate.Enabled"), Boolean)
        Me.meiAdj_Decorate.Index = 6
        Me.meiAdj_Decorate.Shortcut = CType(resources.GetObject("meiAdj_Decorate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Decorate.ShowShortcut = CType(resources.GetObject("meiAdj_Decorate.ShowShortcut"), Boolean)
        Me.meiAdj_Decorate.Text = resources.GetString("meiAdj_Decorate.Text")
        Me.meiAdj_Decorate.Visible = CType(resources.GetObject("meiAdj_Decorate.Visible"), Boolean)
        '
        'meiAdj_Sep1
        '
        Me.meiAdj_Sep1.Enabled = CType(resources.GetObject("meiAdj_Sep1.Enabled"), Boolean)
        Me.meiAdj_Sep1.Index = 7
        Me.meiAdj_Sep1.Shortcut = CType(resources.GetObject("meiAdj_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Sep1.ShowShortcut = CType(resources.GetObject("meiAdj_Sep1.ShowShortcut"), Boolean)
        Me.meiAdj_Sep1.Text = resources.GetString("meiAdj_Sep1.Text")
        Me.meiAdj_Sep1.Visible = CType(resources.GetObject("meiAdj_Sep1.Visible"), Boolean)
        '
        'meiAdj_Rotate
        '
        Me.meiAdj_Rotate.Enabled = CType(resources.GetObject("meiAdj_Rotate.Enabled"), Boolean)
        Me.meiAdj_Rotate.Index = 8
        Me.meiAdj_Rotate.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiAdj_Rotate90CW, Me.meiAdj_Rotate90CCW, Me.meiAdj_Rotate180, Me.meiAdj_RotateAuto})
        Me.meiAdj_Rotate.Shortcut = CType(resources.GetObject("meiAdj_Rotate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Rotate.ShowShortcut = CType(resources.GetObject("meiAdj_Rotate.ShowShortcut"), Boolean)
        Me.meiAdj_Rotate.Text = resources.GetString("meiAdj_Rotate.Text")
        Me.meiAdj_Rotate.Visible = CType(resources.GetObject("meiAdj_Rotate.Visible"), Boolean)
        '
        'meiAdj_Rotate90CW
        '
        Me.meiAdj_Rotate90CW.Enabled = CType(resources.GetObject("meiAdj_Rotate90CW.Enabled"), Boolean)
        Me.meiAdj_Rotate90CW.Index = 0
        Me.meiAdj_Rotate90CW.Shortcut = CType(resources.GetObject("meiAdj_Rotate90CW.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Rotate90CW.ShowShortcut = CType(resources.GetObject("meiAdj_Rotate90CW.ShowShortcut"), Boolean)
        Me.meiAdj_Rotate90CW.Text = resources.GetString("meiAdj_Rotate90CW.Text")
        Me.meiAdj_Rotate90CW.Visible = CType(resources.GetObject("meiAdj_Rotate90CW.Visible"), Boolean)
        '
        'meiAdj_Rotate90CCW
        '
        Me.meiAdj_Rotate90CCW.Enabled = CType(resources.GetObject("meiAdj_Rotate90CCW.Enabled"), Boolean)
        Me.meiAdj_Rotate90CCW.Index = 1
        Me.meiAdj_Rotate90CCW.Shortcut = CType(resources.GetObject("meiAdj_Rotate90CCW.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Rotate90CCW.ShowShortcut = CType(resources.GetObject("meiAdj_Rotate90CCW.ShowShortcut"), Boolean)
        Me.meiAdj_Rotate90CCW.Text = resources.GetString("meiAdj_Rotate90CCW.Text")
        Me.meiAdj_Rotate90CCW.Visible = CType(resources.GetObject("meiAdj_Rotate90CCW.Visible"), Boolean)
        '
        'meiAdj_Rotate180
        '
        Me.meiAdj_Rotate180.Enabled = CType(resources.GetObject("meiAdj_Rotate180.Enabled"), Boolean)
        Me.meiAdj_Rotate180.Index = 2
        Me.meiAdj_Rotate180.Shortcut = CType(resources.GetObject("meiAdj_Rotate180.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Rotate180.ShowShortcut = CType(resources.GetObject("meiAdj_Rotate180.ShowShortcut"), Boolean)
        Me.meiAdj_Rotate180.Text = resources.GetString("meiAdj_Rotate180.Text")
        Me.meiAdj_Rotate180.Visible = CType(resources.GetObject("meiAdj_Rotate180.Visible"), Boolean)
        '
        'meiAdj_RotateAuto
        '
        Me.meiAdj_RotateAuto.Enabled = CType(resources.GetObject("meiAdj_RotateAuto.Enabled"), Boolean)
        Me.meiAdj_RotateAuto.Index = 3
        Me.meiAdj_RotateAuto.Shortcut = CType(resources.GetObject("meiAdj_RotateAuto.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_RotateAuto.ShowShortcut = CType(resources.GetObject("meiAdj_RotateAuto.ShowShortcut"), Boolean)
        Me.meiAdj_RotateAuto.Text = resources.GetString("meiAdj_RotateAuto.Text")
        Me.meiAdj_RotateAuto.Visible = CType(resources.GetObject("meiAdj_RotateAuto.Visible"), Boolean)
        '
        'meiAdj_Flip
        '
        Me.meiAdj_Flip.Enabled = CType(resources.GetObject("meiAdj_Flip.Enabled"), Boolean)
        Me.meiAdj_Flip.Index = 9
        Me.meiAdj_Flip.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiAdj_Flip_Horizontal, Me.meiAdj_Flip_Vertical})
        Me.meiAdj_Flip.Shortcut = CType(resources.GetObject("meiAdj_Flip.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Flip.ShowShortcut = CType(resources.GetObject("meiAdj_Flip.ShowShortcut"), Boolean)
        Me.meiAdj_Flip.Text = resources.GetString("meiAdj_Flip.Text")
        Me.meiAdj_Flip.Visible = CType(resources.GetObject("meiAdj_Flip.Visible"), Boolean)
        '
        'meiAdj_Flip_Horizontal
        '
        Me.meiAdj_Flip_Horizontal.Enabled = CType(resources.GetObject("meiAdj_Flip_Horizontal.Enabled"), Boolean)
        Me.meiAdj_Flip_Horizontal.Index = 0
        Me.meiAdj_Flip_Horizontal.Shortcut = CType(resources.GetObject("meiAdj_Flip_Horizontal.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Flip_Horizontal.ShowShortcut = CType(resources.GetObject("meiAdj_Flip_Horizontal.ShowShortcut"), Boolean)
        Me.meiAdj_Flip_Horizontal.Text = resources.GetString("meiAdj_Flip_Horizontal.Text")
        Me.meiAdj_Flip_Horizontal.Visible = CType(resources.GetObject("meiAdj_Flip_Horizontal.Visible"), Boolean)
        '
        'meiAdj_Flip_Vertical
        '
        Me.meiAdj_Flip_Vertical.Enabled = CType(resources.GetObject("meiAdj_Flip_Vertical.Enabled"), Boolean)
        Me.meiAdj_Flip_Vertical.Index = 1
        Me.meiAdj_Flip_Vertical.Shortcut = CType(resources.GetObject("meiAdj_Flip_Vertical.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiAdj_Flip_Vertical.ShowShortcut = CType(resources.GetObject("meiAdj_Flip_Vertical.ShowShortcut"), Boolean)
        Me.meiAdj_Flip_Vertical.Text = resources.GetString("meiAdj_Flip_Vertical.Text")
        Me.meiAdj_Flip_Vertical.Visible = CType(resources.GetObject("meiAdj_Flip_Vertical.Visible"), Boolean)
        '
        'meiTools
        '
        Me.meiTools.Enabled = CType(resources.GetObject("meiTools.Enabled"), Boolean)
        Me.meiTools.Index = 4
        Me.meiTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiTools_SlideShow, Me.meiTools_Sep4, Me.meiTools_AutoFix, Me.meiTools_Resize, Me.meiTools_RotateFlip, Me.meiTools_Rename, Me.meiTools_AddDate, Me.meiTools_watermark, Me.meiTools_Sep3, Me.meiTools_Wallpaper, Me.meiTools_WebAlbum, Me.meiTools_PrintPhotos, Me.meiTools_Print, Me.meiTools_ThumbnailIndex, Me.meiTools_Sep1, Me.meiTools_Property, Me.meiTools_Histogram, Me.meiTools_Sep2, Me.meiTools_Setting})
        Me.meiTools.Shortcut = CType(resources.GetObject("meiTools.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools.ShowShortcut = CType(resources.GetObject("meiTools.ShowShortcut"), Boolean)
        Me.meiTools.Text = resources.GetString("meiTools.Text")
        Me.meiTools.Visible = CType(resources.GetObject("meiTools.Visible"), Boolean)
        '
        'meiTools_SlideShow
        '
        Me.meiTools_SlideShow.Enabled = CType(resources.GetObject("meiTools_SlideShow.Enabled"), Boolean)
        Me.meiTools_SlideShow.Index = 0
        Me.meiTools_SlideShow.Shortcut = CType(resources.GetObject("meiTools_SlideShow.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_SlideShow.ShowShortcut = CType(resources.GetObject("meiTools_SlideShow.ShowShortcut"), Boolean)
        Me.meiTools_SlideShow.Text = resources.GetString("meiTools_SlideShow.Text")
        Me.meiTools_SlideShow.Visible = CType(resources.GetObject("meiTools_SlideShow.Visible"), Boolean)
        '
        'meiTools_Sep4
        '
        Me.meiTools_Sep4.Enabled = CType(resources.GetObject("meiTools_Sep4.Enabled"), Boolean)
        Me.meiTools_Sep4.Index = 1
        Me.meiTools_Sep4.Shortcut = CType(resources.GetObject("meiTools_Sep4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Sep4.ShowShortcut = CType(resources.GetObject("meiTools_Sep4.ShowShortcut"), Boolean)
        Me.meiTools_Sep4.Text = resources.GetString("meiTools_Sep4.Text")
        Me.meiTools_Sep4.Visible = CType(resources.GetObject("meiTools_Sep4.Visible"), Boolean)
        '
        'meiTools_AutoFix
        '
        Me.meiTools_AutoFix.Enabled = CType(resources.GetObject("meiTools_AutoFix.Enabled"), Boolean)
        Me.meiTools_AutoFix.Index = 2
        Me.meiTools_AutoFix.Shortcut = CType(resources.GetObject("meiTools_AutoFix.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_AutoFix.ShowShortcut = CType(resources.GetObject("meiTools_AutoFix.ShowShortcut"), Boolean)
        Me.meiTools_AutoFix.Text = resources.GetString("meiTools_AutoFix.Text")
        Me.meiTools_AutoFix.Visible = CType(resources.GetObject("meiTools_AutoFix.Visible"), Boolean)
        '
        'meiTools_Resize
        '
        Me.meiTools_Resize.Enabled = CType(resources.GetObject("meiTools_Resize.Enabled"), Boolean)
        Me.meiTools_Resize.Index = 3
        Me.meiTools_Resize.Shortcut = CType(resources.GetObject("meiTools_Resize.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Resize.ShowShortcut = CType(resources.GetObject("meiTools_Resize.ShowShortcut"), Boolean)
        Me.meiTools_Resize.Text = resources.GetString("meiTools_Resize.Text")
        Me.meiTools_Resize.Visible = CType(resources.GetObject("meiTools_Resize.Visible"), Boolean)
        '
        'meiTools_RotateFlip
        '
        Me.meiTools_RotateFlip.Enabled = CType(resources.GetObject("meiTools_RotateFlip.Enabled"), Boolean)
        Me.meiTools_RotateFlip.Index = 4
        Me.meiTools_RotateFlip.Shortcut = CType(resources.GetObject("meiTools_RotateFlip.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_RotateFlip.ShowShortcut = CType(resources.GetObject("meiTools_RotateFlip.ShowShortcut"), Boolean)
        Me.meiTools_RotateFlip.Text = resources.GetString("meiTools_RotateFlip.Text")
        Me.meiTools_RotateFlip.Visible = CType(resources.GetObject("meiTools_RotateFlip.Visible"), Boolean)
        '
        'meiTools_Rename
        '
        Me.meiTools_Rename.Enabled = CType(resources.GetObject("meiTools_Rename.Enabled"), Boolean)
        Me.meiTools_Rename.Index = 5
        Me.meiTools_Rename.Shortcut = CType(resources.GetObject("meiTools_Rename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Rename.ShowShortcut = CType(resources.GetObject("meiTools_Rename.ShowShortcut"), Boolean)
        Me.meiTools_Rename.Text = resources.GetString("meiTools_Rename.Text")
        Me.meiTools_Rename.Visible = CType(resources.GetObject("meiTools_Rename.Visible"), Boolean)
        '
        'meiTools_AddDate
        '
        Me.meiTools_AddDate.Enabled = CType(resources.GetObject("meiTools_AddDate.Enabled"), Boolean)
        Me.meiTools_AddDate.Index = 6
        Me.meiTools_AddDate.Shortcut = CType(resources.GetObject("meiTools_AddDate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_AddDate.ShowShortcut = CType(resources.GetObject("meiTools_AddDate.ShowShortcut"), Boolean)
        Me.meiTools_AddDate.Text = resources.GetString("meiTools_AddDate.Text")
        Me.meiTools_AddDate.Visible = CType(resources.GetObject("meiTools_AddDate.Visible"), Boolean)
        '
        'meiTools_watermark
        '
        Me.meiTools_watermark.Enabled = CType(resources.GetObject("meiTools_watermark.Enabled"), Boolean)
        Me.meiTools_watermark.Index = 7
        Me.meiTools_watermark.Shortcut = CType(resources.GetObject("meiTools_watermark.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_watermark.ShowShortcut = CType(resources.GetObject("meiTools_watermark.ShowShortcut"), Boolean)
        Me.meiTools_watermark.Text = resources.GetString("meiTools_watermark.Text")
        Me.meiTools_watermark.Visible = CType(resources.GetObject("meiTools_watermark.Visible"), Boolean)

    End Sub

#End Region

End Class

Partial Class WebAlbumUploadDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTabLCXOffset As System.Windows.Forms.Label
    Friend WithEvents btnTabLCOK As System.Windows.Forms.Button
    Friend WithEvents cobDecorate_Logo_Position As ComLib.CustomControl.AlignmentComboBox
    Friend WithEvents lblTabLCPosition As System.Windows.Forms.Label
    Friend WithEvents grbTabLCLogo As System.Windows.Forms.GroupBox
    Friend WithEvents lblTabLCLogoScaleFactor_Percentage As System.Windows.Forms.Label
    Friend WithEvents lblTabLCLogoScaleFactor As System.Windows.Forms.Label
    Friend WithEvents nudDecorate_Logo_ScaleFactor_Percentage As System.Windows.Forms.NumericUpDown
    Friend WithEvents lsbLogoImage As ComLib.CustomControl.LogoImageListBox
    Friend WithEvents lblTabLCLogoTransparency As System.Windows.Forms.Label
    Friend WithEvents nudDecorate_Logo_Transparency As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDecorate_Logo_BrowseImage As System.Windows.Forms.Button
    Friend WithEvents comDelete As System.Windows.Forms.ContextMenu
    Friend WithEvents imlImage As System.Windows.Forms.ImageList
    Friend WithEvents dlgAddFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents rabFilenameCaption As System.Windows.Forms.RadioButton
    Friend WithEvents rabNoCaption As System.Windows.Forms.RadioButton
    Friend WithEvents lblMaxSize As System.Windows.Forms.Label
    Friend WithEvents lblMaxPhotoSize As System.Windows.Forms.Label
    Friend WithEvents treeAlbumList As System.Windows.Forms.TreeView
    Friend WithEvents cobSortCol As System.Windows.Forms.ComboBox
    Friend WithEvents cohFilePath As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohName As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents cohDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
End Class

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
    Friend WithEvents lsvFile As System.Windows.Forms.ListView
    Friend WithEvents cohDimension As System.Windows.Forms.ColumnHeader
    Friend WithEvents tbcUpload As System.Windows.Forms.TabControl
    Friend WithEvents tabAlbum As System.Windows.Forms.TabPage
    Friend WithEvents lblTotalChecked As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        applicationDir = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\"
        cookies = New System.Net.CookieContainer
        albumListBoxMatchingArrayList = New ArrayList
        logoStyle = New ComLib.Toolkit.LogoStyle
        fileSorter.InitList = lsvFile
        FP = New FinishProgress(AddressOf FinishProgress_Action)
        UPB = New UpdateProgressBar(AddressOf UpdateProgressBar_Action)
        UPT = New UpdateProgressText(AddressOf UpdateProgressText_Action)
        GSF = New GetSystemFree(AddressOf GetSystemFree_Action)
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label5 = New System.Windows.Forms.Label
        Me.cobSortCol = New System.Windows.Forms.ComboBox
        Me.lsvFile = New System.Windows.Forms.ListView
        Me.cohName = New System.Windows.Forms.ColumnHeader
        Me.cohSize = New System.Windows.Forms.ColumnHeader
        Me.cohDimension = New System.Windows.Forms.ColumnHeader
        Me.cohDate = New System.Windows.Forms.ColumnHeader
        Me.cohIndex = New System.Windows.Forms.ColumnHeader
        Me.cohFilePath = New System.Windows.Forms.ColumnHeader
        Me.lblTotalChecked = New System.Windows.Forms.Label
        Me.tbcUpload = New System.Windows.Forms.TabControl
        Me.tabAlbum = New System.Windows.Forms.TabPage
        Me.treeAlbumList = New System.Windows.Forms.TreeView
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtAlbumTitle = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAlbumDescription = New System.Windows.Forms.TextBox
        Me.lblMaxSize = New System.Windows.Forms.Label
        Me.lblMaxPhotoSize = New System.Windows.Forms.Label
        Me.lblDiskQuota = New System.Windows.Forms.Label
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.rabNoCaption = New System.Windows.Forms.RadioButton
        Me.rabFilenameCaption = New System.Windows.Forms.RadioButton
        Me.chkAutoRotate = New System.Windows.Forms.CheckBox
        Me.chkWatermark = New System.Windows.Forms.CheckBox
        Me.palWatermark = New System.Windows.Forms.Panel
        Me.grbTabLCLogo = New System.Windows.Forms.GroupBox
        Me.lsbLogoImage = New ComLib.CustomControl.LogoImageListBox
        Me.comDelete = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.btnDecorate_Logo_BrowseImage = New System.Windows.Forms.Button
        Me.lblTabLCLogoTransparency = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_Transparency = New System.Windows.Forms.NumericUpDown
        Me.lblTabLCLogoScaleFactor = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_ScaleFactor_Percentage = New System.Windows.Forms.NumericUpDown
        Me.lblTabLCLogoScaleFactor_Percentage = New System.Windows.Forms.Label
        Me.lblTabLCPosition = New System.Windows.Forms.Label
        Me.cobDecorate_Logo_Position = New ComLib.CustomControl.AlignmentComboBox
        Me.cobDecorate_Logo_Orientation = New System.Windows.Forms.ComboBox
        Me.lblTabLCXOffset = New System.Windows.Forms.Label
        Me.lblDecorate_Logo_XOffsetImg = New System.Windows.Forms.Label
        Me.imlImage = New System.Windows.Forms.ImageList(Me.components)
        Me.nudDecorate_Logo_XOffset = New System.Windows.Forms.NumericUpDown
        Me.lblDecorate_Logo_YOffsetImg = New System.Windows.Forms.Label
        Me.nudDecorate_Logo_YOffset = New System.Windows.Forms.NumericUpDown
        Me.btnTabLCOK = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.dlgAddFile = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.nudDecorate_Logo_Transparency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Logo_ScaleFactor_Percentage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Logo_XOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDecorate_Logo_YOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcUpload.SuspendLayout()
        Me.tabAlbum.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.palWatermark.SuspendLayout()
        Me.grbTabLCLogo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 18)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Sort by:"
        '
        'cobSortCol
        '
        Me.cobSortCol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobSortCol.Items.AddRange(New Object() {"File name", "File size", "Dimensions", "Date modified", "Original order"})
        Me.cobSortCol.Location = New System.Drawing.Point(68, 8)
        Me.cobSortCol.Name = "cobSortCol"
        Me.cobSortCol.Size = New System.Drawing.Size(160, 21)
        Me.cobSortCol.TabIndex = 1
        '
        'lsvFile
        '
        Me.lsvFile.CheckBoxes = True
        Me.lsvFile.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.cohName, Me.cohSize, Me.cohDimension, Me.cohDate, Me.cohIndex, Me.cohFilePath})
        Me.lsvFile.FullRowSelect = True
        Me.lsvFile.HideSelection = False
        Me.lsvFile.Location = New System.Drawing.Point(8, 36)
        Me.lsvFile.Name = "lsvFile"
        Me.lsvFile.Size = New System.Drawing.Size(420, 428)
        Me.lsvFile.TabIndex = 2
        Me.lsvFile.View = System.Windows.Forms.View.Details
        '
        'cohName
        '
        Me.cohName.Text = "File name"
        Me.cohName.Width = 130
        '
        'cohSize
        '
        Me.cohSize.Text = "Size"
        Me.cohSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cohSize.Width = 60
        '
        'cohDimension
        '
        Me.cohDimension.Text = "Dimensions"
        Me.cohDimension.Width = 75
        '
        'cohDate
        '
        Me.cohDate.Text = "Date modified"
        Me.cohDate.Width = 120
        '
        'cohIndex
        '
        Me.cohIndex.Text = "No."
        Me.cohIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.cohIndex.Width = 35
        '
        'cohFilePath
        '
        Me.cohFilePath.Text = "Path"
        Me.cohFilePath.Width = 240
        '
        'lblTotalChecked
        '
        Me.lblTotalChecked.Location = New System.Drawing.Point(8, 470)
        Me.lblTotalChecked.Name = "lblTotalChecked"
        Me.lblTotalChecked.Size = New System.Drawing.Size(420, 18)
        Me.lblTotalChecked.TabIndex = 3
        '
        'tbcUpload
        '
        Me.tbcUpload.Controls.Add(Me.tabAlbum)
        Me.tbcUpload.Controls.Add(Me.tabSetting)
        Me.tbcUpload.Location = New System.Drawing.Point(436, 8)
        Me.tbcUpload.Name = "tbcUpload"
        Me.tbcUpload.SelectedIndex = 0
        Me.tbcUpload.Size = New System.Drawing.Size(316, 480)
        Me.tbcUpload.TabIndex = 4
        '
        'tabAlbum
        '
        Me.tabAlbum.Controls.Add(Me.treeAlbumList)
        Me.tabAlbum.Controls.Add(Me.Label6)
        Me.tabAlbum.Controls.Add(Me.txtAlbumTitle)
        Me.tabAlbum.Controls.Add(Me.Label7)
        Me.tabAlbum.Controls.Add(Me.txtAlbumDescription)
        Me.tabAlbum.Controls.Add(Me.lblMaxSize)
        Me.tabAlbum.Controls.Add(Me.lblMaxPhotoSize)
        Me.tabAlbum.Controls.Add(Me.lblDiskQuota)
        Me.tabAlbum.Location = New System.Drawing.Point(4, 22)
        Me.tabAlbum.Name = "tabAlbum"
        Me.tabAlbum.Size = New System.Drawing.Size(308, 454)
        Me.tabAlbum.TabIndex = 0
        Me.tabAlbum.Text = "Album"
        '
        'treeAlbumList
        '
        Me.treeAlbumList.HideSelection = False
        Me.treeAlbumList.Location = New System.Drawing.Point(8, 8)
        Me.treeAlbumList.Name = "treeAlbumList"
        Me.treeAlbumList.Size = New System.Drawing.Size(292, 190)
        Me.treeAlbumList.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 208)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(292, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Album title:"
        '
        'txtAlbumTitle
        '
        Me.txtAlbumTitle.Location = New System.Drawing.Point(8, 226)
        Me.txtAlbumTitle.Name = "txtAlbumTitle"
        Me.txtAlbumTitle.ReadOnly = True
        Me.txtAlbumTitle.Size = New System.Drawing.Size(292, 20)
        Me.txtAlbumTitle.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(8, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(292, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Description:"
        '
        'txtAlbumDescription
        '
        Me.txtAlbumDescription.Location = New System.Drawing.Point(8, 272)
        Me.txtAlbumDescription.Multiline = True
        Me.txtAlbumDescription.Name = "txtAlbumDescription"
        Me.txtAlbumDescription.ReadOnly = True
        Me.txtAlbumDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAlbumDescription.Size = New System.Drawing.Size(292, 80)
        Me.txtAlbumDescription.TabIndex = 4
        '
        'lblMaxSize
        '
        Me.lblMaxSize.Location = New System.Drawing.Point(8, 362)
        Me.lblMaxSize.Name = "lblMaxSize"
        Me.lblMaxSize.Size = New System.Drawing.Size(120, 18)
        Me.lblMaxSize.TabIndex = 5
        Me.lblMaxSize.Text = "Photos resized to:"
        '
        'lblMaxPhotoSize
        '
        Me.lblMaxPhotoSize.Location = New System.Drawing.Point(130, 362)
        Me.lblMaxPhotoSize.Name = "lblMaxPhotoSize"
        Me.lblMaxPhotoSize.Size = New System.Drawing.Size(170, 18)
        Me.lblMaxPhotoSize.TabIndex = 6
        '
        'lblDiskQuota
        '
        Me.lblDiskQuota.Location = New System.Drawing.Point(8, 388)
        Me.lblDiskQuota.Name = "lblDiskQuota"
        Me.lblDiskQuota.Size = New System.Drawing.Size(292, 36)
        Me.lblDiskQuota.TabIndex = 7
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.rabNoCaption)
        Me.tabSetting.Controls.Add(Me.rabFilenameCaption)
        Me.tabSetting.Controls.Add(Me.chkAutoRotate)
        Me.tabSetting.Controls.Add(Me.chkWatermark)
        Me.tabSetting.Controls.Add(Me.palWatermark)
        Me.tabSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(308, 454)
        Me.tabSetting.TabIndex = 1
        Me.tabSetting.Text = "Settings"
        '
        'rabNoCaption
        '
        Me.rabNoCaption.Location = New System.Drawing.Point(8, 8)
        Me.rabNoCaption.Name = "rabNoCaption"
        Me.rabNoCaption.Size = New System.Drawing.Size(292, 20)
        Me.rabNoCaption.TabIndex = 0
        Me.rabNoCaption.Text = "No caption"
        '
        'rabFilenameCaption
        '
        Me.rabFilenameCaption.Checked = True
        Me.rabFilenameCaption.Location = New System.Drawing.Point(8, 30)
        Me.rabFilenameCaption.Name = "rabFilenameCaption"
        Me.rabFilenameCaption.Size = New System.Drawing.Size(292, 20)
        Me.rabFilenameCaption.TabIndex = 1
        Me.rabFilenameCaption.TabStop = True
        Me.rabFilenameCaption.Text = "File name as caption"
        '
        'chkAutoRotate
        '
        Me.chkAutoRotate.Checked = True
        Me.chkAutoRotate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutoRotate.Location = New System.Drawing.Point(8, 58)
        Me.chkAutoRotate.Name = "chkAutoRotate"
        Me.chkAutoRotate.Size = New System.Drawing.Size(292, 20)
        Me.chkAutoRotate.TabIndex = 2
        Me.chkAutoRotate.Text = "Turn photos upright (camera orientation)"
        '
        'chkWatermark
        '
        Me.chkWatermark.Location = New System.Drawing.Point(8, 84)
        Me.chkWatermark.Name = "chkWatermark"
        Me.chkWatermark.Size = New System.Drawing.Size(292, 20)
        Me.chkWatermark.TabIndex = 3
        Me.chkWatermark.Text = "Add a logo to each photo"
        '
        'palWatermark
        '
        Me.palWatermark.Controls.Add(Me.grbTabLCLogo)
        Me.palWatermark.Enabled = False
        Me.palWatermark.Location = New System.Drawing.Point(8, 108)
        Me.palWatermark.Name = "palWatermark"
        Me.palWatermark.Size = New System.Drawing.Size(292, 290)
        Me.palWatermark.TabIndex = 4
        '
        'grbTabLCLogo
        '
        Me.grbTabLCLogo.Controls.Add(Me.lsbLogoImage)
        Me.grbTabLCLogo.Controls.Add(Me.btnDecorate_Logo_BrowseImage)
        Me.grbTabLCLogo.Controls.Add(Me.lblTabLCLogoTransparency)
        Me.grbTabLCLogo.Controls.Add(Me.nudDecorate_Logo_Transparency)
        Me.grbTabLCLogo.Controls.Add(Me.lblTabLCLogoScaleFactor)
        Me.grbTabLCLogo.Controls.Add(Me.nudDecorate_Logo_ScaleFactor_Percentage)
        Me.grbTabLCLogo.Controls.Add(Me.lblTabLCLogoScaleFactor_Percentage)
        Me.grbTabLCLogo.Controls.Add(Me.lblTabLCPosition)
        Me.grbTabLCLogo.Controls.Add(Me.cobDecorate_Logo_Position)
        Me.grbTabLCLogo.Controls.Add(Me.cobDecorate_Logo_Orientation)
        Me.grbTabLCLogo.Controls.Add(Me.lblTabLCXOffset)
        Me.grbTabLCLogo.Controls.Add(Me.lblDecorate_Logo_XOffsetImg)
        Me.grbTabLCLogo.Controls.Add(Me.nudDecorate_Logo_XOffset)
        Me.grbTabLCLogo.Controls.Add(Me.lblDecorate_Logo_YOffsetImg)
        Me.grbTabLCLogo.Controls.Add(Me.nudDecorate_Logo_YOffset)
        Me.grbTabLCLogo.Location = New System.Drawing.Point(0, 0)
        Me.grbTabLCLogo.Name = "grbTabLCLogo"
        Me.grbTabLCLogo.Size = New System.Drawing.Size(292, 290)
        Me.grbTabLCLogo.TabIndex = 0
        Me.grbTabLCLogo.TabStop = False
        Me.grbTabLCLogo.Text = "Logo"
        '
        'lsbLogoImage
        '
        Me.lsbLogoImage.ColumnWidth = 94
        Me.lsbLogoImage.ContextMenu = Me.comDelete
        Me.lsbLogoImage.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lsbLogoImage.HorizontalScrollbar = True
        Me.lsbLogoImage.IntegralHeight = False
        Me.lsbLogoImage.ItemHeight = 88
        Me.lsbLogoImage.Location = New System.Drawing.Point(8, 20)
        Me.lsbLogoImage.MultiColumn = True
        Me.lsbLogoImage.Name = "lsbLogoImage"
        Me.lsbLogoImage.Size = New System.Drawing.Size(196, 110)
        Me.lsbLogoImage.TabIndex = 0
        '
        'comDelete
        '
        Me.comDelete.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Delete"
        '
        'btnDecorate_Logo_BrowseImage
        '
        Me.btnDecorate_Logo_BrowseImage.Location = New System.Drawing.Point(212, 20)
        Me.btnDecorate_Logo_BrowseImage.Name = "btnDecorate_Logo_BrowseImage"
        Me.btnDecorate_Logo_BrowseImage.Size = New System.Drawing.Size(72, 24)
        Me.btnDecorate_Logo_BrowseImage.TabIndex = 1
        Me.btnDecorate_Logo_BrowseImage.Text = "Add..."
        '
        'lblTabLCLogoTransparency
        '
        Me.lblTabLCLogoTransparency.Location = New System.Drawing.Point(8, 142)
        Me.lblTabLCLogoTransparency.Name = "lblTabLCLogoTransparency"
        Me.lblTabLCLogoTransparency.Size = New System.Drawing.Size(100, 18)
        Me.lblTabLCLogoTransparency.TabIndex = 2
        Me.lblTabLCLogoTransparency.Text = "Opacity (%):"
        '
        'nudDecorate_Logo_Transparency
        '
        Me.nudDecorate_Logo_Transparency.Location = New System.Drawing.Point(112, 140)
        Me.nudDecorate_Logo_Transparency.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudDecorate_Logo_Transparency.Name = "nudDecorate_Logo_Transparency"
        Me.nudDecorate_Logo_Transparency.Size = New System.Drawing.Size(60, 20)
        Me.nudDecorate_Logo_Transparency.TabIndex = 3
        Me.nudDecorate_Logo_Transparency.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'lblTabLCLogoScaleFactor
        '
        Me.lblTabLCLogoScaleFactor.Location = New System.Drawing.Point(8, 170)
        Me.lblTabLCLogoScaleFactor.Name = "lblTabLCLogoScaleFactor"
        Me.lblTabLCLogoScaleFactor.Size = New System.Drawing.Size(100, 18)
        Me.lblTabLCLogoScaleFactor.TabIndex = 4
        Me.lblTabLCLogoScaleFactor.Text = "Logo size:"
        '
        'nudDecorate_Logo_ScaleFactor_Percentage
        '
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Location = New System.Drawing.Point(112, 168)
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Name = "nudDecorate_Logo_ScaleFactor_Percentage"
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Size = New System.Drawing.Size(60, 20)
        Me.nudDecorate_Logo_ScaleFactor_Percentage.TabIndex = 5
        Me.nudDecorate_Logo_ScaleFactor_Percentage.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblTabLCLogoScaleFactor_Percentage
        '
        Me.lblTabLCLogoScaleFactor_Percentage.Location = New System.Drawing.Point(176, 170)
        Me.lblTabLCLogoScaleFactor_Percentage.Name = "lblTabLCLogoScaleFactor_Percentage"
        Me.lblTabLCLogoScaleFactor_Percentage.Size = New System.Drawing.Size(20, 18)
        Me.lblTabLCLogoScaleFactor_Percentage.TabIndex = 6
        Me.lblTabLCLogoScaleFactor_Percentage.Text = "%"
        '
        'lblTabLCPosition
        '
        Me.lblTabLCPosition.Location = New System.Drawing.Point(8, 200)
        Me.lblTabLCPosition.Name = "lblTabLCPosition"
        Me.lblTabLCPosition.Size = New System.Drawing.Size(100, 18)
        Me.lblTabLCPosition.TabIndex = 7
        Me.lblTabLCPosition.Text = "Position:"
        '
        'cobDecorate_Logo_Position
        '
        Me.cobDecorate_Logo_Position.Items.AddRange(New Object() {"Top left", "Top middle", "Top right", "Middle left", "Center", "Middle right", "Bottom left", "Bottom middle", "Bottom right"})
        Me.cobDecorate_Logo_Position.Location = New System.Drawing.Point(112, 196)
        Me.cobDecorate_Logo_Position.Name = "cobDecorate_Logo_Position"
        Me.cobDecorate_Logo_Position.SelectedIndex = 8
        Me.cobDecorate_Logo_Position.Size = New System.Drawing.Size(170, 22)
        Me.cobDecorate_Logo_Position.TabIndex = 8
        '
        'cobDecorate_Logo_Orientation
        '
        Me.cobDecorate_Logo_Orientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cobDecorate_Logo_Orientation.Items.AddRange(New Object() {"Logo upright", "Logo turned 90° clockwise", "Logo turned 90° anticlockwise", "Logo turned 180°"})
        Me.cobDecorate_Logo_Orientation.Location = New System.Drawing.Point(112, 226)
        Me.cobDecorate_Logo_Orientation.Name = "cobDecorate_Logo_Orientation"
        Me.cobDecorate_Logo_Orientation.SelectedIndex = 0
        Me.cobDecorate_Logo_Orientation.Size = New System.Drawing.Size(170, 21)
        Me.cobDecorate_Logo_Orientation.TabIndex = 9
        '
        'lblTabLCXOffset
        '
        Me.lblTabLCXOffset.Location = New System.Drawing.Point(8, 258)
        Me.lblTabLCXOffset.Name = "lblTabLCXOffset"
        Me.lblTabLCXOffset.Size = New System.Drawing.Size(100, 18)
        Me.lblTabLCXOffset.TabIndex = 10
        Me.lblTabLCXOffset.Text = "Offset (pixels):"
        '
        'lblDecorate_Logo_XOffsetImg
        '
        Me.lblDecorate_Logo_XOffsetImg.ImageIndex = 1
        Me.lblDecorate_Logo_XOffsetImg.ImageList = Me.imlImage
        Me.lblDecorate_Logo_XOffsetImg.Location = New System.Drawing.Point(112, 256)
        Me.lblDecorate_Logo_XOffsetImg.Name = "lblDecorate_Logo_XOffsetImg"
        Me.lblDecorate_Logo_XOffsetImg.Size = New System.Drawing.Size(16, 20)
        Me.lblDecorate_Logo_XOffsetImg.TabIndex = 11
        Me.lblDecorate_Logo_XOffsetImg.Text = "X"
        Me.lblDecorate_Logo_XOffsetImg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imlImage
        '
        Me.imlImage.ImageSize = New System.Drawing.Size(16, 16)
        Me.imlImage.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imlImage.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imlImage.Images.Add(New System.Drawing.Bitmap(16, 16))
        Me.imlImage.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        'nudDecorate_Logo_XOffset
        '
        Me.nudDecorate_Logo_XOffset.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudDecorate_Logo_XOffset.Location = New System.Drawing.Point(130, 256)
        Me.nudDecorate_Logo_XOffset.Name = "nudDecorate_Logo_XOffset"
        Me.nudDecorate_Logo_XOffset.Size = New System.Drawing.Size(56, 20)
        Me.nudDecorate_Logo_XOffset.TabIndex = 12
        '
        'lblDecorate_Logo_YOffsetImg
        '
        Me.lblDecorate_Logo_YOffsetImg.ImageIndex = 3
        Me.lblDecorate_Logo_YOffsetImg.ImageList = Me.imlImage
        Me.lblDecorate_Logo_YOffsetImg.Location = New System.Drawing.Point(194, 256)
        Me.lblDecorate_Logo_YOffsetImg.Name = "lblDecorate_Logo_YOffsetImg"
        Me.lblDecorate_Logo_YOffsetImg.Size = New System.Drawing.Size(16, 20)
        Me.lblDecorate_Logo_YOffsetImg.TabIndex = 13
        Me.lblDecorate_Logo_YOffsetImg.Text = "Y"
        Me.lblDecorate_Logo_YOffsetImg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nudDecorate_Logo_YOffset
        '
        Me.nudDecorate_Logo_YOffset.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudDecorate_Logo_YOffset.Location = New System.Drawing.Point(212, 256)
        Me.nudDecorate_Logo_YOffset.Name = "nudDecorate_Logo_YOffset"
        Me.nudDecorate_Logo_YOffset.Size = New System.Drawing.Size(56, 20)
        Me.nudDecorate_Logo_YOffset.TabIndex = 14
        '
        'btnTabLCOK
        '
        Me.btnTabLCOK.Location = New System.Drawing.Point(596, 496)
        Me.btnTabLCOK.Name = "btnTabLCOK"
        Me.btnTabLCOK.Size = New System.Drawing.Size(75, 26)
        Me.btnTabLCOK.TabIndex = 5
        Me.btnTabLCOK.Text = "Upload"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(677, 496)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 26)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        '
        'Timer1
        '
        Me.Timer1.Interval = 100
        '
        'WebAlbumUploadDialog
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(760, 530)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cobSortCol)
        Me.Controls.Add(Me.lsvFile)
        Me.Controls.Add(Me.lblTotalChecked)
        Me.Controls.Add(Me.tbcUpload)
        Me.Controls.Add(Me.btnTabLCOK)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WebAlbumUploadDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload Photos to the Online Gallery"
        CType(Me.nudDecorate_Logo_Transparency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Logo_ScaleFactor_Percentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Logo_XOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Logo_YOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTabLCLogo.ResumeLayout(False)
        Me.palWatermark.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.tabAlbum.ResumeLayout(False)
        Me.tabAlbum.PerformLayout()
        Me.tbcUpload.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

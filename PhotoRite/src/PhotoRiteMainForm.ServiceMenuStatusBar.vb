Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'meiTools_Sep3
        '
        Me.meiTools_Sep3.Enabled = CType(resources.GetObject("meiTools_Sep3.Enabled"), Boolean)
        Me.meiTools_Sep3.Index = 8
        Me.meiTools_Sep3.Shortcut = CType(resources.GetObject("meiTools_Sep3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Sep3.ShowShortcut = CType(resources.GetObject("meiTools_Sep3.ShowShortcut"), Boolean)
        Me.meiTools_Sep3.Text = resources.GetString("meiTools_Sep3.Text")
        Me.meiTools_Sep3.Visible = CType(resources.GetObject("meiTools_Sep3.Visible"), Boolean)
        '
        'meiTools_Wallpaper
        '
        Me.meiTools_Wallpaper.Enabled = CType(resources.GetObject("meiTools_Wallpaper.Enabled"), Boolean)
        Me.meiTools_Wallpaper.Index = 9
        Me.meiTools_Wallpaper.Shortcut = CType(resources.GetObject("meiTools_Wallpaper.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Wallpaper.ShowShortcut = CType(resources.GetObject("meiTools_Wallpaper.ShowShortcut"), Boolean)
        Me.meiTools_Wallpaper.Text = resources.GetString("meiTools_Wallpaper.Text")
        Me.meiTools_Wallpaper.Visible = CType(resources.GetObject("meiTools_Wallpaper.Visible"), Boolean)
        '
        'meiTools_WebAlbum
        '
        Me.meiTools_WebAlbum.Enabled = CType(resources.GetObject("meiTools_WebAlbum.Enabled"), Boolean)
        Me.meiTools_WebAlbum.Index = 10
        Me.meiTools_WebAlbum.Shortcut = CType(resources.GetObject("meiTools_WebAlbum.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_WebAlbum.ShowShortcut = CType(resources.GetObject("meiTools_WebAlbum.ShowShortcut"), Boolean)
        Me.meiTools_WebAlbum.Text = resources.GetString("meiTools_WebAlbum.Text")
        Me.meiTools_WebAlbum.Visible = CType(resources.GetObject("meiTools_WebAlbum.Visible"), Boolean)
        '
        'meiTools_PrintPhotos
        '
        Me.meiTools_PrintPhotos.Enabled = CType(resources.GetObject("meiTools_PrintPhotos.Enabled"), Boolean)
        Me.meiTools_PrintPhotos.Index = 11
        Me.meiTools_PrintPhotos.Shortcut = CType(resources.GetObject("meiTools_PrintPhotos.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_PrintPhotos.ShowShortcut = CType(resources.GetObject("meiTools_PrintPhotos.ShowShortcut"), Boolean)
        Me.meiTools_PrintPhotos.Text = resources.GetString("meiTools_PrintPhotos.Text")
        Me.meiTools_PrintPhotos.Visible = CType(resources.GetObject("meiTools_PrintPhotos.Visible"), Boolean)
        '
        'meiTools_Print
        '
        Me.meiTools_Print.Enabled = CType(resources.GetObject("meiTools_Print.Enabled"), Boolean)
        Me.meiTools_Print.Index = 12
        Me.meiTools_Print.Shortcut = CType(resources.GetObject("meiTools_Print.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Print.ShowShortcut = CType(resources.GetObject("meiTools_Print.ShowShortcut"), Boolean)
        Me.meiTools_Print.Text = resources.GetString("meiTools_Print.Text")
        Me.meiTools_Print.Visible = CType(resources.GetObject("meiTools_Print.Visible"), Boolean)
        '
        'meiTools_ThumbnailIndex
        '
        Me.meiTools_ThumbnailIndex.Enabled = CType(resources.GetObject("meiTools_ThumbnailIndex.Enabled"), Boolean)
        Me.meiTools_ThumbnailIndex.Index = 13
        Me.meiTools_ThumbnailIndex.Shortcut = CType(resources.GetObject("meiTools_ThumbnailIndex.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_ThumbnailIndex.ShowShortcut = CType(resources.GetObject("meiTools_ThumbnailIndex.ShowShortcut"), Boolean)
        Me.meiTools_ThumbnailIndex.Text = resources.GetString("meiTools_ThumbnailIndex.Text")
        Me.meiTools_ThumbnailIndex.Visible = CType(resources.GetObject("meiTools_ThumbnailIndex.Visible"), Boolean)
        '
        'meiTools_Sep1
        '
        Me.meiTools_Sep1.Enabled = CType(resources.GetObject("meiTools_Sep1.Enabled"), Boolean)
        Me.meiTools_Sep1.Index = 14
        Me.meiTools_Sep1.Shortcut = CType(resources.GetObject("meiTools_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Sep1.ShowShortcut = CType(resources.GetObject("meiTools_Sep1.ShowShortcut"), Boolean)
        Me.meiTools_Sep1.Text = resources.GetString("meiTools_Sep1.Text")
        Me.meiTools_Sep1.Visible = CType(resources.GetObject("meiTools_Sep1.Visible"), Boolean)
        '
        'meiTools_Property
        '
        Me.meiTools_Property.Enabled = CType(resources.GetObject("meiTools_Property.Enabled"), Boolean)
        Me.meiTools_Property.Index = 15
        Me.meiTools_Property.Shortcut = CType(resources.GetObject("meiTools_Property.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Property.ShowShortcut = CType(resources.GetObject("meiTools_Property.ShowShortcut"), Boolean)
        Me.meiTools_Property.Text = resources.GetString("meiTools_Property.Text")
        Me.meiTools_Property.Visible = CType(resources.GetObject("meiTools_Property.Visible"), Boolean)
        '
        'meiTools_Histogram
        '
        Me.meiTools_Histogram.Enabled = CType(resources.GetObject("meiTools_Histogram.Enabled"), Boolean)
        Me.meiTools_Histogram.Index = 16
        Me.meiTools_Histogram.Shortcut = CType(resources.GetObject("meiTools_Histogram.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Histogram.ShowShortcut = CType(resources.GetObject("meiTools_Histogram.ShowShortcut"), Boolean)
        Me.meiTools_Histogram.Text = resources.GetString("meiTools_Histogram.Text")
        Me.meiTools_Histogram.Visible = CType(resources.GetObject("meiTools_Histogram.Visible"), Boolean)
        '
        'meiTools_Sep2
        '
        Me.meiTools_Sep2.Enabled = CType(resources.GetObject("meiTools_Sep2.Enabled"), Boolean)
        Me.meiTools_Sep2.Index = 17
        Me.meiTools_Sep2.Shortcut = CType(resources.GetObject("meiTools_Sep2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Sep2.ShowShortcut = CType(resources.GetObject("meiTools_Sep2.ShowShortcut"), Boolean)
        Me.meiTools_Sep2.Text = resources.GetString("meiTools_Sep2.Text")
        Me.meiTools_Sep2.Visible = CType(resources.GetObject("meiTools_Sep2.Visible"), Boolean)
        '
        'meiTools_Setting
        '
        Me.meiTools_Setting.Enabled = CType(resources.GetObject("meiTools_Setting.Enabled"), Boolean)
        Me.meiTools_Setting.Index = 18
        Me.meiTools_Setting.Shortcut = CType(resources.GetObject("meiTools_Setting.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiTools_Setting.ShowShortcut = CType(resources.GetObject("meiTools_Setting.ShowShortcut"), Boolean)
        Me.meiTools_Setting.Text = resources.GetString("meiTools_Setting.Text")
        Me.meiTools_Setting.Visible = CType(resources.GetObject("meiTools_Setting.Visible"), Boolean)
        '
        'meiService
        '
        Me.meiService.Enabled = CType(resources.GetObject("meiService.Enabled"), Boolean)
        Me.meiService.Index = 5
        Me.meiService.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiService_Registration, Me.meiService_BuyOnline, Me.MenuItem3, Me.meiService_ChangeLang, Me.MenuItem2, Me.meiService_WebAlbum, Me.meiService_Referral, Me.meiSep3, Me.meiService_ContactUs})
        Me.meiService.Shortcut = CType(resources.GetObject("meiService.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService.ShowShortcut = CType(resources.GetObject("meiService.ShowShortcut"), Boolean)
        Me.meiService.Text = resources.GetString("meiService.Text")
        Me.meiService.Visible = CType(resources.GetObject("meiService.Visible"), Boolean)
        '
        'meiService_Registration
        '
        Me.meiService_Registration.Enabled = CType(resources.GetObject("meiService_Registration.Enabled"), Boolean)
        Me.meiService_Registration.Index = 0
        Me.meiService_Registration.Shortcut = CType(resources.GetObject("meiService_Registration.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_Registration.ShowShortcut = CType(resources.GetObject("meiService_Registration.ShowShortcut"), Boolean)
        Me.meiService_Registration.Text = resources.GetString("meiService_Registration.Text")
        Me.meiService_Registration.Visible = CType(resources.GetObject("meiService_Registration.Visible"), Boolean)
        '
        'meiService_BuyOnline
        '
        Me.meiService_BuyOnline.Enabled = CType(resources.GetObject("meiService_BuyOnline.Enabled"), Boolean)
        Me.meiService_BuyOnline.Index = 1
        Me.meiService_BuyOnline.Shortcut = CType(resources.GetObject("meiService_BuyOnline.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_BuyOnline.ShowShortcut = CType(resources.GetObject("meiService_BuyOnline.ShowShortcut"), Boolean)
        Me.meiService_BuyOnline.Text = resources.GetString("meiService_BuyOnline.Text")
        Me.meiService_BuyOnline.Visible = CType(resources.GetObject("meiService_BuyOnline.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'meiService_ChangeLang
        '
        Me.meiService_ChangeLang.Enabled = CType(resources.GetObject("meiService_ChangeLang.Enabled"), Boolean)
        Me.meiService_ChangeLang.Index = 3
        Me.meiService_ChangeLang.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiService_ChangeEng, Me.meiService_ChangeCHT, Me.meiService_ChangeCHS})
        Me.meiService_ChangeLang.Shortcut = CType(resources.GetObject("meiService_ChangeLang.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ChangeLang.ShowShortcut = CType(resources.GetObject("meiService_ChangeLang.ShowShortcut"), Boolean)
        Me.meiService_ChangeLang.Text = resources.GetString("meiService_ChangeLang.Text")
        Me.meiService_ChangeLang.Visible = CType(resources.GetObject("meiService_ChangeLang.Visible"), Boolean)
        '
        'meiService_ChangeEng
        '
        Me.meiService_ChangeEng.Enabled = CType(resources.GetObject("meiService_ChangeEng.Enabled"), Boolean)
        Me.meiService_ChangeEng.Index = 0
        Me.meiService_ChangeEng.Shortcut = CType(resources.GetObject("meiService_ChangeEng.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ChangeEng.ShowShortcut = CType(resources.GetObject("meiService_ChangeEng.ShowShortcut"), Boolean)
        Me.meiService_ChangeEng.Text = resources.GetString("meiService_ChangeEng.Text")
        Me.meiService_ChangeEng.Visible = CType(resources.GetObject("meiService_ChangeEng.Visible"), Boolean)
        '
        'meiService_ChangeCHT
        '
        Me.meiService_ChangeCHT.Enabled = CType(resources.GetObject("meiService_ChangeCHT.Enabled"), Boolean)
        Me.meiService_ChangeCHT.Index = 1
        Me.meiService_ChangeCHT.Shortcut = CType(resources.GetObject("meiService_ChangeCHT.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ChangeCHT.ShowShortcut = CType(resources.GetObject("meiService_ChangeCHT.ShowShortcut"), Boolean)
        Me.meiService_ChangeCHT.Text = resources.GetString("meiService_ChangeCHT.Text")
        Me.meiService_ChangeCHT.Visible = CType(resources.GetObject("meiService_ChangeCHT.Visible"), Boolean)
        '
        'meiService_ChangeCHS
        '
        Me.meiService_ChangeCHS.Enabled = CType(resources.GetObject("meiService_ChangeCHS.Enabled"), Boolean)
        Me.meiService_ChangeCHS.Index = 2
        Me.meiService_ChangeCHS.Shortcut = CType(resources.GetObject("meiService_ChangeCHS.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ChangeCHS.ShowShortcut = CType(resources.GetObject("meiService_ChangeCHS.ShowShortcut"), Boolean)
        Me.meiService_ChangeCHS.Text = resources.GetString("meiService_ChangeCHS.Text")
        Me.meiService_ChangeCHS.Visible = CType(resources.GetObject("meiService_ChangeCHS.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'meiService_WebAlbum
        '
        Me.meiService_WebAlbum.Enabled = CType(resources.GetObject("meiService_WebAlbum.Enabled"), Boolean)
        Me.meiService_WebAlbum.Index = 5
        Me.meiService_WebAlbum.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiService_UploadPhotos, Me.meiService_VisitGallery})
        Me.meiService_WebAlbum.Shortcut = CType(resources.GetObject("meiService_WebAlbum.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_WebAlbum.ShowShortcut = CType(resources.GetObject("meiService_WebAlbum.ShowShortcut"), Boolean)
        Me.meiService_WebAlbum.Text = resources.GetString("meiService_WebAlbum.Text")
        Me.meiService_WebAlbum.Visible = CType(resources.GetObject("meiService_WebAlbum.Visible"), Boolean)
        '
        'meiService_UploadPhotos
        '
        Me.meiService_UploadPhotos.Enabled = CType(resources.GetObject("meiService_UploadPhotos.Enabled"), Boolean)
        Me.meiService_UploadPhotos.Index = 0
        Me.meiService_UploadPhotos.Shortcut = CType(resources.GetObject("meiService_UploadPhotos.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_UploadPhotos.ShowShortcut = CType(resources.GetObject("meiService_UploadPhotos.ShowShortcut"), Boolean)
        Me.meiService_UploadPhotos.Text = resources.GetString("meiService_UploadPhotos.Text")
        Me.meiService_UploadPhotos.Visible = CType(resources.GetObject("meiService_UploadPhotos.Visible"), Boolean)
        '
        'meiService_VisitGallery
        '
        Me.meiService_VisitGallery.Enabled = CType(resources.GetObject("meiService_VisitGallery.Enabled"), Boolean)
        Me.meiService_VisitGallery.Index = 1
        Me.meiService_VisitGallery.Shortcut = CType(resources.GetObject("meiService_VisitGallery.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_VisitGallery.ShowShortcut = CType(resources.GetObject("meiService_VisitGallery.ShowShortcut"), Boolean)
        Me.meiService_VisitGallery.Text = resources.GetString("meiService_VisitGallery.Text")
        Me.meiService_VisitGallery.Visible = CType(resources.GetObject("meiService_VisitGallery.Visible"), Boolean)
        '
        'meiService_Referral
        '
        Me.meiService_Referral.Enabled = CType(resources.GetObject("meiService_Referral.Enabled"), Boolean)
        Me.meiService_Referral.Index = 6
        Me.meiService_Referral.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiService_ReferFriends, Me.meiService_ReferStatus})
        Me.meiService_Referral.Shortcut = CType(resources.GetObject("meiService_Referral.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_Referral.ShowShortcut = CType(resources.GetObject("meiService_Referral.ShowShortcut"), Boolean)
        Me.meiService_Referral.Text = resources.GetString("meiService_Referral.Text")
        Me.meiService_Referral.Visible = CType(resources.GetObject("meiService_Referral.Visible"), Boolean)
        '
        'meiService_ReferFriends
        '
        Me.meiService_ReferFriends.Enabled = CType(resources.GetObject("meiService_ReferFriends.Enabled"), Boolean)
        Me.meiService_ReferFriends.Index = 0
        Me.meiService_ReferFriends.Shortcut = CType(resources.GetObject("meiService_ReferFriends.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ReferFriends.ShowShortcut = CType(resources.GetObject("meiService_ReferFriends.ShowShortcut"), Boolean)
        Me.meiService_ReferFriends.Text = resources.GetString("meiService_ReferFriends.Text")
        Me.meiService_ReferFriends.Visible = CType(resources.GetObject("meiService_ReferFriends.Visible"), Boolean)
        '
        'meiService_ReferStatus
        '
        Me.meiService_ReferStatus.Enabled = CType(resources.GetObject("meiService_ReferStatus.Enabled"), Boolean)
        Me.meiService_ReferStatus.Index = 1
        Me.meiService_ReferStatus.Shortcut = CType(resources.GetObject("meiService_ReferStatus.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ReferStatus.ShowShortcut = CType(resources.GetObject("meiService_ReferStatus.ShowShortcut"), Boolean)
        Me.meiService_ReferStatus.Text = resources.GetString("meiService_ReferStatus.Text")
        Me.meiService_ReferStatus.Visible = CType(resources.GetObject("meiService_ReferStatus.Visible"), Boolean)
        '
        'meiSep3
        '
        Me.meiSep3.Enabled = CType(resources.GetObject("meiSep3.Enabled"), Boolean)
        Me.meiSep3.Index = 7
        Me.meiSep3.Shortcut = CType(resources.GetObject("meiSep3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiSep3.ShowShortcut = CType(resources.GetObject("meiSep3.ShowShortcut"), Boolean)
        Me.meiSep3.Text = resources.GetString("meiSep3.Text")
        Me.meiSep3.Visible = CType(resources.GetObject("meiSep3.Visible"), Boolean)
        '
        'meiService_ContactUs
        '
        Me.meiService_ContactUs.Enabled = CType(resources.GetObject("meiService_ContactUs.Enabled"), Boolean)
        Me.meiService_ContactUs.Index = 8
        Me.meiService_ContactUs.Shortcut = CType(resources.GetObject("meiService_ContactUs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiService_ContactUs.ShowShortcut = CType(resources.GetObject("meiService_ContactUs.ShowShortcut"), Boolean)
        Me.meiService_ContactUs.Text = resources.GetString("meiService_ContactUs.Text")
        Me.meiService_ContactUs.Visible = CType(resources.GetObject("meiService_ContactUs.Visible"), Boolean)
        '
        'meiHelp
        '
        Me.meiHelp.Enabled = CType(resources.GetObject("meiHelp.Enabled"), Boolean)
        Me.meiHelp.Index = 6
        Me.meiHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiHelp_Content, Me.meiHelp_Index, Me.meiHelp_Sep1, Me.meiHelp_About})
        Me.meiHelp.Shortcut = CType(resources.GetObject("meiHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiHelp.ShowShortcut = CType(resources.GetObject("meiHelp.ShowShortcut"), Boolean)
        Me.meiHelp.Text = resources.GetString("meiHelp.Text")
        Me.meiHelp.Visible = CType(resources.GetObject("meiHelp.Visible"), Boolean)
        '
        'meiHelp_Content
        '
        Me.meiHelp_Content.Enabled = CType(resources.GetObject("meiHelp_Content.Enabled"), Boolean)
        Me.meiHelp_Content.Index = 0
        Me.meiHelp_Content.Shortcut = CType(resources.GetObject("meiHelp_Content.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiHelp_Content.ShowShortcut = CType(resources.GetObject("meiHelp_Content.ShowShortcut"), Boolean)
        Me.meiHelp_Content.Text = resources.GetString("meiHelp_Content.Text")
        Me.meiHelp_Content.Visible = CType(resources.GetObject("meiHelp_Content.Visible"), Boolean)
        '
        'meiHelp_Index
        '
        Me.meiHelp_Index.Enabled = CType(resources.GetObject("meiHelp_Index.Enabled"), Boolean)
        Me.meiHelp_Index.Index = 1
        Me.meiHelp_Index.Shortcut = CType(resources.GetObject("meiHelp_Index.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiHelp_Index.ShowShortcut = CType(resources.GetObject("meiHelp_Index.ShowShortcut"), Boolean)
        Me.meiHelp_Index.Text = resources.GetString("meiHelp_Index.Text")
        Me.meiHelp_Index.Visible = CType(resources.GetObject("meiHelp_Index.Visible"), Boolean)
        '
        'meiHelp_Sep1
        '
        Me.meiHelp_Sep1.Enabled = CType(resources.GetObject("meiHelp_Sep1.Enabled"), Boolean)
        Me.meiHelp_Sep1.Index = 2
        Me.meiHelp_Sep1.Shortcut = CType(resources.GetObject("meiHelp_Sep1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiHelp_Sep1.ShowShortcut = CType(resources.GetObject("meiHelp_Sep1.ShowShortcut"), Boolean)
        Me.meiHelp_Sep1.Text = resources.GetString("meiHelp_Sep1.Text")
        Me.meiHelp_Sep1.Visible = CType(resources.GetObject("meiHelp_Sep1.Visible"), Boolean)
        '
        'meiHelp_About
        '
        Me.meiHelp_About.Enabled = CType(resources.GetObject("meiHelp_About.Enabled"), Boolean)
        Me.meiHelp_About.Index = 3
        Me.meiHelp_About.Shortcut = CType(resources.GetObject("meiHelp_About.Shortcut"), System.Windows.Forms.Shortcut)
        Me.meiHelp_About.ShowShortcut = CType(resources.GetObject("meiHelp_About.ShowShortcut"), Boolean)
        Me.meiHelp_About.Text = resources.GetString("meiHelp_About.Text")
        Me.meiHelp_About.Visible = CType(resources.GetObject("meiHelp_About.Visible"), Boolean)
        '
        'lblTopMain_Separater1
        '
        Me.lblTopMain_Separater1.AccessibleDescription = resources.GetString("lblTopMain_Separater1.AccessibleDescription")
        Me.lblTopMain_Separater1.AccessibleName = resources.GetString("lblTopMain_Separater1.AccessibleName")
        Me.lblTopMain_Separater1.Anchor = CType(resources.GetObject("lblTopMain_Separater1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTopMain_Separater1.AutoSize = CType(resources.GetObject("lblTopMain_Separater1.AutoSize"), Boolean)
        Me.lblTopMain_Separater1.BackColor = System.Drawing.SystemColors.GrayText
        Me.lblTopMain_Separater1.Dock = CType(resources.GetObject("lblTopMain_Separater1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTopMain_Separater1.Enabled = CType(resources.GetObject("lblTopMain_Separater1.Enabled"), Boolean)
        Me.lblTopMain_Separater1.Font = CType(resources.GetObject("lblTopMain_Separater1.Font"), System.Drawing.Font)
        Me.lblTopMain_Separater1.Image = CType(resources.GetObject("lblTopMain_Separater1.Image"), System.Drawing.Image)
        Me.lblTopMain_Separater1.ImageAlign = CType(resources.GetObject("lblTopMain_Separater1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTopMain_Separater1.ImageIndex = CType(resources.GetObject("lblTopMain_Separater1.ImageIndex"), Integer)
        Me.lblTopMain_Separater1.ImeMode = CType(resources.GetObject("lblTopMain_Separater1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTopMain_Separater1.Location = CType(resources.GetObject("lblTopMain_Separater1.Location"), System.Drawing.Point)
        Me.lblTopMain_Separater1.Name = "lblTopMain_Separater1"
        Me.lblTopMain_Separater1.RightToLeft = CType(resources.GetObject("lblTopMain_Separater1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTopMain_Separater1.Size = CType(resources.GetObject("lblTopMain_Separater1.Size"), System.Drawing.Size)
        Me.lblTopMain_Separater1.TabIndex = CType(resources.GetObject("lblTopMain_Separater1.TabIndex"), Integer)
        Me.lblTopMain_Separater1.Text = resources.GetString("lblTopMain_Separater1.Text")
        Me.lblTopMain_Separater1.TextAlign = CType(resources.GetObject("lblTopMain_Separater1.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblTopMain_Separater1, resources.GetString("lblTopMain_Separater1.ToolTip"))
        Me.lblTopMain_Separater1.Visible = CType(resources.GetObject("lblTopMain_Separater1.Visible"), Boolean)
        '
        'lblTopMain_Separater2
        '
        Me.lblTopMain_Separater2.AccessibleDescription = resources.GetString("lblTopMain_Separater2.AccessibleDescription")
        Me.lblTopMain_Separater2.AccessibleName = resources.GetString("lblTopMain_Separater2.AccessibleName")
        Me.lblTopMain_Separater2.Anchor = CType(resources.GetObject("lblTopMain_Separater2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTopMain_Separater2.AutoSize = CType(resources.GetObject("lblTopMain_Separater2.AutoSize"), Boolean)
        Me.lblTopMain_Separater2.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblTopMain_Separater2.Dock = CType(resources.GetObject("lblTopMain_Separater2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTopMain_Separater2.Enabled = CType(resources.GetObject("lblTopMain_Separater2.Enabled"), Boolean)
        Me.lblTopMain_Separater2.Font = CType(resources.GetObject("lblTopMain_Separater2.Font"), System.Drawing.Font)
        Me.lblTopMain_Separater2.Image = CType(resources.GetObject("lblTopMain_Separater2.Image"), System.Drawing.Image)
        Me.lblTopMain_Separater2.ImageAlign = CType(resources.GetObject("lblTopMain_Separater2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTopMain_Separater2.ImageIndex = CType(resources.GetObject("lblTopMain_Separater2.ImageIndex"), Integer)
        Me.lblTopMain_Separater2.ImeMode = CType(resources.GetObject("lblTopMain_Separater2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTopMain_Separater2.Location = CType(resources.GetObject("lblTopMain_Separater2.Location"), System.Drawing.Point)
        Me.lblTopMain_Separater2.Name = "lblTopMain_Separater2"
        Me.lblTopMain_Separater2.RightToLeft = CType(resources.GetObject("lblTopMain_Separater2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTopMain_Separater2.Size = CType(resources.GetObject("lblTopMain_Separater2.Size"), System.Drawing.Size)
        Me.lblTopMain_Separater2.TabIndex = CType(resources.GetObject("lblTopMain_Separater2.TabIndex"), Integer)
        Me.lblTopMain_Separater2.Text = resources.GetString("lblTopMain_Separater2.Text")
        Me.lblTopMain_Separater2.TextAlign = CType(resources.GetObject("lblTopMain_Separater2.TextAlign"), System.Drawing.ContentAlignment)
        Me.totGeneral.SetToolTip(Me.lblTopMain_Separater2, resources.GetString("lblTopMain_Separater2.ToolTip"))
        Me.lblTopMain_Separater2.Visible = CType(resources.GetObject("lblTopMain_Separater2.Visible"), Boolean)
        '
        'stbMain
        '
        Me.stbMain.AccessibleDescription = resources.GetString("stbMain.AccessibleDescription")
        Me.stbMain.AccessibleName = resources.GetString("stbMain.AccessibleName")
        Me.stbMain.Anchor = CType(resources.GetObject("stbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.stbMain.BackgroundImage = CType(resources.GetObject("stbMain.BackgroundImage"), System.Drawing.Image)
        Me.stbMain.Dock = CType(resources.GetObject("stbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.stbMain.Enabled = CType(resources.GetObject("stbMain.Enabled"), Boolean)
        Me.stbMain.Font = CType(resources.GetObject("stbMain.Font"), System.Drawing.Font)
        Me.stbMain.ImeMode = CType(resources.GetObject("stbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.stbMain.Location = CType(resources.GetObject("stbMain.Location"), System.Drawing.Point)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpMainPanelLocation, Me.sbpMainPanelColor, Me.sbpMainPanelSize, Me.sbpMainPanelFilename, Me.sbpMainPanelProgressBar, Me.sbpMainPanelInfoMsg})
        Me.stbMain.ProgressRect = New System.Drawing.Rectangle(0, 0, 0, 0)
        Me.stbMain.RightToLeft = CType(resources.GetObject("stbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.stbMain.ShowPanels = True
        Me.stbMain.Size = CType(resources.GetObject("stbMain.Size"), System.Drawing.Size)
        Me.stbMain.SizingGrip = False
        Me.stbMain.TabIndex = CType(resources.GetObject("stbMain.TabIndex"), Integer)
        Me.stbMain.Text = resources.GetString("stbMain.Text")
        Me.totGeneral.SetToolTip(Me.stbMain, resources.GetString("stbMain.ToolTip"))
        Me.stbMain.Visible = CType(resources.GetObject("stbMain.Visible"), Boolean)
        '
        'sbpMainPanelLocation
        '
        Me.sbpMainPanelLocation.Alignment = CType(resources.GetObject("sbpMainPanelLocation.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelLocation.Icon = CType(resources.GetObject("sbpMainPanelLocation.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelLocation.MinWidth = CType(resources.GetObject("sbpMainPanelLocation.MinWidth"), Integer)
        Me.sbpMainPanelLocation.Text = resources.GetString("sbpMainPanelLocation.Text")
        Me.sbpMainPanelLocation.ToolTipText = resources.GetString("sbpMainPanelLocation.ToolTipText")
        Me.sbpMainPanelLocation.Width = CType(resources.GetObject("sbpMainPanelLocation.Width"), Integer)
        '
        'sbpMainPanelColor
        '
        Me.sbpMainPanelColor.Alignment = CType(resources.GetObject("sbpMainPanelColor.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelColor.Icon = CType(resources.GetObject("sbpMainPanelColor.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelColor.MinWidth = CType(resources.GetObject("sbpMainPanelColor.MinWidth"), Integer)
        Me.sbpMainPanelColor.Text = resources.GetString("sbpMainPanelColor.Text")
        Me.sbpMainPanelColor.ToolTipText = resources.GetString("sbpMainPanelColor.ToolTipText")
        Me.sbpMainPanelColor.Width = CType(resources.GetObject("sbpMainPanelColor.Width"), Integer)
        '
        'sbpMainPanelSize
        '
        Me.sbpMainPanelSize.Alignment = CType(resources.GetObject("sbpMainPanelSize.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelSize.Icon = CType(resources.GetObject("sbpMainPanelSize.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelSize.MinWidth = CType(resources.GetObject("sbpMainPanelSize.MinWidth"), Integer)
        Me.sbpMainPanelSize.Text = resources.GetString("sbpMainPanelSize.Text")
        Me.sbpMainPanelSize.ToolTipText = resources.GetString("sbpMainPanelSize.ToolTipText")
        Me.sbpMainPanelSize.Width = CType(resources.GetObject("sbpMainPanelSize.Width"), Integer)
        '
        'sbpMainPanelFilename
        '
        Me.sbpMainPanelFilename.Alignment = CType(resources.GetObject("sbpMainPanelFilename.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelFilename.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.sbpMainPanelFilename.Icon = CType(resources.GetObject("sbpMainPanelFilename.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelFilename.MinWidth = CType(resources.GetObject("sbpMainPanelFilename.MinWidth"), Integer)
        Me.sbpMainPanelFilename.Text = resources.GetString("sbpMainPanelFilename.Text")
        Me.sbpMainPanelFilename.ToolTipText = resources.GetString("sbpMainPanelFilename.ToolTipText")
        Me.sbpMainPanelFilename.Width = CType(resources.GetObject("sbpMainPanelFilename.Width"), Integer)
        '
        'sbpMainPanelProgressBar
        '
        Me.sbpMainPanelProgressBar.Alignment = CType(resources.GetObject("sbpMainPanelProgressBar.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelProgressBar.Icon = CType(resources.GetObject("sbpMainPanelProgressBar.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelProgressBar.Maximum = 100
        Me.sbpMainPanelProgressBar.Minimum = 0
        Me.sbpMainPanelProgressBar.MinWidth = CType(resources.GetObject("sbpMainPanelProgressBar.MinWidth"), Integer)
        Me.sbpMainPanelProgressBar.Step = 1
        Me.sbpMainPanelProgressBar.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.sbpMainPanelProgressBar.Text = resources.GetString("sbpMainPanelProgressBar.Text")
        Me.sbpMainPanelProgressBar.ToolTipText = resources.GetString("sbpMainPanelProgressBar.ToolTipText")
        Me.sbpMainPanelProgressBar.Width = CType(resources.GetObject("sbpMainPanelProgressBar.Width"), Integer)
        '
        'sbpMainPanelInfoMsg
        '
        Me.sbpMainPanelInfoMsg.Alignment = CType(resources.GetObject("sbpMainPanelInfoMsg.Alignment"), System.Windows.Forms.HorizontalAlignment)
        Me.sbpMainPanelInfoMsg.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpMainPanelInfoMsg.Icon = CType(resources.GetObject("sbpMainPanelInfoMsg.Icon"), System.Drawing.Icon)
        Me.sbpMainPanelInfoMsg.MinWidth = CType(resources.GetObject("sbpMainPanelInfoMsg.MinWidth"), Integer)
        Me.sbpMainPanelInfoMsg.Text = resources.GetString("sbpMainPanelInfoMsg.Text")
        Me.sbpMainPanelInfoMsg.ToolTipText = resources.GetString("sbpMainPanelInfoMsg.ToolTipText")
        Me.sbpMainPanelInfoMsg.Width = CType(resources.GetObject("sbpMainPanelInfoMsg.Width"), Integer)
        '
        'palMain
        '
        Me.palMain.AccessibleDescription = resources.GetString("palMain.AccessibleDescription")
        Me.palMain.AccessibleName = resources.GetString("palMain.AccessibleName")
        Me.palMain.Anchor = CType(resources.GetObject("palMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palMain.AutoScroll = CType(resources.GetObject("palMain.AutoScroll"), Boolean)
        Me.palMain.AutoScrollMargin = CType(resources.GetObject("palMain.AutoScrollMargin"), System.Drawing.Size)
        Me.palMain.AutoScrollMinSize = CType(resources.GetObject("palMain.AutoScrollMinSize"), System.Drawing.Size)
        Me.palMain.BackgroundImage = CType(resources.GetObject("palMain.BackgroundImage"), System.Drawing.Image)
        Me.palMain.Controls.Add(Me.palRightMain)
        Me.palMain.Controls.Add(Me.splLeftRight1)
        Me.palMain.Controls.Add(Me.palLeftMain)
        Me.palMain.Dock = CType(resources.GetObject("palMain.Dock"), System.Windows.Forms.DockStyle)
        Me.palMain.Enabled = CType(resources.GetObject("palMain.Enabled"), Boolean)
        Me.palMain.Font = CType(resources.GetObject("palMain.Font"), System.Drawing.Font)
        Me.palMain.ImeMode = CType(resources.GetObject("palMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palMain.Location = CType(resources.GetObject("palMain.Location"), System.Drawing.Point)
        Me.palMain.Name = "palMain"
        Me.palMain.RightToLeft = CType(resources.GetObject("palMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palMain.Size = CType(resources.GetObject("palMain.Size"), System.Drawing.Size)
        Me.palMain.TabIndex = CType(resources.GetObject("palMain.TabIndex"), Integer)
        Me.palMain.Text = resources.GetString("palMain.Text")
        Me.totGeneral.SetToolTip(Me.palMain, resources.GetString("palMain.ToolTip"))
        Me.palMain.Visible = CType(resources.GetObject("palMain.Visible"), Boolean)
        '
        'palRightMain
        '
        Me.palRightMain.AccessibleDescription = resources.GetString("palRightMain.AccessibleDescription")
        Me.palRightMain.AccessibleName = resources.GetString("palRightMain.AccessibleName")
        Me.palRightMain.Anchor = CType(resources.GetObject("palRightMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palRightMain.AutoScroll = CType(resources.GetObject("palRightMain.AutoScroll"), Boolean)
        Me.palRightMain.AutoScrollMargin = CType(resources.GetObject("palRightMain.AutoScrollMargin"), System.Drawing.Size)
        Me.palRightMain.AutoScrollMinSize = CType(resources.GetObject("palRightMain.AutoScrollMinSize"), System.Drawing.Size)
        Me.palRightMain.BackgroundImage = CType(resources.GetObject("palRightMain.BackgroundImage"), System.Drawing.Image)
        Me.palRightMain.Controls.Add(Me.palRightMain_ImagePanel)
        Me.palRightMain.Controls.Add(Me.cobImageZoom)
        Me.palRightMain.Controls.Add(Me.tbrImage)
        Me.palRightMain.Controls.Add(Me.palShortCutMain)
        Me.palRightMain.Dock = CType(resources.GetObject("palRightMain.Dock"), System.Windows.Forms.DockStyle)
        Me.palRightMain.DockPadding.Bottom = 1
        Me.palRightMain.DockPadding.Top = 2
        Me.palRightMain.Enabled = CType(resources.GetObject("palRightMain.Enabled"), Boolean)
        Me.palRightMain.Font = CType(resources.GetObject("palRightMain.Font"), System.Drawing.Font)
        Me.palRightMain.ImeMode = CType(resources.GetObject("palRightMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palRightMain.Location = CType(resources.GetObject("palRightMain.Location"), System.Drawing.Point)
        Me.palRightMain.Name = "palRightMain"
        Me.palRightMain.RightToLeft = CType(resources.GetObject("palRightMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palRightMain.Size = CType(resources.GetObject("palRightMain.Size"), System.Drawing.Size)
        Me.palRightMain.TabIndex = CType(resources.GetObject("palRightMain.TabIndex"), Integer)
        Me.palRightMain.Text = resources.GetString("palRightMain.Text")
        Me.totGeneral.SetToolTip(Me.palRightMain, resources.GetString("palRightMain.ToolTip"))
        Me.palRightMain.Visible = CType(resources.GetObject("palRightMain.Visible"), Boolean)
        '
        'palRightMain_ImagePanel
        '
        Me.palRightMain_ImagePanel.AccessibleDescription = resources.GetString("palRightMain_ImagePanel.AccessibleDescription")
        Me.palRightMain_ImagePanel.AccessibleName = resources.GetString("palRightMain_ImagePanel.AccessibleName")
        Me.palRightMain_ImagePanel.Anchor = CType(resources.GetObject("palRightMain_ImagePanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.palRightMain_ImagePanel.AutoScroll = CType(resources.GetObject("palRightMain_ImagePanel.AutoScroll"), Boolean)
        Me.palRightMain_ImagePanel.AutoScrollMargin = CType(resources.GetObject("palRightMain_ImagePanel.AutoScrollMargin"), System.Drawing.Size)
        Me.palRightMain_ImagePanel.AutoScrollMinSize = CType(resources.GetObject("palRightMain_ImagePanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.palRightMain_ImagePanel.BackgroundImage = CType(resources.GetObject("palRightMain_ImagePanel.BackgroundImage"), System.Drawing.Image)
        Me.palRightMain_ImagePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.palRightMain_ImagePanel.Controls.Add(Me.pipImagePanel)
        Me.palRightMain_ImagePanel.Dock = CType(resources.GetObject("palRightMain_ImagePanel.Dock"), System.Windows.Forms.DockStyle)
        Me.palRightMain_ImagePanel.Enabled = CType(resources.GetObject("palRightMain_ImagePanel.Enabled"), Boolean)
        Me.palRightMain_ImagePanel.Font = CType(resources.GetObject("palRightMain_ImagePanel.Font"), System.Drawing.Font)
        Me.palRightMain_ImagePanel.ImeMode = CType(resources.GetObject("palRightMain_ImagePanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.palRightMain_ImagePanel.Location = CType(resources.GetObject("palRightMain_ImagePanel.Location"), System.Drawing.Point)
        Me.palRightMain_ImagePanel.Name = "palRightMain_ImagePanel"
        Me.palRightMain_ImagePanel.RightToLeft = CType(resources.GetObject("palRightMain_ImagePanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.palRightMain_ImagePanel.Size = CType(resources.GetObject("palRightMain_ImagePanel.Size"), System.Drawing.Size)
        Me.palRightMain_ImagePanel.TabIndex = CType(resources.GetObject("palRightMain_ImagePanel.TabIndex"), Integer)
        Me.palRightMain_ImagePanel.Text = resources.GetString("palRightMain_ImagePanel.Text")
        Me.totGeneral.SetToolTip(Me.palRightMain_ImagePanel, resources.GetString("palRightMain_ImagePanel.ToolTip"))
        Me.palRightMain_ImagePanel.Visible = CType(resources.GetObject("palRightMain_ImagePanel.Visible"), Boolean)
        '
        'pipImagePanel
        '
        Me.pipImagePanel.AccessibleDescription = resources.GetString("pipImagePanel.AccessibleDescription")
        Me.pipImagePanel.AccessibleName = resources.GetString("pipImagePanel.AccessibleName")
        Me.pipImagePanel.AllowDrop = True
        Me.pipImagePanel.Anchor = CType(resources.GetObject("pipImagePanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pipImagePanel.AutoScroll = CType(resources.GetObject("pipImagePanel.AutoScroll"), Boolean)
        Me.pipImagePanel.AutoScrollMargin = CType(resources.GetObject("pipImagePanel.AutoScrollMargin"), System.Drawing.Size)
        Me.pipImagePanel.AutoScrollMinSize = CType(resources.GetObject("pipImagePanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.pipImagePanel.BackColor = System.Drawing.Color.FromArgb(CType(113, Byte), CType(111, Byte), CType(100, Byte))
        Me.pipImagePanel.BackgroundImage = CType(resources.GetObject("pipImagePanel.BackgroundImage"), System.Drawing.Image)
        Me.pipImagePanel.ContextMenu = Me.ctmImagePanel
        Me.pipImagePanel.CropMode = False
        Me.pipImagePanel.Dock = CType(resources.GetObject("pipImagePanel.Dock"), System.Windows.Forms.DockStyle)
        Me.pipImagePanel.Enabled = CType(resources.GetObject("pipImagePanel.Enabled"), Boolean)
        Me.pipImagePanel.Font = CType(resources.GetObject("pipImagePanel.Font"), System.Drawing.Font)
        Me.pipImagePanel.ImeMode = CType(resources.GetObject("pipImagePanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pipImagePanel.Location = CType(resources.GetObject("pipImagePanel.Location"), System.Drawing.Point)
        Me.pipImagePanel.Name = "pipImagePanel"
        Me.pipImagePanel.RightToLeft = CType(resources.GetObject("pipImagePanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pipImagePanel.Size = CType(resources.GetObject("pipImagePanel.Size"), System.Drawing.Size)
        Me.pipImagePanel.TabIndex = CType(resources.GetObject("pipImagePanel.TabIndex"), Integer)
        Me.pipImagePanel.Text = resources.GetString("pipImagePanel.Text")
        Me.totGeneral.SetToolTip(Me.pipImagePanel, resources.GetString("pipImagePanel.ToolTip"))
        Me.pipImagePanel.Visible = CType(resources.GetObject("pipImagePanel.Visible"), Boolean)
        '
        'ctmImagePanel
        '
        Me.ctmImagePanel.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.meiImagePanel_FitToWin, Me.meiImagePanel_ZoomIn, Me.meiImagePanel_ZoomOut, Me.meiImagePanel_Sep1, Me.meiImagePanel_Revert, Me.meiImagePanel_Save, Me.meiImagePanel_SaveAs, Me.meiImagePanel_Close, Me.meiImagePanel_Delete, Me.meiImagePanel_Sep2, Me.meiImagePanel_AutoFix, Me.meiImagePanel_Wallpaper, Me.meiImagePanel_Sep3, Me.meiImagePanel_Properties, Me.meiImagePanel_Histogram})
        Me.ctmImagePanel.RightToLeft = CType(resources.GetObject("ctmImagePanel.RightToLeft"), System.Windows.Forms.RightToLeft)

    End Sub

#End Region

End Class

Imports Toolkit.ToolkitCode
Imports Toolkit
Imports Toolkit.JpegEncoder
Imports Toolkit.GIFEncoder
Imports ComLib.Wmi
Imports ComLib.ExceptionHandler

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents btnEffect_SlimUp As System.Windows.Forms.CheckBox
    Friend WithEvents lblEffect_SlimUp_Demo As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SlimUpTitle As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SlimUp_Descript As System.Windows.Forms.Label
    Friend WithEvents tabEffect_SkinCleaner As System.Windows.Forms.TabPage
    Friend WithEvents grbEffect_SkinCleaner As System.Windows.Forms.GroupBox
    Friend WithEvents btnEffect_SkinCleaner As System.Windows.Forms.CheckBox
    Friend WithEvents lblEffect_SkinCleaner_Demo As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SkinCleaner_Title As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SkinCleaner_Text As System.Windows.Forms.Label
    Friend WithEvents cobEffect_SlimUp_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents lblEffect_SlimUp_Mode As System.Windows.Forms.Label
    Friend WithEvents cobEffect_BodyReshape_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents btnEffect_Gray As System.Windows.Forms.Button
    Friend WithEvents lblEffect_BodyReshape_Mode As System.Windows.Forms.Label
    Friend WithEvents btnEffect_BodyReshape As System.Windows.Forms.CheckBox
    Friend WithEvents btnSize_Rotate_Right As System.Windows.Forms.Button
    Friend WithEvents btnSize_Rotate_Left As System.Windows.Forms.Button
    Friend WithEvents btnFrame_Add As System.Windows.Forms.Button
    Friend WithEvents meiHelp_Sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_Registration As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_BuyOnline As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_WebAlbum As System.Windows.Forms.MenuItem
    Friend WithEvents meiService As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ContactUs As System.Windows.Forms.MenuItem
    Friend WithEvents tbbMain_Gallery As System.Windows.Forms.ToolBarButton
    Friend WithEvents meiService_UploadPhotos As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_VisitGallery As System.Windows.Forms.MenuItem
    Friend WithEvents btnSize_FreeCrop_StartStop As System.Windows.Forms.Button
    Friend WithEvents btnSize_FreeCrop_Crop As System.Windows.Forms.Button
    Friend WithEvents grbSize_FreeCrop_AspectRatio As System.Windows.Forms.GroupBox
    Friend WithEvents nudSize_FreeCrop_H As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSize_FreeCrop_H As System.Windows.Forms.Label
    Friend WithEvents nudSize_FreeCrop_W As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblSize_FreeCrop_W As System.Windows.Forms.Label
    Friend WithEvents rabSize_FreeCropOpt6 As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_FreeCropOpt5 As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_FreeCropOpt4 As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_FreeCropOpt3 As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_FreeCropOpt2 As System.Windows.Forms.RadioButton
    Friend WithEvents rabSize_FreeCropOpt1 As System.Windows.Forms.RadioButton
    Friend WithEvents tbrImage As System.Windows.Forms.ToolBar
    Friend WithEvents tbbPointer As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageHand As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageZoom As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageFitToWin As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageFullScreen As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageSep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageRotate90CW As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageRotate90CCW As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageFlipH As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageFlipV As System.Windows.Forms.ToolBarButton
#End Region

End Class

Partial Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents tbbImageSep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageUndo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageRedo As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbImageSep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents palShortCutMain As System.Windows.Forms.Panel
    Friend WithEvents palShortCutMainTab As System.Windows.Forms.Panel
    Friend WithEvents tabShortCut_FileList As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Exposure As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Color As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Enhance As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Effect As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Size As System.Windows.Forms.TabPage
    Friend WithEvents tabShortCut_Decorate As System.Windows.Forms.TabPage
    Friend WithEvents tabShortcut As System.Windows.Forms.TabControl
    Friend WithEvents meiView_ShortcutTab As System.Windows.Forms.MenuItem
    Friend WithEvents cobImageZoom As System.Windows.Forms.ComboBox
    Friend WithEvents meiFile_Save As System.Windows.Forms.MenuItem
    Friend WithEvents lblShortcutDummy1 As System.Windows.Forms.Label
    Friend WithEvents palRightMain_ImagePanel As System.Windows.Forms.Panel
    Friend WithEvents pipImagePanel As ComLib.CustomControl.PCImagePanel
    Friend WithEvents meiService_Referral As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ReferFriends As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ReferStatus As System.Windows.Forms.MenuItem
    Friend WithEvents meiSep3 As System.Windows.Forms.MenuItem
    Friend WithEvents grbExposure_AutoUnderExpo As System.Windows.Forms.GroupBox
    Friend WithEvents lblExposure_UnderExposureDemo As System.Windows.Forms.Label
    Friend WithEvents lblExposure_AutoUnderExpo_Title As System.Windows.Forms.Label
    Friend WithEvents btnExposure_AutoUnderExpo As System.Windows.Forms.Button
    Friend WithEvents lblExposure_AutoUnderExpo As System.Windows.Forms.Label
    Friend WithEvents meiTools_AddDate As System.Windows.Forms.MenuItem
    Friend WithEvents meiToolsLarge_AddDate As ComLib.CustomControl.IconMenuItem
    Friend WithEvents btnDecorate_Caption_Font As System.Windows.Forms.Button
    Friend WithEvents meiTools_watermark As System.Windows.Forms.MenuItem
    Friend WithEvents meiToolsLarge_watermark As ComLib.CustomControl.IconMenuItem
    Friend WithEvents comDelete As System.Windows.Forms.ContextMenu
    Friend WithEvents meiDelete As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ChangeLang As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ChangeEng As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ChangeCHT As System.Windows.Forms.MenuItem
    Friend WithEvents meiService_ChangeCHS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
End Class

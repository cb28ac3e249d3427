Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form


    Friend WithEvents meiFileControl_4Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_5Col As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileControl_Sep5 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Print As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_PrintIndex As System.Windows.Forms.MenuItem
    Friend WithEvents ctmToolsLarge As System.Windows.Forms.ContextMenu
    Friend WithEvents meiToolsLarge_Resize As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiToolsLarge_RotateFlip As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiToolsLarge_Rename As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiToolsLarge_AutoFix As ComLib.CustomControl.IconMenuItem
    Friend WithEvents tbbMain_Adjustment As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMain_Tools As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbMain_Sharing As System.Windows.Forms.ToolBarButton
    Friend WithEvents ctmAdjLarge As System.Windows.Forms.ContextMenu
    Friend WithEvents meiAdjLarge_Exposure As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAdjLarge_Color As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAdjLarge_Enhance As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAdjLarge_Effect As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAdjLarge_Size As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAdjLarge_Decorate As ComLib.CustomControl.IconMenuItem
    Friend WithEvents imlLargeMenuItem As System.Windows.Forms.ImageList
    Friend WithEvents imlMainToolbar As System.Windows.Forms.ImageList
    Friend WithEvents meiAdj_RotateAuto As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Sep2 As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Print As System.Windows.Forms.MenuItem
    Friend WithEvents tbbMain_Sep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbMain_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents meiTools_Sep4 As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Sep3 As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_Resize As System.Windows.Forms.MenuItem
    Friend WithEvents meiTools_RotateFlip As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Sep9 As System.Windows.Forms.MenuItem
    Friend WithEvents meiFileList_Acquire As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiFile_Acquire As System.Windows.Forms.MenuItem
    Friend WithEvents meiFile_Sep10 As System.Windows.Forms.MenuItem
    Friend WithEvents meiSharingLarge_ThumbnailIndex As ComLib.CustomControl.IconMenuItem
    Friend WithEvents tbbMain_FullScreen As System.Windows.Forms.ToolBarButton
    Friend WithEvents meiView_FullScreen As System.Windows.Forms.MenuItem
    Friend WithEvents meiView_Sep1 As System.Windows.Forms.MenuItem
    Friend WithEvents meiImagePanel_FitToWin As System.Windows.Forms.MenuItem
    Friend WithEvents tabColor_PurpleFringe As System.Windows.Forms.TabPage
    Friend WithEvents grbColor_PurpleFringe As System.Windows.Forms.GroupBox
    Friend WithEvents lblColor_PurpleFringeDemo As System.Windows.Forms.Label
    Friend WithEvents lblColor_PurpleFringeTitle As System.Windows.Forms.Label
    Friend WithEvents lblColor_PurpleFringe As System.Windows.Forms.Label
    Friend WithEvents btnColor_PurpleFringe As System.Windows.Forms.CheckBox
    Friend WithEvents meiEdit_ClipboardImage As System.Windows.Forms.MenuItem
    Friend WithEvents meiEdit_Sep3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblFileList_TopBar_FileNum As System.Windows.Forms.Label
    Friend WithEvents lblFileList_TopBar_Left As System.Windows.Forms.Label
    Friend WithEvents lblFileList_TopBar_Middle As System.Windows.Forms.Label
    Friend WithEvents meiEdit_MoveFiles As System.Windows.Forms.MenuItem
End Class

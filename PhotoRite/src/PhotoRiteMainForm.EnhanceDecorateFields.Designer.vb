Partial Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Windows Form Designer generated code "
    Friend WithEvents palEnhance_Main As System.Windows.Forms.Panel
    Friend WithEvents palEnhance_TabButtons As System.Windows.Forms.Panel
    Friend WithEvents palEnhance_TabBorder As System.Windows.Forms.Panel
    Friend WithEvents tabEnhance As System.Windows.Forms.TabControl
    Friend WithEvents tabEnhance_Sharp As System.Windows.Forms.TabPage
    Friend WithEvents lblEnhance_MainTitle As System.Windows.Forms.Label
    Friend WithEvents tabEnhance_Noise As System.Windows.Forms.TabPage
    Friend WithEvents grbEnhance_Sharp As System.Windows.Forms.GroupBox
    Friend WithEvents lblEnhance_Sharp_Title As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Sharp As System.Windows.Forms.Label
    Friend WithEvents grbEnhance_Noise As System.Windows.Forms.GroupBox
    Friend WithEvents lblEnhance_Sharp_Header As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Sharp_Dummy1 As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Sharp_Colorful As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Sharp_Dull As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Sharp_Dummy2 As System.Windows.Forms.Label
    Friend WithEvents trbTabEnhance_Sharp As System.Windows.Forms.TrackBar
    Friend WithEvents lblEnhance_Noise_Title As System.Windows.Forms.Label
    Friend WithEvents lblEnhance_Noise As System.Windows.Forms.Label
    Friend WithEvents btnEnhance_Noise As System.Windows.Forms.Button
    Friend WithEvents ctmAutoFix As System.Windows.Forms.ContextMenu
    Friend WithEvents meiAutoFix_Selected As ComLib.CustomControl.IconMenuItem
    Friend WithEvents meiAutoFix_All As ComLib.CustomControl.IconMenuItem
    Friend WithEvents grbTabLCLogo As System.Windows.Forms.GroupBox
    Friend WithEvents lblTabLCLogoTransparency As System.Windows.Forms.Label
    Friend WithEvents nudDecorate_Logo_Transparency As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnDecorate_Logo_BrowseImage As System.Windows.Forms.Button
    Friend WithEvents grbTabLCLocation As System.Windows.Forms.GroupBox
    Friend WithEvents lblDecorate_Logo_YOffsetImg As System.Windows.Forms.Label
    Friend WithEvents lblDecorate_Logo_XOffsetImg As System.Windows.Forms.Label
    Friend WithEvents cobDecorate_Logo_Orientation As System.Windows.Forms.ComboBox
    Friend WithEvents lblTabLCOrientation As System.Windows.Forms.Label
    Friend WithEvents nudDecorate_Logo_YOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTabLCYOffset As System.Windows.Forms.Label
    Friend WithEvents nudDecorate_Logo_XOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTabLCXOffset As System.Windows.Forms.Label
    Friend WithEvents btnTabLCOK As System.Windows.Forms.Button
    Friend WithEvents cobDecorate_Logo_Position As ComLib.CustomControl.AlignmentComboBox
    Friend WithEvents lblTabLCPosition As System.Windows.Forms.Label
    Friend WithEvents btnDecorate_Logo_OK As System.Windows.Forms.Button
    Friend WithEvents grbTabLCCaption As System.Windows.Forms.GroupBox
    Friend WithEvents nudTabLCCaptionTransparency As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTabLCDropShadowMore As System.Windows.Forms.Button
    Friend WithEvents cpbTabLCCaptionColor As ComLib.CustomControl.ColorPickerButton
    Friend WithEvents chkTabLCDropShadow As System.Windows.Forms.CheckBox
    Friend WithEvents lblTabLCCaptionTransparency As System.Windows.Forms.Label
    Friend WithEvents lblTabLCFont As System.Windows.Forms.Label
    Friend WithEvents txtTabLCFont As System.Windows.Forms.TextBox
    Friend WithEvents txtDecorate_Caption_Text As System.Windows.Forms.TextBox
    Friend WithEvents palDecorate_Logo_Apply As System.Windows.Forms.Panel
    Friend WithEvents lblDecorate_Caption_YOffsetImg As System.Windows.Forms.Label
    Friend WithEvents lblDecorate_Caption_XOffsetImg As System.Windows.Forms.Label
    Friend WithEvents cobDecorate_Caption_Orientation As System.Windows.Forms.ComboBox
    Friend WithEvents nudDecorate_Caption_YOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDecorate_Caption_XOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents cobDecorate_Caption_Position As ComLib.CustomControl.AlignmentComboBox
#End Region

End Class

Partial Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Friend WithEvents grbColor_WB As System.Windows.Forms.GroupBox
    Friend WithEvents lblColor_WBTitle As System.Windows.Forms.Label
    Friend WithEvents btnColor_WB As System.Windows.Forms.Button
    Friend WithEvents lblColor_WB As System.Windows.Forms.Label
    Friend WithEvents grbColor_RedEye As System.Windows.Forms.GroupBox
    Friend WithEvents lblColor_RedEyeTitle As System.Windows.Forms.Label
    Friend WithEvents lblColor_RedEye As System.Windows.Forms.Label
    Friend WithEvents grbColor_Saturation As System.Windows.Forms.GroupBox
    Friend WithEvents lblColor_SaturationHeader As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationZero As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationTitle As System.Windows.Forms.Label
    Friend WithEvents lblColor_Saturation As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationDummy1 As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationColorful As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationDull As System.Windows.Forms.Label
    Friend WithEvents lblColor_SaturationDummy2 As System.Windows.Forms.Label
    Friend WithEvents palColor_TabButtons As System.Windows.Forms.Panel
    Friend WithEvents palColor_TabButtonBorder As System.Windows.Forms.Panel
    Friend WithEvents tabColor_WB As System.Windows.Forms.TabPage
    Friend WithEvents tabColor_Saturation As System.Windows.Forms.TabPage
    Friend WithEvents tabColor_RedEyeRemoval As System.Windows.Forms.TabPage
    Friend WithEvents trbTabColor_Saturation As System.Windows.Forms.TrackBar
    Friend WithEvents lblTabColorRedEyeSize As System.Windows.Forms.Label
    Friend WithEvents palLeftMain_EditMode_Effect As System.Windows.Forms.Panel
    Friend WithEvents palMainToolbar As System.Windows.Forms.Panel
    Friend WithEvents palEffect_Main As System.Windows.Forms.Panel
    Friend WithEvents grbEffect_Gray As System.Windows.Forms.GroupBox
    Friend WithEvents lblEffect_GrayTitle As System.Windows.Forms.Label
    Friend WithEvents lblEffect_Gray As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SepiaTitle As System.Windows.Forms.Label
    Friend WithEvents btnEffect_Sepia As System.Windows.Forms.Button
    Friend WithEvents lblEffect_Sepia As System.Windows.Forms.Label
    Friend WithEvents lblEffect_InvertTitle As System.Windows.Forms.Label
    Friend WithEvents lblEffect_Invert As System.Windows.Forms.Label
    Friend WithEvents grbEffect_SoftLensEffect As System.Windows.Forms.GroupBox
    Friend WithEvents lblEffect_SoftLensEffectHeader As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SoftLensEffectTitle As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SoftLensEffect As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SoftLensEffectSoft As System.Windows.Forms.Label
    Friend WithEvents lblEffect_SoftLensEffectNoEffect As System.Windows.Forms.Label
    Friend WithEvents trbTabEffect_SoftLensEffect As System.Windows.Forms.TrackBar
    Friend WithEvents palEffect_TabButtons As System.Windows.Forms.Panel
    Friend WithEvents palEffect_TabBorder As System.Windows.Forms.Panel
    Friend WithEvents tabEffect As System.Windows.Forms.TabControl
    Friend WithEvents tabEffect_Gray As System.Windows.Forms.TabPage
    Friend WithEvents tabEffect_Sepia As System.Windows.Forms.TabPage
    Friend WithEvents tabEffect_Invert As System.Windows.Forms.TabPage
    Friend WithEvents tabEffect_SoftLensEffect As System.Windows.Forms.TabPage
    Friend WithEvents grbEffect_Sepia As System.Windows.Forms.GroupBox
    Friend WithEvents grbEffect_Invert As System.Windows.Forms.GroupBox
    Friend WithEvents tbbMain_Sep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents palLeftMain_EditMode_Size As System.Windows.Forms.Panel
    Friend WithEvents palLeftMain_EditMode_Decorate As System.Windows.Forms.Panel
    Friend WithEvents grbSize_ImageSize As System.Windows.Forms.GroupBox
    Friend WithEvents palSize_TabButtons As System.Windows.Forms.Panel
    Friend WithEvents palSize_TabBorder As System.Windows.Forms.Panel
    Friend WithEvents tabSize As System.Windows.Forms.TabControl
    Friend WithEvents tabSize_CanvasSize As System.Windows.Forms.TabPage
#End Region
End Class

Imports System.ComponentModel
Imports ComLib
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports ComLib.ImageInfo
Imports System.Drawing.Drawing2D
Imports System.Resources
Imports System.Timers
Imports ComLib.Threading
Imports ComLib.AnimationManager

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart27()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PhotoRiteMainForm))
        '
        'meiAdjLarge_Effect
        '
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).Index = 3
        Me.meiAdjLarge_Effect.ItemHeight = Me.smallThumbnailW
        Me.meiAdjLarge_Effect.ItemWidth = 170
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).OwnerDraw = True
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).Shortcut = CType(resources.GetObject("meiAdjLarge_Effect.Shortcut"), System.Windows.Forms.Shortcut)
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).ShowShortcut = CType(resources.GetObject("meiAdjLarge_Effect.ShowShortcut"), Boolean)
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).Text = resources.GetString("meiAdjLarge_Effect.Text")
        CType(Me.meiAdjLarge_Effect, System.Windows.Forms.MenuItem).Visible = CType(resources.GetObject("meiAdjLarge_Effect.Visible"), Boolean)
        '
        'meiAdjLarge_Size
        '
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).Enabled = CType(resources.GetObject("meiAdjLarge_Size.Enabled"), Boolean)
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).Index = 4
        Me.meiAdjLarge_Size.ItemHeight = 35
        Me.meiAdjLarge_Size.ItemWidth = 170
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).OwnerDraw = True
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).Shortcut = CType(resources.GetObject("meiAdjLarge_Size.Shortcut"), System.Windows.Forms.Shortcut)
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).ShowShortcut = CType(resources.GetObject("meiAdjLarge_Size.ShowShortcut"), Boolean)
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).Text = resources.GetString("meiAdjLarge_Size.Text")
        CType(Me.meiAdjLarge_Size, System.Windows.Forms.MenuItem).Visible = CType(resources.GetObject("meiAdjLarge_Size.Visible"), Boolean)
        '
        'meiAdjLarge_Decorate
        '
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).Enabled = CType(resources.GetObject("meiAdjLarge_Decorate.Enabled"), Boolean)
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).Index = 5
        Me.meiAdjLarge_Decorate.ItemHeight = 35
        Me.meiAdjLarge_Decorate.ItemWidth = 170
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).OwnerDraw = True
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).Shortcut = CType(resources.GetObject("meiAdjLarge_Decorate.Shortcut"), System.Windows.Forms.Shortcut)
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).ShowShortcut = CType(resources.GetObject("meiAdjLarge_Decorate.ShowShortcut"), Boolean)
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).Text = resources.GetString("meiAdjLarge_Decorate.Text")
        CType(Me.meiAdjLarge_Decorate, System.Windows.Forms.MenuItem).Visible = CType(resources.GetObject("meiAdjLarge_Decorate.Visible"), Boolean)
        '
        'imlLargeMenuItem
        '
        Me.imlLargeMenuItem.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imlLargeMenuItem.ImageSize = CType(resources.GetObject("imlLargeMenuItem.ImageSize"), System.Drawing.Size)
        Me.imlLargeMenuItem.ImageStream = CType(resources.GetObject("imlLargeMenuItem.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlLargeMenuItem.TransparentColor = System.Drawing.Color.FromArgb(CType(240, Byte), CType(240, Byte), CType(240, Byte))
        '
        'addFolderBrowser
        '
        Me.addFolderBrowser.Description = resources.GetString("addFolderBrowser.Description")
        Me.addFolderBrowser.SelectedPath = resources.GetString("addFolderBrowser.SelectedPath")
        '
        'PhotoRiteMainForm
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        CType(Me, System.Windows.Forms.ScrollableControl).AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        CType(Me, System.Windows.Forms.ScrollableControl).AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.palMain)
        Me.Controls.Add(Me.lblTopMain_Separater2)
        Me.Controls.Add(Me.lblTopMain_Separater1)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.palMainToolbar)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.mamMain
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "PhotoRiteMainForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.totGeneral.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.palMainToolbar.ResumeLayout(False)
        CType(Me.sbpMainPanelLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMainPanelColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMainPanelSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMainPanelFilename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMainPanelProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sbpMainPanelInfoMsg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.palMain.ResumeLayout(False)
        Me.palRightMain.ResumeLayout(False)
        Me.palRightMain_ImagePanel.ResumeLayout(False)
        Me.palShortCutMain.ResumeLayout(False)
        Me.palShortCutMainTab.ResumeLayout(False)
        Me.tabShortcut.ResumeLayout(False)
        Me.palLeftMain.ResumeLayout(False)
        Me.palLeftMain_EditMode.ResumeLayout(False)
        Me.palLeftMain_EditMode_Decorate.ResumeLayout(False)
        Me.palDecorate_Main.ResumeLayout(False)
        Me.palDecorate_Caption.ResumeLayout(False)
        Me.palDecorate_Caption_Apply.ResumeLayout(False)
        Me.grbDecorate_Caption_Location.ResumeLayout(False)
        CType(Me.nudDecorate_Caption_YOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Caption_XOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTabLCCaption.ResumeLayout(False)
        CType(Me.nudTabLCCaptionTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.palDecorate_Logo.ResumeLayout(False)
        Me.palDecorate_Logo_Apply.ResumeLayout(False)
        Me.grbTabLCLocation.ResumeLayout(False)
        CType(Me.nudDecorate_Logo_YOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Logo_XOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTabLCLogo.ResumeLayout(False)
        CType(Me.nudDecorate_Logo_ScaleFactor_Percentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDecorate_Logo_Transparency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.palDecorate_Frame.ResumeLayout(False)
        Me.palDecorate_Frame_Bottom.ResumeLayout(False)
        Me.grbDecorate_Frame.ResumeLayout(False)
        Me.palDecorate_TabButtons.ResumeLayout(False)
        Me.palDecorate_TabBorder.ResumeLayout(False)
        Me.tabDecorate.ResumeLayout(False)
        Me.palLeftMain_EditMode_Color.ResumeLayout(False)
        Me.palColor_Main.ResumeLayout(False)
        Me.grbColor_RedEye.ResumeLayout(False)
        Me.grbColor_PurpleFringe.ResumeLayout(False)
        Me.grbColor_Saturation.ResumeLayout(False)
        CType(Me.trbTabColor_Saturation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbColor_WB.ResumeLayout(False)
        Me.palColor_TabButtons.ResumeLayout(False)
        Me.palColor_TabButtonBorder.ResumeLayout(False)
        Me.tabColor.ResumeLayout(False)
        Me.palLeftMain_EditMode_Exposure.ResumeLayout(False)
        Me.palExposure_Main.ResumeLayout(False)
        Me.grbExposure_AutoLevel.ResumeLayout(False)
        Me.grbExposure_AutoUnderExpo.ResumeLayout(False)
        Me.grbExposure_Brightness.ResumeLayout(False)
        CType(Me.trbTabExposure_Brightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.palExposure_TabButtons.ResumeLayout(False)
        Me.palExposure_TabButtonBorder.ResumeLayout(False)
        Me.tabExposure.ResumeLayout(False)
        Me.palLeftMain_EditMode_Size.ResumeLayout(False)
        Me.palSize_Main.ResumeLayout(False)
        Me.grbSize_FreeCrop.ResumeLayout(False)
        Me.grbSize_FreeCrop_AspectRatio.ResumeLayout(False)
        CType(Me.nudSize_FreeCrop_H, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSize_FreeCrop_W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSize_CanvasSize.ResumeLayout(False)
        Me.grbSize_Canvas_CurrentSize.ResumeLayout(False)
        Me.grbSize_Canvas_NewSize.ResumeLayout(False)
        CType(Me.nudSize_CanvasHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSize_CanvasWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbSize_ImageSize.ResumeLayout(False)
        Me.grbSize_OriginalSize.ResumeLayout(False)
        Me.grbSize_NewSize.ResumeLayout(False)
        Me.grbSize_Rotate.ResumeLayout(False)
        Me.grbSize_Rotate_SizeMode.ResumeLayout(False)
        Me.grbSize_Rotation.ResumeLayout(False)
        CType(Me.trbSize_RotateDegree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudSize_RotateDegree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.palSize_TabButtons.ResumeLayout(False)
        Me.palSize_TabBorder.ResumeLayout(False)
        Me.tabSize.ResumeLayout(False)
        Me.palLeftMain_EditMode_Effect.ResumeLayout(False)
        Me.palEffect_Main.ResumeLayout(False)
        Me.grbEffect_Invert.ResumeLayout(False)
        Me.grbEffect_Sepia.ResumeLayout(False)
        Me.grbEffect_SoftLensEffect.ResumeLayout(False)
        CType(Me.trbTabEffect_SoftLensEffect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEffect_Gray.ResumeLayout(False)
        Me.grbEffect_SkinCleaner.ResumeLayout(False)
        Me.grbEffect_SlimUp.ResumeLayout(False)
        Me.grbEffect_MagicMirror.ResumeLayout(False)
        Me.palEffect_TabButtons.ResumeLayout(False)
        Me.palEffect_TabBorder.ResumeLayout(False)
        Me.tabEffect.ResumeLayout(False)
        Me.palLeftMain_EditMode_Enhance.ResumeLayout(False)
        Me.palEnhance_Main.ResumeLayout(False)
        Me.grbExposure_Contrast.ResumeLayout(False)
        CType(Me.trbTabExposure_Contrast, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEnhance_Sharp.ResumeLayout(False)
        CType(Me.trbTabEnhance_Sharp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbEnhance_Noise.ResumeLayout(False)
        Me.palEnhance_TabButtons.ResumeLayout(False)
        Me.palEnhance_TabBorder.ResumeLayout(False)
        Me.tabEnhance.ResumeLayout(False)
        Me.palLeftMain_FileList.ResumeLayout(False)
        Me.palFileList_Top.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class ' PhotoRiteMainForm

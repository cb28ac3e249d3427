' Keeps the image view's zoom state in step across the image panel, the zoom combo box and the
' zoom menu, and also handles the toolbar, status bar and media player panel, the left-hand
' shortcut tabs, and the image-panel and File menus, including a five-slot recent-file list. Zoom
' is held in two shared fields: zoomFactorIndex points into zoomFactorScale, and zoomFactor holds
' the factor. Index 0 means fit-to-window, and the actual factor is then read back from
' pipImagePanel. Each zoom routine returns early when GetParentImageData returns Nothing, and ends
' by calling ClickZoomMenuItem with the new index. In the visibility helpers, a False argument
' forces the element hidden, while True defers to the matching Setting_UI_ value. Both popup
' handlers call StopSlideShow before enabling their items.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Security.Cryptography
Imports System.IO
Imports System.Web

Imports ComLib
Imports ComLib.Application
Imports ComLib.CustomControl
Imports ComLib.Common
Imports ComLib.ImageProcessing
Imports ComLib.ImageBaseLib

Partial Public Class PhotoRiteMainForm
	Inherits System.Windows.Forms.Form
	Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Handle Part Form Events"

#Region "toolbar - Image tool bar"

	''' <summary>
	''' Shows a status-bar hint for the toolbar button under the mouse by comparing X against
	''' multiples of tbrImage.ButtonSize.Width. Later groups are shifted by fixed pixel offsets, so
	''' X positions in the gaps between groups reach the Else and clear the text. With a width of
	''' 23, X = 50 falls in [46, 69) and shows the zoom hint, while X = 118 lies in the gap from 115
	''' to 123 and clears it.
	''' </summary>
	Private Sub tbrImage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbrImage.MouseMove
		' Only the first 23 pixels of height are tested; movement below that band leaves the
		' current hint text unchanged.
		If e.Y >= 0 And e.Y < 23 Then
			If e.X >= 0 And e.X < tbrImage.ButtonSize.Width Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgPointer
			ElseIf e.X >= tbrImage.ButtonSize.Width And e.X < tbrImage.ButtonSize.Width * 2 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgHandTool
			ElseIf e.X >= tbrImage.ButtonSize.Width * 2 And e.X < tbrImage.ButtonSize.Width * 3 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgZoom
			ElseIf e.X >= tbrImage.ButtonSize.Width * 3 And e.X < tbrImage.ButtonSize.Width * 4 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgFitToWindow
			ElseIf e.X >= tbrImage.ButtonSize.Width * 4 And e.X < tbrImage.ButtonSize.Width * 5 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgFullScreenDisplay
			ElseIf e.X >= tbrImage.ButtonSize.Width * 5 + 8 And e.X < tbrImage.ButtonSize.Width * 6 + 8 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgRotateCW
			ElseIf e.X >= tbrImage.ButtonSize.Width * 6 + 8 And e.X < tbrImage.ButtonSize.Width * 7 + 8 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgRotateCCW
			ElseIf e.X >= tbrImage.ButtonSize.Width * 7 + 8 And e.X < tbrImage.ButtonSize.Width * 8 + 8 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgFlipH
			ElseIf e.X >= tbrImage.ButtonSize.Width * 8 + 8 And e.X < tbrImage.ButtonSize.Width * 9 + 8 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgFlipV
			ElseIf e.X >= tbrImage.ButtonSize.Width * 9 + 16 And e.X < tbrImage.ButtonSize.Width * 10 + 29 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgUndo
			ElseIf e.X >= tbrImage.ButtonSize.Width * 10 + 29 And e.X < tbrImage.ButtonSize.Width * 11 + 42 Then
				sbpMainPanelInfoMsg.Text = ConstantDefinition.msgRedo
			Else
				sbpMainPanelInfoMsg.Text = ""
			End If
		End If
	End Sub

	''' <summary>
	''' Clears the hint so it does not linger after the pointer leaves the toolbar.
	''' </summary>
	Private Sub tbrImage_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbrImage.MouseLeave
		sbpMainPanelInfoMsg.Text = ""
	End Sub

#Region "CUSTOM SETTING - Set image toolbar item visible"
	''' <summary>
	''' A False argument always hides both the toolbar and the zoom combo. True shows them only when
	''' Setting_UI_ShowImageToolbar is set, so callers pass their intent and the user setting has
	''' the last word. The Refresh calls repaint both controls as soon as they become visible.
	''' </summary>
	Private Sub SetImageControlToolbarVisible(ByVal visible As Boolean)
		If visible Then
			If Setting_UI_ShowImageToolbar Then
				tbrImage.Visible = True
				tbrImage.Refresh()
				cobImageZoom.Visible = True
				cobImageZoom.Refresh()
			Else
				cobImageZoom.Visible = False
				tbrImage.Visible = False
			End If
		Else
			cobImageZoom.Visible = False
			tbrImage.Visible = False
		End If
	End Sub
#End Region

#End Region

#Region "CUSTOM SETTING - Set large icon toolbar visible"
	''' <summary>
	''' Same pattern as the image toolbar: False hides the large-icon panel outright, and True
	''' defers to Setting_UI_ShowLargeIconToolbar.
	''' </summary>
	Private Sub SetLargeIconToolbarVisible(ByVal visible As Boolean)
		If visible Then
			If Setting_UI_ShowLargeIconToolbar Then
				palMainToolbar.Visible = True
			Else
				palMainToolbar.Visible = False
			End If
		Else
			palMainToolbar.Visible = False
		End If
	End Sub
#End Region

#Region "CUSTOM SETTING - Set ShortcutTab visible"
	''' <summary>
	''' Besides showing or hiding the shortcut panel, this moves the zoom combo between two fixed
	''' left positions: 344 when the panel is shown and 317 in both other branches.
	''' </summary>
	Private Sub SetShortcutTabVisible(ByVal visible As Boolean)
		If visible Then
			If Setting_UI_ShowShortcutTab Then
				palShortCutMain.Visible = True
				cobImageZoom.Left = 344
			Else
				palShortCutMain.Visible = False
				cobImageZoom.Left = 317
			End If
		Else
			palShortCutMain.Visible = False
			cobImageZoom.Left = 317
		End If
	End Sub
#End Region

#Region "CUSTOM SETTING"
	''' <summary>
	''' False always hides the status bar; True shows it only if Setting_UI_ShowStatusBar is set.
	''' </summary>
	Private Sub SetImageControlStatusbarVisible(ByVal visible As Boolean)
		If visible Then
			If Setting_UI_ShowStatusBar Then
				stbMain.Visible = True
			Else
				stbMain.Visible = False
			End If
		Else
			stbMain.Visible = False
		End If
	End Sub
#End Region

#End Region

#Region "ZoomToWindow"
#Region "View Media Player"
	''' <summary>
	''' Switches between the image view and the embedded media player, with isMediaPlayerUsing
	''' recording which mode is active. If the system has no media player, it only warns and
	''' returns. Showing the player while already in player mode just loads the new file without
	''' autostart. The first show also sizes the player to the image panel width and disables the
	''' image toolbar, its View menu item and the toolbar UI flag.
	''' </summary>
	Private Sub ViewMediaPlayerPanel(ByVal view As Boolean, ByVal filename As String)
		If Not systemHasMediaPlayer Then
			GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_NoMediaPlayerMsg1") + " " + vbCrLf + Multilingual.GetResourcesString("ML_NoMediaPlayerMsg2"))
			Exit Sub
		End If
		If view Then
			If isMediaPlayerUsing Then
				'Just pass the file name
				Try
					myMediaPlayer.FileName = filename
					myMediaPlayer.AutoStart = False
				Catch ew As NullReferenceException
					GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_NoMediaPlayerMsg1") + " " + vbCrLf + Multilingual.GetResourcesString("ML_NoMediaPlayerMsg2"))
				Catch
					GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_FailedPlayMediaMsg") + " " + GlobalFunction.ShortenedFileDisplayString(filename), Multilingual.GetResourcesString("ML_PlayMediaTitle"))
				End Try
			Else
				Try
					myMediaPlayer.Visible = True
					myMediaPlayer.Width = pipImagePanel.Width
					myMediaPlayer.DisplaySize = MediaPlayer.MPDisplaySizeConstants.mpDefaultSize
					myMediaPlayer.FileName = filename
					myMediaPlayer.AutoStart = False
				Catch ew As NullReferenceException
					GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_NoMediaPlayerMsg1") + " " + vbCrLf + Multilingual.GetResourcesString("ML_NoMediaPlayerMsg2"))
					Exit Sub
				Catch
					GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_FailedPlayMediaMsg") + " " + GlobalFunction.ShortenedFileDisplayString(filename), Multilingual.GetResourcesString("ML_PlayMediaTitle"))
					Exit Sub
				End Try
				isMediaPlayerUsing = True
				SetImageControlToolbarVisible(False)
				meiView_ImageToolbar.Enabled = False
				Me.CUSTOM_SETTING_SetImageToolbarUIEnable = False
			End If
		Else
			' Hiding acts only when the player is in use. Errors while stopping are swallowed, so
			' the flag is still cleared and the image toolbar is restored.
			If isMediaPlayerUsing Then
				Try
					myMediaPlayer.Stop()
					myMediaPlayer.FileName = ""
					myMediaPlayer.Visible = False
				Catch ew As NullReferenceException
					GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_NoMediaPlayerMsg1") + " " + vbCrLf + Multilingual.GetResourcesString("ML_NoMediaPlayerMsg2"))
				Catch
				End Try
				isMediaPlayerUsing = False
				' Passes the user setting rather than True, so the toolbar comes back only if the
				' user has it enabled.
				SetImageControlToolbarVisible(Setting_UI_ShowImageToolbar)
				meiView_ImageToolbar.Enabled = True
				Me.CUSTOM_SETTING_SetImageToolbarUIEnable = True
			End If
		End If
	End Sub
#End Region

#Region "Zoom to index"
	''' <summary>
	''' Index 0 stands for fit-to-window; any other index applies the zoomFactorScale entry at that
	''' position around the panel's center pixel. For a scale entry of 1.5, the combo shows "150% ".
	''' </summary>
	Private Sub ZoomToZoomIndex(ByVal index As Integer)
		Dim idata As ImageData
		' The index is stored before the image check, so it changes even when no image is loaded
		' and the method returns early.
		zoomFactorIndex = index
		idata = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm)
		If idata Is Nothing Then
			Exit Sub
		End If
		zoomFactor = zoomFactorScale(zoomFactorIndex)
		If zoomFactorIndex <> 0 Then
			pipImagePanel.SetZoomValue(CSng(zoomFactorScale(zoomFactorIndex)), 1, pipImagePanel.GetCenterPixelCoordinate())
			cobImageZoom.Text = CInt(zoomFactor * 100).ToString() + "% "
		Else
			FitImageToWindow()
		End If
		ClickZoomMenuItem(zoomFactorIndex)

	End Sub
#End Region

#Region "FitImageToWindow"
	''' <summary>
	''' Returns early when no image is loaded. Otherwise it lets the panel compute the fitting zoom
	''' and reads it back, so zoomFactor holds the fitted value rather than a scale entry.
	''' </summary>
	Private Sub FitImageToWindow()
		Dim idata As ImageData
		idata = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm)
		If idata Is Nothing Then
			Exit Sub
		End If
		zoomFactorIndex = 0
		pipImagePanel.FitToWindow()
		zoomFactor = pipImagePanel.GetZoomValue()
		' Uses one decimal place because the fitted value is not a table step; a fitted 0.4567 is
		' shown as "45.7% ".
		cobImageZoom.Text = FormatNumber((zoomFactor * 100), 1).ToString() + "% "
		ClickZoomMenuItem(0)
	End Sub

#End Region

#Region "ZoomIn"
	''' <summary>
	''' Steps one entry up zoomFactorScale and zooms around point p. At the last entry, nothing
	''' changes except the menu re-sync. The search in fit mode yields the next larger step only if
	''' the entries ascend.
	''' </summary>
	Private Sub ZoomIn(ByVal p As Point)
		Dim idata As ImageData
		Dim s As Single
		Dim i As Integer
		idata = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm)
		If idata Is Nothing Then
			Exit Sub
		End If

		If zoomFactorIndex >= 1 And zoomFactorIndex < zoomFactorScale.Length - 1 Then
			zoomFactorIndex += 1
			zoomFactor = zoomFactorScale(zoomFactorIndex)
			cobImageZoom.Text = CInt(zoomFactor * 100).ToString() + "% "
			pipImagePanel.SetZoomValue(CSng(zoomFactor), 1, p)
		ElseIf zoomFactorIndex = 0 Then
			s = pipImagePanel.GetZoomValue()
			For i = 1 To zoomFactorScale.Length - 1
				If zoomFactorScale(i) > s Then
					zoomFactor = zoomFactorScale(i)
					zoomFactorIndex = i
					Exit For
				End If
			Next i
			cobImageZoom.Text = CInt(zoomFactor * 100).ToString() + "% "
			pipImagePanel.SetZoomValue(CSng(zoomFactor), 1, p)
		End If
		ClickZoomMenuItem(zoomFactorIndex)

	End Sub
#End Region

#Region "ZoomOut"
	''' <summary>
	''' Mirror of ZoomIn: it steps one entry down, and at index 1 the zoom is left as it is.
	''' </summary>
	Private Sub ZoomOut(ByVal p As Point)
		Dim idata As ImageData
		Dim s As Single
		Dim i As Integer
		idata = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm)
		If idata Is Nothing Then
			Exit Sub
		End If

		If zoomFactorIndex > 1 And zoomFactorIndex <= zoomFactorScale.Length - 1 Then
			zoomFactorIndex -= 1
			zoomFactor = zoomFactorScale(zoomFactorIndex)
			cobImageZoom.Text = CInt(zoomFactor * 100).ToString() + "% "
			pipImagePanel.SetZoomValue(CSng(zoomFactor), 1, p)
		ElseIf zoomFactorIndex = 0 Then
			s = pipImagePanel.GetZoomValue()
			For i = zoomFactorScale.Length - 1 To 1 Step -1
				If zoomFactorScale(i) < s Then
					zoomFactor = zoomFactorScale(i)
					zoomFactorIndex = i
					Exit For
				End If
			Next i
			cobImageZoom.Text = CInt(zoomFactor * 100).ToString() + "% "
			pipImagePanel.SetZoomValue(CSng(zoomFactor), 1, p)
		End If
		ClickZoomMenuItem(zoomFactorIndex)

	End Sub
#End Region

#End Region

#Region "meiImagePanel"
#Region "ctmImagePanel - PopUp"

	''' <summary>
	''' Enables the image actions only when an image is loaded.
	''' </summary>
	Private Sub ctmImagePanel_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmImagePanel.Popup
		Dim visible As Boolean
		StopSlideShow()
		visible = False
		If Not GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm) Is Nothing Then
			visible = True
		End If

		meiImagePanel_FitToWin.Enabled = visible
		meiImagePanel_ZoomIn.Enabled = visible
		meiImagePanel_ZoomOut.Enabled = visible
		meiImagePanel_Revert.Enabled = visible
		meiImagePanel_Save.Enabled = visible
		meiImagePanel_SaveAs.Enabled = visible
		meiImagePanel_Close.Enabled = visible
		meiImagePanel_AutoFix.Enabled = visible
		meiImagePanel_Properties.Enabled = visible
		meiImagePanel_Histogram.Enabled = visible
		meiImagePanel_Wallpaper.Enabled = visible
		meiImagePanel_Delete.Enabled = visible

		' Overrides the assignment above: Revert mirrors whether Undo is enabled, whether or not
		' an image is loaded.
		meiImagePanel_Revert.Enabled = meiEdit_Undo.Enabled
	End Sub
#End Region

	''' <summary>
	''' Crops only while free crop mode is on, using the rectangle currently marked on the image
	''' panel.
	''' </summary>
	Private Sub meiFreeCrop_Apply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFreeCrop_Apply.Click
		If IsFreeCropEnabled() Then
			FreeCrop(pipImagePanel.GetCropImageRectangle())
		End If
	End Sub

	''' <summary>
	''' Shared by the context menu and the View menu.
	''' </summary>
	Private Sub meiImagePanel_FitToWin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_FitToWin.Click, meiView_FitToWin.Click
		FitImageToWindow()
	End Sub

	''' <summary>
	''' Passes CloseDisplaying, whereas the File menu's Delete passes CloseSelected.
	''' </summary>
	Private Sub meiImagePanel_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Delete.Click
		DeleteFile(CloseFileMode.CloseDisplaying)
	End Sub

	''' <summary>
	''' Shared with the View menu; zooms around the panel's center pixel.
	''' </summary>
	Private Sub meiImagePanel_ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_ZoomIn.Click, meiView_ZoomIn.Click
		ZoomIn(pipImagePanel.GetCenterPixelCoordinate())
	End Sub

	Private Sub meiImagePanel_ZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_ZoomOut.Click, meiView_ZoomOut.Click
		ZoomOut(pipImagePanel.GetCenterPixelCoordinate())
	End Sub

	''' <summary>
	''' Same call as File &gt; Revert.
	''' </summary>
	Private Sub meiImagePanel_Revert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Revert.Click
		UpdateHistoryIndex(1)
	End Sub

	Private Sub meiImagePanel_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Save.Click
		SaveAction(False)
	End Sub

	Private Sub meiImagePanel_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_SaveAs.Click
		SaveAction(True)
	End Sub

	Private Sub meiImagePanel_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Close.Click
		RemoveFile(CloseFileMode.CloseDisplaying)
	End Sub

	' Auto Fix
	Private Sub meiImagePanel_AutoFix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_AutoFix.Click
		AutoFix()
	End Sub

	' Properties
	Private Sub meiImagePanel_Properties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Properties.Click
		ImageProperty()
	End Sub

	' Histogram
	Private Sub meiImagePanel_Histogram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Histogram.Click
		Histogram()
	End Sub

	' Wall Paper
	Private Sub meiImagePanel_Wallpaper_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiImagePanel_Wallpaper.Click
		WallPaper()
	End Sub

#End Region

#Region "Shortcut Tab"
	Private Sub splLeftRight1_SplitterMoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splLeftRight1.SplitterMoved
		' Set individual column width
		SetListViewColumn(palLeftMain.Width)
	End Sub

	''' <summary>
	''' Called at the start of every tab switch, so no cursor-driven tool from the previous tab
	''' stays active.
	''' </summary>
	Private Sub ResetAllCursorRelatedFunctionsInTab()
		ClearRedEyeFunction()
		ClearPurpleFringeFunction()
		ClearFreeCropFunction()
		ClearSlimUpFunction()
		ClearBodyReshapeFunction()
		ClearSkinCleanerFunction()
	End Sub

	''' <summary>
	''' Switches the left panel to the requested page and keeps the shortcut tab control, the File
	''' &gt; Show item, the file-list toolbar button and the six adjustment menu checks consistent
	''' with it. The enum value is used directly as the tab index, so its order must match the cases
	''' in tabShortcut_SelectedIndexChanged.
	''' </summary>
	Private Sub SetTabPageVisible(ByVal tabPage As displayWhichTabPage)
		' Runs before the same-tab check, so reselecting the current tab still clears any active
		' tools.
		ResetAllCursorRelatedFunctionsInTab()

		' Records the previous tab even when the call then exits early; in that case
		' lastDisplayTab equals the current tab.
		lastDisplayTab = currentDisplayingTabPage

		If currentDisplayingTabPage = tabPage Then
			Exit Sub
		ElseIf tabShortcut.Visible And tabShortcut.SelectedIndex <> tabPage Then
			tabShortcut.SelectedIndex = tabPage
		End If
		currentDisplayingTabPage = tabPage
		' The file list re-applies currentFileListWidth, re-enables the splitter, clears
		' AcceptButton and unchecks every adjustment item.
		If tabPage = displayWhichTabPage.FileList Then
			SetListViewColumn_DonotCall_meiFile_Show_Click(currentFileListWidth)
			palLeftMain_FileList.BringToFront()
			meiFile_Show.Checked = True
			lsvImageFile.Focus()
			Me.AcceptButton = Nothing
			splLeftRight1.Enabled = True
			meiAdj_Exposure.Checked = False
			meiAdj_Color.Checked = False
			meiAdj_Effect.Checked = False
			meiAdj_Enhancement.Checked = False
			meiAdj_Decorate.Checked = False
			meiAdj_Size.Checked = False
		ElseIf tabPage <> displayWhichTabPage.None Then
			tbbMain_FileList.Pushed = False
			meiFile_Show.Checked = False
			palLeftMain.Width = FUNCTION_PANEL_WIDTH
			splLeftRight1.Enabled = False
			If tabPage = displayWhichTabPage.Exposure Then
				palLeftMain_EditMode_Exposure.BringToFront()
				ExposureTabDisplay()
				meiAdj_Exposure.Checked = True
			Else
				meiAdj_Exposure.Checked = False
			End If
			If tabPage = displayWhichTabPage.Color Then
				palLeftMain_EditMode_Color.BringToFront()
				ColorTabDisplay()
				meiAdj_Color.Checked = True
			Else
				meiAdj_Color.Checked = False
			End If
			If tabPage = displayWhichTabPage.Effect Then
				palLeftMain_EditMode_Effect.BringToFront()
				EffectTabDisplay()
				meiAdj_Effect.Checked = True
			Else
				meiAdj_Effect.Checked = False
			End If
			If tabPage = displayWhichTabPage.Size Then
				palLeftMain_EditMode_Size.BringToFront()
				SizeTabDisplay()
				meiAdj_Size.Checked = True
			Else
				meiAdj_Size.Checked = False
			End If
			If tabPage = displayWhichTabPage.Decorate Then
				palLeftMain_EditMode_Decorate.BringToFront()
				DecorateTabDisplay()
				meiAdj_Decorate.Checked = True
			Else
				meiAdj_Decorate.Checked = False
			End If
			If tabPage = displayWhichTabPage.Enhance Then
				palLeftMain_EditMode_Enhance.BringToFront()
				EnhancementTabDisplay()
				meiAdj_Enhancement.Checked = True
			Else
				meiAdj_Enhancement.Checked = False
			End If
			' Raises the shared edit-mode panel after the page-specific one.
			palLeftMain_EditMode.BringToFront()
		End If
	End Sub

	Private Sub tabShortcut_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabShortcut.SelectedIndexChanged
		' Ignore it if the form is not loaded yet as it will conflict with the initialize of form.
		If Not initFinished Then
			Exit Sub
		End If

		' Indexes 1 to 6 map to edit pages through SetTabPageVisible, while index 0 presses the
		' toolbar button and goes through ViewFileList.
		Select Case tabShortcut.SelectedIndex
			Case 0
				' Exit the code if the tool bar button status is same as panel
				' This is to cater the code execute twice due to the program flow
				If tbbMain_FileList.Pushed = True Then
					Exit Sub
				End If
				' Folder List
				tbbMain_FileList.Pushed = True
				ViewFileList()
			Case 1
				' Exposure
				SetTabPageVisible(displayWhichTabPage.Exposure)
			Case 2
				' Color
				SetTabPageVisible(displayWhichTabPage.Color)
			Case 3
				' Enhance
				SetTabPageVisible(displayWhichTabPage.Enhance)
			Case 4
				' Effect
				SetTabPageVisible(displayWhichTabPage.Effect)
			Case 5
				' Size
				SetTabPageVisible(displayWhichTabPage.Size)
			Case 6
				'Decorate
				SetTabPageVisible(displayWhichTabPage.Decorate)
		End Select
	End Sub
#End Region

#Region "meiFile"
	''' <summary>
	''' File menu items depend on different conditions: Save and Save As need a loaded image, Close
	''' All needs at least one listed file, and Print, Close, Delete and Print Index need either a
	''' loaded image or a selection in the list.
	''' </summary>
	Private Sub meiFile_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile.Popup
		Dim visible As Boolean
		StopSlideShow()
		visible = False
		If Not (GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm) Is Nothing) Then
			visible = True
		End If
		meiFile_Save.Enabled = visible
		meiFile_SaveAs.Enabled = visible

		visible = True
		If lsvImageFile.Items.Count = 0 Then
			visible = False
		End If
		meiFile_CloseAll.Enabled = visible

		visible = False
		If Not (GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.AnyAlgorithm) Is Nothing) Or lsvImageFile.SelectedIndices.Count > 0 Then
			visible = True
		End If
		meiFile_Print.Enabled = visible
		meiFile_Close.Enabled = visible
		meiFile_Delete.Enabled = visible
		meiFile_PrintIndex.Enabled = visible
		meiFile_Revert.Enabled = meiEdit_Undo.Enabled

		' The recent-file items cascade: the first entry equal to "Empty" hides its own item and
		' every later one, so no entry after a gap is ever shown. Visible items get an accelerator
		' prefix from &1 to &5 and a shortened path.
		If recentFileArray(0).Equals("Empty") Then
			meiFile_RecentFile1.Visible = False
			meiFile_RecentFile2.Visible = False
			meiFile_RecentFile3.Visible = False
			meiFile_RecentFile4.Visible = False
			meiFile_RecentFile5.Visible = False
		Else
			meiFile_RecentFile1.Text = "&1 " + GlobalFunction.ShortenedFileDisplayString(recentFileArray(0))
			meiFile_RecentFile1.Visible = True
			If recentFileArray(1).Equals("Empty") Then
				meiFile_RecentFile2.Visible = False
				meiFile_RecentFile3.Visible = False
				meiFile_RecentFile4.Visible = False
				meiFile_RecentFile5.Visible = False
			Else
				meiFile_RecentFile2.Text = "&2 " + GlobalFunction.ShortenedFileDisplayString(recentFileArray(1))
				meiFile_RecentFile2.Visible = True
				If recentFileArray(2).Equals("Empty") Then
					meiFile_RecentFile3.Visible = False
					meiFile_RecentFile4.Visible = False
					meiFile_RecentFile5.Visible = False
				Else
					meiFile_RecentFile3.Text = "&3 " + GlobalFunction.ShortenedFileDisplayString(recentFileArray(2))
					meiFile_RecentFile3.Visible = True
					If recentFileArray(3).Equals("Empty") Then
						meiFile_RecentFile4.Visible = False
						meiFile_RecentFile5.Visible = False
					Else
						meiFile_RecentFile4.Text = "&4 " + GlobalFunction.ShortenedFileDisplayString(recentFileArray(3))
						meiFile_RecentFile4.Visible = True
						If recentFileArray(4).Equals("Empty") Then
							meiFile_RecentFile5.Visible = False
						Else
							meiFile_RecentFile5.Text = "&5 " + GlobalFunction.ShortenedFileDisplayString(recentFileArray(4))
							meiFile_RecentFile5.Visible = True
						End If
					End If
				End If
			End If
		End If

	End Sub

	Private Sub meiFile_OpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_OpenFile.Click
		AddFile(Nothing)
	End Sub

	Private Sub meiFile_OpenFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_OpenFolder.Click
		AddFolder_Action()
	End Sub

	Private Sub meiFile_Acquire_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Acquire.Click
		AcquirePhoto()
	End Sub

	Private Sub meiFile_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Close.Click
		RemoveFile(CloseFileMode.CloseSelected)
	End Sub

	Private Sub meiFile_CloseAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_CloseAll.Click
		RemoveFile(CloseFileMode.CloseAll)
	End Sub

	Private Sub meiFile_Revert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Revert.Click
		UpdateHistoryIndex(1)
	End Sub

	Private Sub meiFile_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Save.Click
		SaveAction(False)
	End Sub

	Private Sub meiFile_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_SaveAs.Click
		SaveAction(True)
	End Sub

	Private Sub meiFile_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Print.Click, meiTools_PrintPhotos.Click
		PrintPhoto(PrintPhotoDialog.printMode.FitToPage)
	End Sub

	Private Sub meiFile_PrintIndex_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_PrintIndex.Click
		PrintPhoto(PrintPhotoDialog.printMode.Thumbnails)
	End Sub

	Private Sub meiFile_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Delete.Click
		DeleteFile(CloseFileMode.CloseSelected)
	End Sub

	Private Sub meiFile_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_Exit.Click
		' The form closes only when FormBeingClosed returns True.
		If FormBeingClosed() Then
			Me.Close()
		End If
	End Sub

#Region "RecentFile - Join Method - RecentFileJoinQueue"
	''' <summary>
	''' Keeps recentFileArray as a most-recent-first list of five paths. A path already present
	''' moves to the front, a new path fills the first empty slot, and when the list is full the
	''' entry at index 4 drops off. Entries are compared with String.Equals, so no slot may be
	''' Nothing and matching is exact and case-sensitive.
	''' </summary>
	Private Sub RecentFileJoinQueue(ByVal filepath As String)
		Dim j As Integer
		Dim i As Integer
		For i = 0 To 4
			If recentFileArray(i).Equals(filepath) Then
				If i = 0 Then
					Exit Sub
				Else
					' Only slots 0 to i-1 shift down by one: joining "c" into "a","b","c" gives
					' "c","a","b", and later slots stay as they were.
					For j = i To 1 Step -1
						recentFileArray(j) = recentFileArray(j - 1)
					Next j
					recentFileArray(0) = filepath
					Exit Sub
				End If
			End If
		Next i

		For i = 0 To 4
			If recentFileArray(i).Equals(ConstantDefinition.recentFileEmptyValue) Then
				' Shifting into empty slot i keeps the order: with "a","b","c" followed by two
				' empty slots, joining "d" gives "d","a","b","c" and one empty slot.
				For j = i To 1 Step -1
					recentFileArray(j) = recentFileArray(j - 1)
				Next j
				recentFileArray(0) = filepath
				Exit Sub
			End If
		Next i

		'if empty value is not exist, perform shift join
		For i = 3 To 0 Step -1
			' Slot 4 is overwritten first, so the oldest path is lost.
			recentFileArray(i + 1) = recentFileArray(i)
		Next i
		recentFileArray(0) = filepath
	End Sub
#End Region

	Private Sub meiFile_RecentFile1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_RecentFile1.Click
		' Opens the first recent path unless the item text ends with the empty marker; AddFile
		' receives a one-element array, as in the four handlers below.
		If Not meiFile_RecentFile1.Text.EndsWith(ConstantDefinition.recentFileEmptyValue) Then
			AddFile(New String() {recentFileArray(0)})
		End If
	End Sub

	Private Sub meiFile_RecentFile2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_RecentFile2.Click
		If Not meiFile_RecentFile2.Text.EndsWith(ConstantDefinition.recentFileEmptyValue) Then
			AddFile(New String() {recentFileArray(1)})
		End If
	End Sub

	Private Sub meiFile_RecentFile3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_RecentFile3.Click
		If Not meiFile_RecentFile3.Text.EndsWith(ConstantDefinition.recentFileEmptyValue) Then
			AddFile(New String() {recentFileArray(2)})
		End If
	End Sub

	Private Sub meiFile_RecentFile4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_RecentFile4.Click
		If Not meiFile_RecentFile4.Text.EndsWith(ConstantDefinition.recentFileEmptyValue) Then
			AddFile(New String() {recentFileArray(3)})
		End If
	End Sub

	Private Sub meiFile_RecentFile5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiFile_RecentFile5.Click
		If Not meiFile_RecentFile5.Text.EndsWith(ConstantDefinition.recentFileEmptyValue) Then
			AddFile(New String() {recentFileArray(4)})
		End If
	End Sub

#End Region

End Class

' Handles the color, enhancement and effect controls of the main form. Each control turns a user
' action into a call on ImageProcessor, and the resulting bitmap is added to the image history
' through CreateAddHistory. The tools that work by clicking on the image (red-eye, purple fringe,
' slim up) are toggle buttons. Checking one saves the image toolbar state, releases toolbar
' buttons 0 to 2 and sets a cursor; unchecking it restores the toolbar. The trackbar tools mark
' themselves as scrolled on Scroll or KeyPress and apply their filter only on MouseUp or KeyUp,
' and only when the value differs from the last one applied. Each processing path first checks
' GetParentImageData() for an image and wraps the work in SystemBusy and SystemFree.
Imports ComLib.Toolkit
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.CustomControl
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Color Functions "

#Region " Red-Eye Reduction "

    ''' <summary>
    ''' Toggle handler for red-eye mode. With no image loaded, checking the button unchecks it again
    ''' and shows a warning; that uncheck raises this handler a second time and runs the Else
    ''' branch. With an image loaded, the panel switches to red-eye clicks and uses a cursor sized
    ''' to the list selection.
    ''' </summary>
    Private Sub btnColor_RedEye_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles btnColor_RedEye.CheckedChanged
        If btnColor_RedEye.CheckState = CheckState.Checked Then
            If GetParentImageData() Is Nothing Then
                btnColor_RedEye.Checked = False
                NoImageWarning()
                Exit Sub

            Else
                btnColor_RedEye.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")
                pipImagePanel.SetActionType(PCImagePanel.PictureBoxActionType.RedEye)

                ' List indices 0 to 4 select the 20, 30, 60, 100 and 150 cursors. Any other index,
                ' including -1 when nothing is selected, falls through to the 200 cursor. The same
                ' mapping appears in redEyeListBox_SelectedIndexChanged and in RedEyeReduction,
                ' and all three must stay in step.
                If redEyeListBox.SelectedIndex = 0 Then
                    pipImagePanel.SetCursor = redEye20Cursor
                ElseIf redEyeListBox.SelectedIndex = 1 Then
                    pipImagePanel.SetCursor = redEye30Cursor
                ElseIf redEyeListBox.SelectedIndex = 2 Then
                    pipImagePanel.SetCursor = redEye60Cursor
                ElseIf redEyeListBox.SelectedIndex = 3 Then
                    pipImagePanel.SetCursor = redEye100Cursor
                ElseIf redEyeListBox.SelectedIndex = 4 Then
                    pipImagePanel.SetCursor = redEye150Cursor
                Else
                    pipImagePanel.SetCursor = redEye200Cursor
                End If

                ' The toolbar state is backed up before buttons 0 to 2 are released, so
                ' RestoreImageToolAction in the Else branch has a state to bring
                ' back.
                SaveImageToolAction()
                tbrImage.Buttons(0).Pushed = False
                tbrImage.Buttons(1).Pushed = False
                tbrImage.Buttons(2).Pushed = False
            End If
        Else
            ' Unchecking brings back the toolbar state that was saved when the mode was entered
            ' and resets the caption.
            RestoreImageToolAction()
            btnColor_RedEye.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Leaves red-eye mode from code when it is active. Setting Checked to False raises
    ''' btnColor_RedEye_CheckedChanged, and its Else branch restores the toolbar.
    ''' </summary>
    Private Sub ClearRedEyeFunction()
        If btnColor_RedEye.CheckState = CheckState.Checked Then
            btnColor_RedEye.Checked = False
            btnColor_RedEye.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Keeps the cursor size in step with a new list selection while red-eye mode is active. While
    ''' the mode is off, the selection is only read the next time the mode is checked.
    ''' </summary>
    Private Sub redEyeListBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles redEyeListBox.SelectedIndexChanged
        If btnColor_RedEye.CheckState = CheckState.Checked Then
            If redEyeListBox.SelectedIndex = 0 Then
                pipImagePanel.SetCursor = redEye20Cursor
            ElseIf redEyeListBox.SelectedIndex = 1 Then
                pipImagePanel.SetCursor = redEye30Cursor
            ElseIf redEyeListBox.SelectedIndex = 2 Then
                pipImagePanel.SetCursor = redEye60Cursor
            ElseIf redEyeListBox.SelectedIndex = 3 Then
                pipImagePanel.SetCursor = redEye100Cursor
            ElseIf redEyeListBox.SelectedIndex = 4 Then
                pipImagePanel.SetCursor = redEye150Cursor
            Else
                pipImagePanel.SetCursor = redEye200Cursor
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies red-eye reduction to a square centred on the clicked image point. The side of the
    ''' square in image pixels is the listed screen size divided by the panel zoom, so the processed
    ''' area matches the cursor on screen.
    ''' </summary>
    Private Sub RedEyeReduction(ByVal upperLeftPoint As System.Drawing.Point)
        ' The other color tools are reset first, even when the image check below then fails.
        ResetControls_Color(ColorFunction.RedEye)

        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim selectedArea As Integer
        Dim resultBitmap As Bitmap
        ' This fetch passes the algorithm name and supplies the data to process; the bare
        ' GetParentImageData() call above only tests whether an image exists.
        Dim currentImageData As ImageData = GetParentImageData(ImageAlgorithmNameEnum.RedEyeReducation)

        ' A point exactly on the right or bottom edge (X equal to Width) still passes; only points
        ' beyond the bitmap are rejected. SystemBusy has already run, so SystemFree must be called
        ' before leaving.
        If upperLeftPoint.X < 0 Or upperLeftPoint.X > currentImageData.ImageBitmap.Width Or upperLeftPoint.Y < 0 Or upperLeftPoint.Y > currentImageData.ImageBitmap.Height Then
            SystemFree()
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_AreaOutBoundaryMsg"))
            Exit Sub
        End If

        ' Adding 0.5 before the implicit conversion to Integer rounds the side. At zoom 1.5, 20 /
        ' 1.5 + 0.5 = 13.83 becomes 14. Exact halves use banker's rounding: at zoom 2, 20 / 2 +
        ' 0.5 = 10.5 becomes 10.
        If redEyeListBox.SelectedIndex = 0 Then
            selectedArea = 20 / pipImagePanel.GetZoomValue + 0.5
        ElseIf redEyeListBox.SelectedIndex = 1 Then
            selectedArea = 30 / pipImagePanel.GetZoomValue + 0.5
        ElseIf redEyeListBox.SelectedIndex = 2 Then
            selectedArea = 60 / pipImagePanel.GetZoomValue + 0.5
        ElseIf redEyeListBox.SelectedIndex = 3 Then
            selectedArea = 100 / pipImagePanel.GetZoomValue + 0.5
        ElseIf redEyeListBox.SelectedIndex = 4 Then
            selectedArea = 150 / pipImagePanel.GetZoomValue + 0.5
        Else
            selectedArea = 200 / pipImagePanel.GetZoomValue + 0.5
        End If

        ' The rectangle's corner is the click point minus half the side, so a click at (100, 80)
        ' with side 10 gives Rectangle(95, 75, 10, 10). The square is not clipped to the bitmap
        ' here and can extend past an edge when the click is near the border.
        resultBitmap = ImageProcessor.RedEyeReducation(currentImageData, New Rectangle(CInt(upperLeftPoint.X - selectedArea / 2), CInt(upperLeftPoint.Y - selectedArea / 2), selectedArea, selectedArea), "YOUR_LICENSE_KEY")

        ' The result becomes a new history entry tagged with the algorithm name, which is the tag
        ' the magic mirror handler checks before undoing.
        CreateAddHistory(resultBitmap, ImageAlgorithmNameEnum.RedEyeReducation)
        SystemFree()
    End Sub

#End Region

#Region " Purple Fringe Removal "

    ''' <summary>
    ''' Toggle handler for purple fringe mode. It uses the same save and restore steps as red-eye
    ''' mode, but with a plain cross cursor, and it leaves the panel action type unchanged.
    ''' </summary>
    Private Sub btnColor_PurpleFringe_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles btnColor_PurpleFringe.CheckedChanged
        If btnColor_PurpleFringe.CheckState = CheckState.Checked Then
            If GetParentImageData() Is Nothing Then
                btnColor_PurpleFringe.Checked = False
                NoImageWarning()
                Exit Sub
            Else
                btnColor_PurpleFringe.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")

                SaveImageToolAction()
                tbrImage.Buttons(0).Pushed = False
                tbrImage.Buttons(1).Pushed = False
                tbrImage.Buttons(2).Pushed = False

                ' Entering this mode unchecks red-eye mode, which raises
                ' btnColor_RedEye_CheckedChanged.
                btnColor_RedEye.Checked = False

                pipImagePanel.SetCursor = Cursors.Cross
            End If
        Else
            RestoreImageToolAction()
            btnColor_PurpleFringe.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Leaves purple fringe mode from code when it is active; when the mode is already off, it does
    ''' nothing.
    ''' </summary>
    Private Sub ClearPurpleFringeFunction()
        If btnColor_PurpleFringe.CheckState = CheckState.Checked Then
            btnColor_PurpleFringe.Checked = False
            RestoreImageToolAction()
            btnColor_PurpleFringe.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Removes purple fringe inside the rectangle spanned by two image points given in any order.
    ''' Before the rectangle is built, the points are ordered, the end is made inclusive and both
    ''' are clipped to the bitmap.
    ''' </summary>
    Private Sub PurpleFringeRemoval(ByVal startPoint As System.Drawing.Point, ByVal endPoint As System.Drawing.Point)
        ResetControls_Color(ColorFunction.PurpleFringe)

        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim purpleFringeRemovalBitmap As Bitmap
        Dim currentImageData As ImageData = GetParentImageData(ImageAlgorithmNameEnum.PurpleFringeRemoval)
        Dim tempPoint As Integer

        ' Swaps coordinates so startPoint becomes the top-left corner: a drag from (50, 40) to
        ' (10, 20) gives start (10, 20) and end (50, 40).
        If startPoint.X > endPoint.X Then
            tempPoint = startPoint.X
            startPoint.X = endPoint.X
            endPoint.X = tempPoint
        End If

        If startPoint.Y > endPoint.Y Then
            tempPoint = startPoint.Y
            startPoint.Y = endPoint.Y
            endPoint.Y = tempPoint
        End If

        ' Adding one makes the end exclusive, so the end pixel itself is covered. End (50, 40)
        ' becomes (51, 41), which gives a width of 51 - 10 = 41.
        endPoint = New Point(endPoint.X + 1, endPoint.Y + 1)

        ' Clipping raises the start to 0 and lowers the end to Width or Height, so a drag that
        ' overhangs an edge still processes the part that lies inside.
        If startPoint.X < 0 Then
            startPoint.X = 0
        End If

        If startPoint.Y < 0 Then
            startPoint.Y = 0
        End If

        If endPoint.X > currentImageData.ImageBitmap.Width Then
            endPoint.X = currentImageData.ImageBitmap.Width
        End If

        If endPoint.Y > currentImageData.ImageBitmap.Height Then
            endPoint.Y = currentImageData.ImageBitmap.Height
        End If

        ' Catches selections that lie wholly outside the bitmap, where clipping pushes both ends
        ' onto the same edge. For example, when both X values are left of 0, start becomes 0 and
        ' end is 0 or less. SystemFree is needed because SystemBusy has already run.
        If (startPoint.X <= 0 And endPoint.X <= 0) Or (startPoint.Y <= 0 And endPoint.Y <= 0) Or (startPoint.X >= currentImageData.ImageBitmap.Width And endPoint.X >= currentImageData.ImageBitmap.Width) Or (startPoint.Y >= currentImageData.ImageBitmap.Height And endPoint.Y >= currentImageData.ImageBitmap.Height) Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_SelectedAreaSmallMsg"), Multilingual.GetResourcesString("ML_PurpleFringeRemovalTitle"))
            SystemFree()
            Exit Sub
        End If

        ' Keeps an empty rectangle from reaching ImageProcessor, with the same message and the
        ' same SystemFree before leaving.
        If startPoint.X = endPoint.X Or startPoint.Y = endPoint.Y Then
            GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_SelectedAreaSmallMsg"), Multilingual.GetResourcesString("ML_PurpleFringeRemovalTitle"))
            SystemFree()
            Exit Sub
        End If

        ' Width and height are taken straight from the exclusive end, giving Rectangle(10, 20, 41,
        ' 21) for the drag above.
        purpleFringeRemovalBitmap = ImageProcessor.PurpleFringeRemoval(currentImageData, New System.Drawing.Rectangle(startPoint.X, startPoint.Y, endPoint.X - startPoint.X, endPoint.Y - startPoint.Y), "YOUR_LICENSE_KEY")
        CreateAddHistory(purpleFringeRemovalBitmap, ImageAlgorithmNameEnum.PurpleFringeRemoval)

        SystemFree()
    End Sub

#End Region

#End Region

#Region " Enhancement Functions "

    ''' <summary>
    ''' Refreshes the enhance tab by running the noise tab's visibility handler, which acts only if
    ''' that tab is currently shown.
    ''' </summary>
    Private Sub EnhancementTabDisplay()
        tabEnhance_Noise_VisibleChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Resets each enhance trackbar except the one named, clearing its scrolled flag, last applied
    ''' value, position and tooltip; passing NoAction resets them all. Because the last value goes
    ''' back to 0, a later drag that ends at 0 counts as no change.
    ''' </summary>
    Private Sub ResetControls_Enhance(ByVal exceptControl As EnhanceFunction)
        If exceptControl <> EnhanceFunction.Sharp Then
            tabEnhance_SharpScrolled = False
            tabEnhance_SharpLastTrackbarValue = 0
            trbTabEnhance_Sharp.Value = 0
            totGeneral.SetToolTip(trbTabEnhance_Sharp, 0)
        End If

        If exceptControl <> EnhanceFunction.Contrast Then
            tabExposure_ContrastScrolled = False
            tabExposure_ContrastLastTrackbarValue = 0
            trbTabExposure_Contrast.Value = 0
            totGeneral.SetToolTip(trbTabExposure_Contrast, 0)
        End If
    End Sub

    ''' <summary>
    ''' The tab visibility handlers react only when their tab becomes visible; hiding a tab does
    ''' nothing.
    ''' </summary>
    Private Sub tabEnhance_Sharp_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEnhance_Sharp.VisibleChanged
        If tabEnhance_Sharp.Visible = True Then
            SetEnhanceTabVisibility(EnhanceFunction.Sharp)
        End If
    End Sub

    Private Sub tabExposure_Contrast_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabExposure_Contrast.VisibleChanged
        If tabExposure_Contrast.Visible = True Then
            SetEnhanceTabVisibility(EnhanceFunction.Contrast)
        End If
    End Sub

    ' Enhance noise remove
    Private Sub tabEnhance_Noise_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEnhance_Noise.VisibleChanged
        If tabEnhance_Noise.Visible = True Then
            SetEnhanceTabVisibility(EnhanceFunction.Noise)
        End If
    End Sub

    ''' <summary>
    ''' Runs on each tab switch: all enhance controls are reset, then the matching group box is
    ''' brought forward. Only the noise page sets AcceptButton, so Enter on that page runs noise
    ''' removal, while the other pages leave the previous AcceptButton in place.
    ''' </summary>
    Private Sub SetEnhanceTabVisibility(ByVal page As EnhanceFunction)
        ResetControls_Enhance(EnhanceFunction.NoAction)

        If page = EnhanceFunction.Sharp Then
            grbEnhance_Sharp.BringToFront()
        End If

        If page = EnhanceFunction.Contrast Then
            grbExposure_Contrast.BringToFront()
        End If

        If page = EnhanceFunction.Noise Then
            grbEnhance_Noise.BringToFront()
            AcceptButton = btnEnhance_Noise
        End If
    End Sub

    ''' <summary>
    ''' Scroll only records that the thumb moved and shows the value as a tooltip. The filter is
    ''' applied later, on MouseUp or KeyUp, so dragging does not reprocess the image at each step.
    ''' </summary>
    Private Sub trbTabEnhance_Sharp_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbTabEnhance_Sharp.Scroll
        totGeneral.SetToolTip(trbTabEnhance_Sharp, trbTabEnhance_Sharp.Value)
        tabEnhance_SharpScrolled = True
    End Sub

    ''' <summary>
    ''' Keyboard input follows the same two steps: KeyPress marks the trackbar as scrolled, and
    ''' KeyUp runs the MouseUp logic.
    ''' </summary>
    Private Sub trbTabEnhance_Sharp_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles trbTabEnhance_Sharp.KeyPress
        trbTabEnhance_Sharp_Scroll(Nothing, Nothing)
    End Sub

    Private Sub trbTabEnhance_Sharp_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles trbTabEnhance_Sharp.KeyUp
        trbTabEnhance_Sharp_MouseUp(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applies sharpening when a drag or key press finishes. If the value equals the last one
    ''' applied, for example after moving away from 3 and back to 3, the flag is cleared and nothing
    ''' is processed.
    ''' </summary>
    Private Sub trbTabEnhance_Sharp_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles trbTabEnhance_Sharp.MouseUp
        If tabEnhance_SharpScrolled = True Then
            If tabEnhance_SharpLastTrackbarValue = trbTabEnhance_Sharp.Value Then
                tabEnhance_SharpScrolled = False
                tabEnhance_SharpLastTrackbarValue = trbTabEnhance_Sharp.Value
                Exit Sub
            End If

            ' The other enhance controls are reset, and the new value is stored before the image
            ' check, so with no image loaded the same value is not tried again on the next
            ' release.
            ResetControls_Enhance(EnhanceFunction.Sharp)

            tabEnhance_SharpLastTrackbarValue = trbTabEnhance_Sharp.Value
            tabEnhance_SharpScrolled = False

            If GetParentImageData() Is Nothing Then
                NoImageWarning()
                Exit Sub
            End If

            SystemBusy()

            Dim sharpenImage As Bitmap

            ' Sharpening runs on the whole parent image with the trackbar value as its strength,
            ' and the result becomes a new history step.
            sharpenImage = ImageProcessor.SharpenWholeImage(GetParentImageData(ImageAlgorithmNameEnum.SharpenWholeImage), trbTabEnhance_Sharp.Value)
            CreateAddHistory(sharpenImage, ImageAlgorithmNameEnum.SharpenWholeImage)

            SystemFree()
        End If
    End Sub

    Private Sub trbTabExposure_Contrast_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbTabExposure_Contrast.Scroll
        totGeneral.SetToolTip(trbTabExposure_Contrast, trbTabExposure_Contrast.Value)
        tabExposure_ContrastScrolled = True
    End Sub

    Private Sub trbTabExposure_Contrast_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles trbTabExposure_Contrast.KeyPress
        trbTabExposure_Contrast_Scroll(Nothing, Nothing)
    End Sub

    Private Sub trbTabExposure_Contrast_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles trbTabExposure_Contrast.KeyUp
        trbTabExposure_Contrast_MouseUp(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applies contrast using the same scrolled-flag and last-value logic as sharpening.
    ''' </summary>
    Private Sub trbTabExposure_Contrast_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles trbTabExposure_Contrast.MouseUp
        If tabExposure_ContrastScrolled = True Then
            If tabExposure_ContrastLastTrackbarValue = trbTabExposure_Contrast.Value Then
                tabExposure_ContrastScrolled = False
                tabExposure_ContrastLastTrackbarValue = trbTabExposure_Contrast.Value
                Exit Sub
            End If

            ResetControls_Exposure(ExposureFunction.NoAction)

            tabExposure_ContrastLastTrackbarValue = trbTabExposure_Contrast.Value
            tabExposure_ContrastScrolled = False

            If GetParentImageData() Is Nothing Then
                NoImageWarning()
                Exit Sub
            End If

            SystemBusy()

            Dim contrastBitmap As Bitmap = ImageProcessor.Contrast(GetParentImageData(ImageAlgorithmNameEnum.Contrast), trbTabExposure_Contrast.Value)
            CreateAddHistory(contrastBitmap, ImageAlgorithmNameEnum.Contrast)

            SystemFree()
        End If
    End Sub

    Private Sub btnEnhance_Noise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEnhance_Noise.Click
        ISONoiseRemoval()
    End Sub

    ''' <summary>
    ''' Removes ISO noise from the whole image; the only arguments are the image data and a fixed
    ''' string. The image data is fetched before SystemBusy, and the result becomes a history step.
    ''' </summary>
    Private Sub ISONoiseRemoval()
        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        Dim isoRemovalBitmap As Bitmap
        Dim currentImageData As ImageData = GetParentImageData(ImageAlgorithmNameEnum.ISONoiseRemoval)

        SystemBusy()

        isoRemovalBitmap = ImageProcessor.ISONoiseRemoval(currentImageData, "YOUR_LICENSE_KEY")
        CreateAddHistory(isoRemovalBitmap, ImageAlgorithmNameEnum.ISONoiseRemoval)
        SystemFree()
    End Sub

#End Region

#Region " Effect Functions "

    ''' <summary>
    ''' Resets the effect controls other than the one named. The magic mirror combo is set back to
    ''' index 0 while enableMagicMirrorComboBox is False, so its SelectedIndexChanged handler
    ''' ignores the change instead of undoing or reprocessing. Click-mode tools are left through
    ''' their Clear functions, and the slim-up and body-reshape mode lists go back to their first
    ''' entry.
    ''' </summary>
    Private Sub ResetControls_Effect(ByVal exceptControl As EffectFunction)
        If exceptControl <> EffectFunction.SoftLensEffect Then
            tabEffect_SoftLensEffectScrolled = False
            tabEffect_SoftLensEffectLastTrackbarValue = 0
            trbTabEffect_SoftLensEffect.Value = 0
            totGeneral.SetToolTip(trbTabEffect_SoftLensEffect, 0)
        End If
        If exceptControl <> EffectFunction.MagicMirror Then
            enableMagicMirrorComboBox = False
            cobEffect_MagicMirror.SelectedIndex = 0
            enableMagicMirrorComboBox = True
        End If
        If exceptControl <> EffectFunction.SkinCleaner Then
            ClearSkinCleanerFunction()
        End If
        If exceptControl <> EffectFunction.SlimUp Then
            ClearSlimUpFunction()
            cobEffect_SlimUp_Mode.SelectedIndex = 0
        End If
        If exceptControl <> EffectFunction.BodyReshape Then
            ClearBodyReshapeFunction()
            cobEffect_BodyReshape_Mode.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Runs several effect tabs' visibility handlers. Each handler acts only when its own tab is
    ''' visible, so the page currently shown is the one set up.
    ''' </summary>
    Private Sub EffectTabDisplay()
        tabEffect_Gray_VisibleChanged(Nothing, Nothing)
        tabEffect_Sepia_VisibleChanged(Nothing, Nothing)
        tabEffect_MagicMirror_VisibleChanged(Nothing, Nothing)
        tabEffect_SlimUp_VisibleChanged(Nothing, Nothing)
        tabEffect_SkinCleaner_VisibleChanged(Nothing, Nothing)
        tabEffect_BodyReshape_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub tabEffect_Gray_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_Gray.VisibleChanged
        If tabEffect_Gray.Visible = True Then
            SetEffectTabVisibility(EffectFunction.Gray)
        End If
    End Sub

    Private Sub tabEffect_Sepia_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_Sepia.VisibleChanged
        If tabEffect_Sepia.Visible = True Then
            SetEffectTabVisibility(EffectFunction.Sepia)
        End If
    End Sub

    Private Sub tabEffect_MagicMirror_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_MagicMirror.VisibleChanged
        If tabEffect_MagicMirror.Visible = True Then
            SetEffectTabVisibility(EffectFunction.MagicMirror)
        End If
    End Sub

    Private Sub tabEffect_SoftLensEffect_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_SoftLensEffect.VisibleChanged
        If tabEffect_SoftLensEffect.Visible = True Then
            SetEffectTabVisibility(EffectFunction.SoftLensEffect)
        End If
    End Sub

    Private Sub tabEffect_SlimUp_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_SlimUp.VisibleChanged
        If tabEffect_SlimUp.Visible = True Then
            SetEffectTabVisibility(EffectFunction.SlimUp)
        End If
    End Sub

    ''' <summary>
    ''' Reacts to tabEffect_Invert becoming visible and maps it to the BodyReshape page, which
    ''' brings grbEffect_Invert forward.
    ''' </summary>
    Private Sub tabEffect_BodyReshape_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_Invert.VisibleChanged
        If tabEffect_Invert.Visible = True Then
            SetEffectTabVisibility(EffectFunction.BodyReshape)
        End If
    End Sub

    Private Sub tabEffect_SkinCleaner_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabEffect_SkinCleaner.VisibleChanged
        If tabEffect_SkinCleaner.Visible = True Then
            SetEffectTabVisibility(EffectFunction.SkinCleaner)
        End If
    End Sub

    ''' <summary>
    ''' Resets all effect controls, then shows the page's group box. Gray and Sepia bind Enter to
    ''' their buttons, soft lens gives its trackbar keyboard focus, and magic mirror shows index 0
    ''' without triggering its handler.
    ''' </summary>
    Private Sub SetEffectTabVisibility(ByVal page As EffectFunction)
        ResetControls_Effect(EffectFunction.NoAction)

        If page = EffectFunction.Gray Then
            grbEffect_Gray.BringToFront()
            AcceptButton = btnEffect_Gray
        End If
        If page = EffectFunction.Sepia Then
            grbEffect_Sepia.BringToFront()
            AcceptButton = btnEffect_Sepia
        End If
        If page = EffectFunction.SoftLensEffect Then
            grbEffect_SoftLensEffect.BringToFront()
            trbTabEffect_SoftLensEffect.Focus()
        End If
        If page = EffectFunction.MagicMirror Then
            grbEffect_MagicMirror.BringToFront()
            enableMagicMirrorComboBox = False
            cobEffect_MagicMirror.SelectedIndex = 0
            enableMagicMirrorComboBox = True
        End If
        If page = EffectFunction.SlimUp Then
            grbEffect_SlimUp.BringToFront()
        End If
        If page = EffectFunction.SkinCleaner Then
            grbEffect_SkinCleaner.BringToFront()
        End If
        If page = EffectFunction.BodyReshape Then
            grbEffect_Invert.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Converts the whole image to 24-bit gray and records it as a history step, after resetting
    ''' the other effect controls.
    ''' </summary>
    Private Sub btnEffect_Gray_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEffect_Gray.Click
        ResetControls_Effect(EffectFunction.Gray)

        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim toGray As Bitmap

        toGray = ImageProcessor.ToGray24Bits(GetParentImageData(ImageAlgorithmNameEnum.ToGray24Bits))
        CreateAddHistory(toGray, ImageAlgorithmNameEnum.ToGray24Bits)

        SystemFree()
    End Sub

    ''' <summary>
    ''' Sepia follows the same steps as gray: reset, image check, process and record.
    ''' </summary>
    Private Sub btnEffect_Sepia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEffect_Sepia.Click
        ResetControls_Effect(EffectFunction.Sepia)

        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim sepia As Bitmap

        sepia = ImageProcessor.ToSepiaImage(GetParentImageData(ImageAlgorithmNameEnum.ToSepiaImage))
        CreateAddHistory(sepia, ImageAlgorithmNameEnum.ToSepiaImage)

        SystemFree()
    End Sub

    ''' <summary>
    ''' The soft lens trackbar uses the same deferred-apply pattern as the enhance trackbars.
    ''' </summary>
    Private Sub trbTabEffect_SoftLensEffect_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles trbTabEffect_SoftLensEffect.Scroll
        totGeneral.SetToolTip(trbTabEffect_SoftLensEffect, trbTabEffect_SoftLensEffect.Value)
        tabEffect_SoftLensEffectScrolled = True
    End Sub

    Private Sub trbTabEffect_SoftLensEffect_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles trbTabEffect_SoftLensEffect.KeyPress
        trbTabEffect_SoftLensEffect_Scroll(Nothing, Nothing)
    End Sub

    Private Sub trbTabEffect_SoftLensEffect_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles trbTabEffect_SoftLensEffect.KeyUp
        trbTabEffect_SoftLensEffect_MouseUp(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Applies soft lens when a drag or key press ends on a new value. Images narrower or shorter
    ''' than smallThumbnailH are refused before SystemBusy, so that exit needs no SystemFree.
    ''' </summary>
    Private Sub trbTabEffect_SoftLensEffect_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles trbTabEffect_SoftLensEffect.MouseUp
        If tabEffect_SoftLensEffectScrolled = True Then
            If tabEffect_SoftLensEffectLastTrackbarValue = trbTabEffect_SoftLensEffect.Value Then
                tabEffect_SoftLensEffectScrolled = False
                tabEffect_SoftLensEffectLastTrackbarValue = trbTabEffect_SoftLensEffect.Value
                Exit Sub
            End If

            ResetControls_Effect(EffectFunction.SoftLensEffect)

            tabEffect_SoftLensEffectLastTrackbarValue = trbTabEffect_SoftLensEffect.Value
            tabEffect_SoftLensEffectScrolled = False

            If GetParentImageData() Is Nothing Then
                NoImageWarning()
                Exit Sub
            End If

            Dim softLensEffectBitmap As Bitmap
            Dim currentBitmap As Bitmap = GetParentImageData(ImageAlgorithmNameEnum.SoftLensEffect).ImageBitmap

            If currentBitmap.Width < smallThumbnailH Or currentBitmap.Height < smallThumbnailH Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageToSmall"), Multilingual.GetResourcesString("ML_PortraitSofteningTitle"))
                Exit Sub
            End If

            SystemBusy()

            Dim selectedArgument As ConstantDefinition.SoftLensEffectArgument

            ' Trackbar values 1 to 6 select kernel sizes from 3x3 to 13x13; value 3, for example,
            ' gives 7x7. Any other value, such as 0, undoes the last history step instead of
            ' applying a filter, and SystemFree runs before leaving.
            If trbTabEffect_SoftLensEffect.Value = 1 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._3x3
            ElseIf trbTabEffect_SoftLensEffect.Value = 2 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._5x5
            ElseIf trbTabEffect_SoftLensEffect.Value = 3 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._7x7
            ElseIf trbTabEffect_SoftLensEffect.Value = 4 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._9x9
            ElseIf trbTabEffect_SoftLensEffect.Value = 5 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._11x11
            ElseIf trbTabEffect_SoftLensEffect.Value = 6 Then
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._13x13
            Else
                selectedArgument = ConstantDefinition.SoftLensEffectArgument._Nothing
                Undo()
                SystemFree()
                Exit Sub
            End If

            ' The image data is fetched again here, after the size check, for the actual
            ' processing.
            softLensEffectBitmap = ImageProcessor.SoftLensEffect(GetParentImageData(ImageAlgorithmNameEnum.SoftLensEffect), selectedArgument, "YOUR_LICENSE_KEY")
            CreateAddHistory(softLensEffectBitmap, ImageAlgorithmNameEnum.SoftLensEffect)

            SystemFree()
        End If
    End Sub

    ''' <summary>
    ''' Applies the magic mirror style chosen in the combo. Changes made from code while
    ''' enableMagicMirrorComboBox is False are ignored.
    ''' </summary>
    Private Sub cobEffect_MagicMirror_SelectedIndexChange(ByVal sender As Object, ByVal e As EventArgs) Handles cobEffect_MagicMirror.SelectedIndexChanged
        If Not enableMagicMirrorComboBox Then
            Exit Sub
        End If

        ResetControls_Effect(EffectFunction.MagicMirror)

        If GetParentImageData() Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ' Index 0 means no effect. When historyListIndex equals HistoryCount and the entry at that
        ' index was made by MagicMirror, that entry is undone; otherwise nothing happens.
        If cobEffect_MagicMirror.SelectedIndex = 0 Then
            If currentImageInfo.HistoryCount = historyListIndex And currentImageInfo.GetHistory(historyListIndex).AlgorithmNameEnum = ImageAlgorithmNameEnum.MagicMirror Then
                Undo()
                Exit Sub
            End If
        Else
            Dim magicMirrorBitmap As Bitmap
            Dim currentBitmap As Bitmap = GetParentImageData(ImageAlgorithmNameEnum.MagicMirror).ImageBitmap

            ' Images smaller than 32 pixels in either dimension are refused before SystemBusy.
            If currentBitmap.Width < 32 Or currentBitmap.Height < 32 Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_MagicMirror_ImageTooSmall"), Multilingual.GetResourcesString("ML_MagicMirror_Title"))
                Exit Sub
            End If

            SystemBusy()

            ' The mode passed is SelectedIndex + 1, so combo index 1 sends 2 and index 3 sends 4.
            magicMirrorBitmap = ImageProcessor.MagicMirror(GetParentImageData(ImageAlgorithmNameEnum.MagicMirror), cobEffect_MagicMirror.SelectedIndex + 1, "YOUR_LICENSE_KEY")
            CreateAddHistory(magicMirrorBitmap, ImageAlgorithmNameEnum.MagicMirror)

            SystemFree()
        End If
    End Sub

#Region " Slim Up "

    ''' <summary>
    ''' Toggle handler for slim-up mode. It uses the same enter and leave steps as the other click
    ''' tools, with the target cursor.
    ''' </summary>
    Private Sub btnEffect_SlimUp_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles btnEffect_SlimUp.CheckedChanged
        If btnEffect_SlimUp.CheckState = CheckState.Checked Then
            If GetParentImageData() Is Nothing Then
                btnEffect_SlimUp.Checked = False
                NoImageWarning()
                Exit Sub
            Else
                btnEffect_SlimUp.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")

                SaveImageToolAction()
                tbrImage.Buttons(0).Pushed = False
                tbrImage.Buttons(1).Pushed = False
                tbrImage.Buttons(2).Pushed = False

                pipImagePanel.SetCursor = targetCursor
            End If
        Else
            RestoreImageToolAction()
            btnEffect_SlimUp.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Leaves slim-up mode from code when it is active. ResetControls_Effect calls it whenever a
    ''' different effect is used.
    ''' </summary>
    Private Sub ClearSlimUpFunction()
        If btnEffect_SlimUp.CheckState = CheckState.Checked Then
            btnEffect_SlimUp.Checked = False
            RestoreImageToolAction()
            btnEffect_SlimUp.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

#End Region

#End Region

End Class

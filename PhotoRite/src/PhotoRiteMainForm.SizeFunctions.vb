' Implements the main form's point-click effects (slim-up, body reshape, skin cleaner) and its
' Size tab tools (image size, canvas size, panel switching, rotate steps). Each effect validates
' the clicked point and the image size, passes the current image to ImageToolkit.ImageProcessor
' and hands the returned bitmap to CreateAddHistory. The body reshape and skin cleaner toggle
' buttons enter a point-picking mode with SaveImageToolAction, and RestoreImageToolAction undoes
' it. The size fields follow the current image's aspect ratio, using paired editing flags so an
' update made by one handler is not echoed back by the other. Each effect call after SystemBusy
' calls SystemFree before every exit.
Imports ComLib
Imports ComLib.Common
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region "Tab: Effect -> SlimUp Function"
    ''' <summary>
    ''' The image is fetched twice. The first call, with None, only tests that an image is open. The
    ''' second, with SlimUp, gets the image to process.
    ''' </summary>
    Private Sub SlimUp(ByVal startPoint As Point)

        ' This runs before the image check, so it also happens when the method then exits with the
        ' no-image warning.
        ResetControls_Effect(EffectFunction.SlimUp)

        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ' From here on, every exit path must call SystemFree. Any new early return added below
        ' needs it too.
        SystemBusy()

        Dim processedImage As Bitmap     'this bitmap will be process by imageToolkit

        Dim chosenImage As ImageData = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.SlimUp)  'for image viewing window
        ' The point must lie strictly inside the bitmap, so 0 and the width or height themselves
        ' are rejected. For a 640x480 image, X must be 1 to 639 and Y must be 1 to 479.
        If startPoint.X <= 0 Or startPoint.Y <= 0 Or startPoint.X >= chosenImage.ImageBitmap.Width Or startPoint.Y >= chosenImage.ImageBitmap.Height Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_OutBoundaryMsg"), Multilingual.GetResourcesString("ML_SlimUpTitle"))
            SystemFree()
            Exit Sub
        End If
        ' Both sides must be at least 50 pixels, so a 49x800 image is refused.
        If chosenImage.ImageBitmap.Width < 50 Or chosenImage.ImageBitmap.Height < 50 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageTooSmallMsg"), Multilingual.GetResourcesString("ML_SlimUpTitle"))
            SystemFree()
            Exit Sub
        End If

        Dim slimUp_Mode As Integer = cobEffect_SlimUp_Mode.SelectedIndex
        ' The mode is the selected index of the mode combo box, passed as a plain integer together
        ' with the click coordinates.
        processedImage = ImageToolkit.ImageProcessor.SlimUp(chosenImage, slimUp_Mode, startPoint.X, startPoint.Y, "LICENSE_CODE_PLACEHOLDER")

        CreateAddHistory(processedImage, ConstantDefinition.ImageAlgorithmNameEnum.SlimUp)

        SystemFree()
    End Sub

#End Region

#Region "Tab: Effect -> BodyReshape Function"

    ''' <summary>
    ''' Checking the button enters point-picking mode, and unchecking it leaves that mode. Setting
    ''' Checked to False inside this handler raises CheckedChanged again, and that nested call runs
    ''' the Else branch.
    ''' </summary>
    Private Sub btnEffect_BodyReshape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEffect_BodyReshape.CheckedChanged
        If btnEffect_BodyReshape.CheckState = CheckState.Checked Then
            If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
                btnEffect_BodyReshape.Checked = False
                NoImageWarning()
                Exit Sub
            End If
            btnEffect_BodyReshape.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")

            ' The current tool state is saved before toolbar buttons 0 to 2 are released and the
            ' target cursor is set, so the Else branch or ClearBodyReshapeFunction can later
            ' restore it.
            SaveImageToolAction()
            tbrImage.Buttons(0).Pushed = False
            tbrImage.Buttons(1).Pushed = False
            tbrImage.Buttons(2).Pushed = False

            pipImagePanel.SetCursor = targetCursor

        Else
            RestoreImageToolAction()
            btnEffect_BodyReshape.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Turns the toggle off from code. Setting Checked to False also raises the CheckedChanged
    ''' handler, whose Else branch restores the tool action and resets the text, and then this
    ''' method does both again.
    ''' </summary>
    Private Sub ClearBodyReshapeFunction()
        If btnEffect_BodyReshape.CheckState = CheckState.Checked Then
            btnEffect_BodyReshape.Checked = False
            RestoreImageToolAction()
            btnEffect_BodyReshape.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as SlimUp, using the BodyReshape algorithm and its own mode combo
    ''' box, with the same strict-inside point rule and 50-pixel minimum.
    ''' </summary>
    Private Sub BodyReshape(ByVal startPoint As Point)

        ResetControls_Effect(EffectFunction.BodyReshape)

        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim processedImage As Bitmap    'this bitmap will be process by imageToolkit
        Dim chosenImage As ImageData = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.BodyReshape)   'for image viewing window

        ' A click on the image's top row or left column (X or Y equal to 0) is rejected as out of
        ' bounds.
        If startPoint.X <= 0 Or startPoint.Y <= 0 Or startPoint.X >= chosenImage.ImageBitmap.Width Or startPoint.Y >= chosenImage.ImageBitmap.Height Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_OutBoundaryMsg"), Multilingual.GetResourcesString("ML_BodyReshapeTitle"))
            SystemFree()
            Exit Sub
        End If
        If chosenImage.ImageBitmap.Width < 50 Or chosenImage.ImageBitmap.Height < 50 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageTooSmallMsg"), Multilingual.GetResourcesString("ML_BodyReshapeTitle"))
            SystemFree()
            Exit Sub
        End If

        Dim bodyReshape_Mode As Integer = cobEffect_BodyReshape_Mode.SelectedIndex
        ' The processed bitmap comes back from the toolkit, and CreateAddHistory below stores it
        ' as the BodyReshape step.
        processedImage = ImageToolkit.ImageProcessor.BodyReshape(chosenImage, bodyReshape_Mode, startPoint.X, startPoint.Y, "LICENSE_CODE_PLACEHOLDER")

        CreateAddHistory(processedImage, ConstantDefinition.ImageAlgorithmNameEnum.BodyReshape)
        SystemFree()

    End Sub
#End Region

#Region "Tab: Effect -> Skin Cleaner Function"
    ''' <summary>
    ''' Works like the body reshape toggle: it enters or leaves point-picking mode for the skin
    ''' cleaner, and the same re-entry through CheckedChanged occurs when it unchecks itself.
    ''' </summary>
    Private Sub btnEffect_SkinCleaner_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEffect_SkinCleaner.CheckedChanged
        If btnEffect_SkinCleaner.CheckState = CheckState.Checked Then
            If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
                btnEffect_SkinCleaner.Checked = False
                NoImageWarning()
                Exit Sub
            End If
            btnEffect_SkinCleaner.Text = Multilingual.GetResourcesString("ML_ButtonText_Stop")

            SaveImageToolAction()
            tbrImage.Buttons(0).Pushed = False
            tbrImage.Buttons(1).Pushed = False
            tbrImage.Buttons(2).Pushed = False

            pipImagePanel.SetCursor = targetCursor

        Else
            RestoreImageToolAction()
            btnEffect_SkinCleaner.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Lets other code leave skin cleaner mode. It acts only when the button is currently checked.
    ''' </summary>
    Private Sub ClearSkinCleanerFunction()
        If btnEffect_SkinCleaner.CheckState = CheckState.Checked Then
            btnEffect_SkinCleaner.Checked = False
            RestoreImageToolAction()
            btnEffect_SkinCleaner.Text = Multilingual.GetResourcesString("ML_ButtonText_Start")
        End If
    End Sub

    ''' <summary>
    ''' Cleans a square region centred on the click, rather than passing the point itself as the
    ''' other two effects do.
    ''' </summary>
    Private Sub SkinCleaner(ByVal startPoint As Point)

        ResetControls_Effect(EffectFunction.SkinCleaner)

        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        SystemBusy()

        Dim processedImage As Bitmap    'this bitmap will be process by imageToolkit
        Dim chosenImage As ImageData = Me.GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.SkinCleaner)   'for image viewing window
        If startPoint.X <= 0 Or startPoint.Y <= 0 Or startPoint.X >= chosenImage.ImageBitmap.Width Or startPoint.Y >= chosenImage.ImageBitmap.Height Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_OutBoundaryMsg"), Multilingual.GetResourcesString("ML_SkinCleanerTitle"))
            SystemFree()
            Exit Sub
        End If
        If chosenImage.ImageBitmap.Width < 50 Or chosenImage.ImageBitmap.Height < 50 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageTooSmallMsg"), Multilingual.GetResourcesString("ML_SkinCleanerTitle"))
            SystemFree()
            Exit Sub
        End If

        ' The square's side is one fifteenth of the longer image side. CInt rounds to the nearest
        ' integer, so a 1000x700 image gives 1000 / 15 = 66.67, which becomes 67.
        Dim squareSide As Integer
        If chosenImage.ImageBitmap.Width > chosenImage.ImageBitmap.Height Then
            squareSide = CInt(chosenImage.ImageBitmap.Width / 15)
        Else
            squareSide = CInt(chosenImage.ImageBitmap.Height / 15)
        End If
        ' The square is centred on the click. For a
        ' 1500x1000 image, squareSide is 100, so a click at (400, 300) gives the square (350, 250,
        ' 100, 100). The rectangle is not clamped here, so a click near an edge gives negative X
        ' or Y.
        processedImage = ImageToolkit.ImageProcessor.SkinCleaner(chosenImage, New Rectangle(CInt(startPoint.X - squareSide / 2), CInt(startPoint.Y - squareSide / 2), squareSide, squareSide), "LICENSE_CODE_PLACEHOLDER")
        ' The result is recorded under SkinCleaner so the history shows which operation produced
        ' it.
        CreateAddHistory(processedImage, ConstantDefinition.ImageAlgorithmNameEnum.SkinCleaner)

        SystemFree()
    End Sub
#End Region

#Region "Tab: Size, All Function"
    ''' <summary>
    ''' Free crop is cleared unless FreeCrop is the excepted function. SetSizeTabVisibility passes
    ''' NoAction, so every panel switch clears free crop.
    ''' </summary>
    Private Sub ResetControls_Size(ByVal exceptControl As SizeFunction)
        If exceptControl = SizeFunction.FreeCrop Then Exit Sub
        ClearFreeCropFunction()
    End Sub

    ''' <summary>
    ''' Calls the two visibility handlers directly with Nothing arguments. Each one acts only if its
    ''' tab is visible, and the canvas handler runs second, so it decides the panel if both tabs are
    ''' visible.
    ''' </summary>
    Private Sub SizeTabDisplay()
        tabSize_ImageSize_VisibleChanged(Nothing, Nothing)
        tabSize_CanvasSize_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub tabSize_ImageSize_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabSize_ImageSize.VisibleChanged
        If tabSize_ImageSize.Visible = True Then
            SetSizeTabVisibility(SizeFunction.ImageSize)
        End If
    End Sub

    Private Sub tabSize_CanvasSize_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabSize_CanvasSize.VisibleChanged
        If tabSize_CanvasSize.Visible = True Then
            SetSizeTabVisibility(SizeFunction.CanvasSize)
        End If
    End Sub

    Private Sub tabSize_FreeCrop_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabSize_FreeCrop.VisibleChanged
        If tabSize_FreeCrop.Visible = True Then
            SetSizeTabVisibility(SizeFunction.FreeCrop)
        End If
    End Sub

    Private Sub tabSize_Rotate_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabSize_Rotate.VisibleChanged
        If tabSize_Rotate.Visible = True Then
            SetSizeTabVisibility(SizeFunction.Rotate)
        End If
    End Sub

    ''' <summary>
    ''' Brings the matching group box to the front and sets AcceptButton so Enter applies that
    ''' panel. FreeCrop sets no AcceptButton, so the previous one stays in effect.
    ''' </summary>
    Private Sub SetSizeTabVisibility(ByVal page As SizeFunction)
        ResetControls_Size(SizeFunction.NoAction)

        If page = SizeFunction.ImageSize Then
            grbSize_ImageSize.BringToFront()
            Me.AcceptButton = btnSize_ImageSize
        End If

        If page = SizeFunction.CanvasSize Then
            grbSize_CanvasSize.BringToFront()
            Me.AcceptButton = btnSize_CanvasSize
        End If

        If page = SizeFunction.FreeCrop Then
            grbSize_FreeCrop.BringToFront()
        End If

        If page = SizeFunction.Rotate Then
            grbSize_Rotate.BringToFront()
            Me.AcceptButton = btnSize_Rotate
        End If
    End Sub

    ''' <summary>
    ''' With no image, only the labels are cleared and the edit fields keep their values. With an
    ''' image, both tabs' fields and "N pixel" labels are set from the current bitmap.
    ''' </summary>
    Public Sub TabImageSizeUpdateCurrentImageSize()
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            lblSize_ImageSize_CurrentWidth.Text = ""
            lblSize_ImageSize_CurrentHeight.Text = ""

            lblSize_CanvasSize_CurrentWidth.Text = ""
            lblSize_CanvasSize_CurrentHeight.Text = ""
            Exit Sub
        End If

        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            Exit Sub
        End If

        Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap    'stores the chosenImage's bitmap in cImage
        ' Setting the width text raises cobSize_ImageWidth_TextChanged. With the aspect lock on,
        ' that handler recomputes the height from the same image, and the next line then sets the
        ' height explicitly anyway.
        cobSize_ImageWidth.Text = cImage.Width
        cobSize_ImageHeight.Text = cImage.Height

        nudSize_CanvasWidth.Text = cImage.Width
        nudSize_CanvasHeight.Text = cImage.Height

        lblSize_ImageSize_CurrentWidth.Text = cImage.Width & " " & Multilingual.GetResourcesString("ML_PixelText")
        lblSize_ImageSize_CurrentHeight.Text = cImage.Height & " " & Multilingual.GetResourcesString("ML_PixelText")

        lblSize_CanvasSize_CurrentWidth.Text = cImage.Width & " " & Multilingual.GetResourcesString("ML_PixelText")
        lblSize_CanvasSize_CurrentHeight.Text = cImage.Height & " " & Multilingual.GetResourcesString("ML_PixelText")

    End Sub

    ''' <summary>
    ''' Differs from TabImageSizeUpdateCurrentImageSize only when no image is open. In that case it
    ''' also resets the image and canvas fields to 640x480.
    ''' </summary>
    Public Sub TabImageSizeUpdateImageSize()
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            cobSize_ImageWidth.Text = "640"
            cobSize_ImageHeight.Text = "480"

            ' The string is implicitly converted to the NumericUpDown's Decimal Value.
            nudSize_CanvasWidth.Value = "640"
            nudSize_CanvasHeight.Value = "480"

            lblSize_ImageSize_CurrentWidth.Text = ""
            lblSize_ImageSize_CurrentHeight.Text = ""

            lblSize_CanvasSize_CurrentWidth.Text = ""
            lblSize_CanvasSize_CurrentHeight.Text = ""
            Exit Sub
        End If

        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            Exit Sub
        End If

        Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap    'stores the chosenImage's bitmap in cImage
        cobSize_ImageWidth.Text = cImage.Width
        cobSize_ImageHeight.Text = cImage.Height

        nudSize_CanvasWidth.Text = cImage.Width
        nudSize_CanvasHeight.Text = cImage.Height

        lblSize_ImageSize_CurrentWidth.Text = cImage.Width & " " & Multilingual.GetResourcesString("ML_PixelText")
        lblSize_ImageSize_CurrentHeight.Text = cImage.Height & " " & Multilingual.GetResourcesString("ML_PixelText")

        lblSize_CanvasSize_CurrentWidth.Text = cImage.Width & " " & Multilingual.GetResourcesString("ML_PixelText")
        lblSize_CanvasSize_CurrentHeight.Text = cImage.Height & " " & Multilingual.GetResourcesString("ML_PixelText")

    End Sub

#End Region

#Region "Tab: Size -> Image Size Function"
    ''' <summary>
    ''' On checking, the height is recomputed from the typed width and the image ratio. A width of
    ''' 800 on a 1600x1200 image gives 800 * 1200 / 1600 = 600.
    ''' </summary>
    Private Sub chkSize_ImageSize_LockAspectRatio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSize_ImageSize_LockAspectRatio.CheckedChanged
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then Exit Sub
        ' Compute the Height
        If chkSize_ImageSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap

            Try
                ' Setting the height raises the height TextChanged handler. EditingWidth is False
                ' here, so that handler recomputes the width from the rounded height. For a width
                ' of 801 on 1600x1200, the height becomes 600.75, rounded to 601, and the width
                ' becomes 601 * 1600 / 1200 = 801.33, rounded to 801.
                cobSize_ImageHeight.Text = CInt(CDbl(cobSize_ImageWidth.Text) * cImage.Height / cImage.Width)
                cobSize_ImageHeight.Text = CInt(CDbl(cobSize_ImageWidth.Text) * cImage.Height / cImage.Width)
            Catch
                GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_WidthPositive"), Multilingual.GetResourcesString("ML_ImageSize_Title"))
                cobSize_ImageWidth.SelectAll()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' EditingWidth stays True while this handler writes the height. The height handler, raised by
    ''' that write, sees the flag and exits instead of rewriting the width. On a 1600x1200 image,
    ''' typing 400 gives a height of 300.
    ''' </summary>
    Private Sub cobSize_ImageWidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobSize_ImageWidth.TextChanged
        EditingWidth = True

        If cobSize_ImageWidth.Text.ToString.Length = 0 Then
            EditingWidth = False
            Exit Sub
        End If
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            EditingWidth = False
            Exit Sub
        End If

        ' When this change came from the height handler writing the width, the recomputation is
        ' skipped to avoid a loop.
        If EditingHeight = True Then
            EditingWidth = False
            Exit Sub
        End If

        ' Compute the Height
        If chkSize_ImageSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap

            Try
                cobSize_ImageHeight.Text = CInt(CDbl(cobSize_ImageWidth.Text) * cImage.Height / cImage.Width)
            Catch
                GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_WidthPositive"), Multilingual.GetResourcesString("ML_ImageSize_Title"))
                cobSize_ImageWidth.SelectAll()
            End Try
        End If

        EditingWidth = False
    End Sub

    ''' <summary>
    ''' Mirrors the width handler with EditingHeight. On a 1600x1200 image, typing a height of 300
    ''' gives a width of 400.
    ''' </summary>
    Private Sub cobSize_ImageHeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobSize_ImageHeight.TextChanged
        EditingHeight = True

        If cobSize_ImageHeight.Text.ToString.Length = 0 Then
            EditingHeight = False
            Exit Sub
        End If
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            EditingHeight = False
            Exit Sub
        End If

        If EditingWidth = True Then
            EditingHeight = False
            Exit Sub
        End If

        ' Compute the Width

        If chkSize_ImageSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap

            Try
                cobSize_ImageWidth.Text = CInt(CDbl(cobSize_ImageHeight.Text) * cImage.Width / cImage.Height)
            Catch
                GlobalFunction.ErrorMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_HeightPositive"), Multilingual.GetResourcesString("ML_ImageSize_Title"))
                cobSize_ImageHeight.SelectAll()
            End Try
        End If

        EditingHeight = False
    End Sub

    ''' <summary>
    ''' Validates both fields before SystemBusy, so these early exits need no SystemFree.
    ''' </summary>
    Private Sub btnSize_ImageSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSize_ImageSize.Click ' Image Size
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        ' OrElse short-circuits, so CInt runs only on non-empty numeric text. CInt rounds, so
        ' "12.6" is accepted as 13.
        If cobSize_ImageWidth.Text.ToString.Length = 0 OrElse Not IsNumeric(cobSize_ImageWidth.Text) OrElse CInt(cobSize_ImageWidth.Text) <= 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_InvalidWidth"), Multilingual.GetResourcesString("ML_ImageSize_Title"))
            Exit Sub
        End If

        If cobSize_ImageHeight.Text.ToString.Length = 0 OrElse Not IsNumeric(cobSize_ImageHeight.Text) OrElse CInt(cobSize_ImageHeight.Text) <= 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_InvalidHeight"), Multilingual.GetResourcesString("ML_ImageSize_Title"))
            Exit Sub
        End If

        SystemBusy()

        Dim interpolationMode As System.Drawing.Drawing2D.InterpolationMode
        ' Setting 0 and setting 3 both select HighQualityBicubic, 1 selects NearestNeighbor and 2
        ' selects HighQualityBilinear. Any other value leaves the variable at zero, which is
        ' InterpolationMode.Default.
        Select Case Setting_ImageSize_Algorithm
            Case 0 : interpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            Case 1 : interpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
            Case 2 : interpolationMode = Drawing2D.InterpolationMode.HighQualityBilinear
            Case 3 : interpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        End Select
        Dim sharpenImageAfterResizing As Boolean = Setting_ImageSize_AutoSharp

        Dim processedImage As Bitmap = ImageToolkit.ImageProcessor.ImageSize(Me.GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.ImageSize), CInt(cobSize_ImageWidth.Text), CInt(cobSize_ImageHeight.Text), interpolationMode, sharpenImageAfterResizing)

        CreateAddHistory(processedImage, ConstantDefinition.ImageAlgorithmNameEnum.ImageSize)
        ' After resizing, the canvas fields are set to the new size so the Canvas Size tab starts
        ' from the current dimensions.
        nudSize_CanvasHeight.Value = CInt(cobSize_ImageHeight.Text)
        nudSize_CanvasWidth.Value = CInt(cobSize_ImageWidth.Text)

        SystemFree()
    End Sub
#End Region

#Region "Tab: Size -> Canvas Size Function"

    ''' <summary>
    ''' Same ratio rule as the image size lock, applied to Decimal values. Convert.ToInt32 rounds to
    ''' the nearest integer, with ties going to even. A width of 1000 on a 1600x1200 image gives
    ''' 750. The result must lie within the control's Minimum and Maximum, because
    ''' NumericUpDown.Value throws otherwise.
    ''' </summary>
    Private Sub chkSize_CanvasSize_LockAspectRatio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSize_CanvasSize_LockAspectRatio.CheckedChanged
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then Exit Sub
        ' Compute the Height
        If chkSize_CanvasSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap

            nudSize_CanvasHeight.Value = Convert.ToInt32((nudSize_CanvasWidth.Value * cImage.Height) / cImage.Width)
        End If

    End Sub

    ''' <summary>
    ''' Uses the same flag scheme as the image size fields. EditingCanvasWidth makes the height
    ''' handler, raised by the height write, return without writing the width back.
    ''' </summary>
    Private Sub nudSize_CanvasWidth_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSize_CanvasWidth.TextChanged
        EditingCanvasWidth = True

        If nudSize_CanvasWidth.Text.ToString.Length = 0 Then
            EditingCanvasWidth = False
            Exit Sub
        End If
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            EditingCanvasWidth = False
            Exit Sub
        End If
        If EditingCanvasHeight = True Then
            EditingCanvasWidth = False
            Exit Sub
        End If

        ' Compute the Height
        If chkSize_CanvasSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap

            nudSize_CanvasHeight.Value = Convert.ToInt32((nudSize_CanvasWidth.Value * cImage.Height) / cImage.Width)
        End If

        EditingCanvasWidth = False
    End Sub

    ''' <summary>
    ''' Mirrors the canvas width handler. A height of 600 on a 1600x1200 image gives a width of 800.
    ''' </summary>
    Private Sub nudSize_CanvasHeight_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudSize_CanvasHeight.TextChanged
        EditingCanvasHeight = True

        If nudSize_CanvasHeight.Text.ToString.Length = 0 Then
            EditingCanvasHeight = False
            Exit Sub
        End If
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            EditingCanvasHeight = False
            Exit Sub
        End If

        If EditingCanvasWidth = True Then
            EditingCanvasHeight = False
            Exit Sub
        End If

        ' Compute the Width
        If chkSize_CanvasSize_LockAspectRatio.CheckState = CheckState.Checked Then
            Dim cImage As Bitmap = GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None).ImageBitmap
            nudSize_CanvasWidth.Value = Convert.ToInt32((nudSize_CanvasHeight.Value * cImage.Width) / cImage.Height)
        End If

        EditingCanvasHeight = False
    End Sub



    ''' <summary>
    ''' Validation reads the Text property, while the toolkit call below uses the Value property of
    ''' the same controls.
    ''' </summary>
    Private Sub btnSize_CanvasSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSize_CanvasSize.Click ' Canvas Size
        If GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.None) Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        If nudSize_CanvasWidth.Text.ToString.Length = 0 OrElse CInt(nudSize_CanvasWidth.Text) <= 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_InvalidWidth"), Multilingual.GetResourcesString("ML_CanvasSize_Title"))
            Exit Sub
        End If

        If nudSize_CanvasHeight.Text.ToString.Length = 0 OrElse CInt(nudSize_CanvasHeight.Text) <= 0 Then
            GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_ImageSize_InvalidHeight"), Multilingual.GetResourcesString("ML_CanvasSize_Title"))
            Exit Sub
        End If

        Dim processedImage As Bitmap    'this bitmap will be process by imageToolkit

        ' The anchor is the direction button selected in dibSize_Anchor, passed as an integer. It
        ' tells CanvasSize where to place the existing image in the new canvas.
        Dim anchorSelectedValue As Integer = Me.dibSize_Anchor.GetSelectedDirectionButton

        SystemBusy()
        processedImage = ImageToolkit.ImageProcessor.CanvasSize(Me.GetParentImageData(ConstantDefinition.ImageAlgorithmNameEnum.CanvasSize), Convert.ToInt32(nudSize_CanvasWidth.Value), Convert.ToInt32(nudSize_CanvasHeight.Value), anchorSelectedValue)

        CreateAddHistory(processedImage, ConstantDefinition.ImageAlgorithmNameEnum.CanvasSize)
        ' After the canvas change, the image size fields are set to the new canvas size. With the
        ' aspect lock on, their TextChanged handlers may recompute the other field.
        cobSize_ImageHeight.Text = nudSize_CanvasHeight.Value
        cobSize_ImageWidth.Text = nudSize_CanvasWidth.Value

        SystemFree()
    End Sub
#End Region

#Region "Tab: Size -> Rotate Function"


    ''' <summary>
    ''' Steps the angle by -0.5 degrees and applies it at once through the rotate apply handler. A
    ''' step that would go below -180 is ignored, so from -179.7, where the result would be -180.2,
    ''' nothing happens.
    ''' </summary>
    Private Sub btnSize_Rotate_Left_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSize_Rotate_Left.Click
        If Convert.ToDouble(nudSize_RotateDegree.Value) - 0.5 >= -180 Then
            nudSize_RotateDegree.Value -= 0.5
            btnSize_RotateApply_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the left button. It adds 0.5 degrees only while the result stays at or below 180,
    ''' then applies the rotation immediately.
    ''' </summary>
    Private Sub btnSize_Rotate_Right_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSize_Rotate_Right.Click
        If Convert.ToDouble(nudSize_RotateDegree.Value) + 0.5 <= 180 Then
            nudSize_RotateDegree.Value += 0.5
            btnSize_RotateApply_Click(Nothing, Nothing)
        End If
    End Sub

#End Region

End Class

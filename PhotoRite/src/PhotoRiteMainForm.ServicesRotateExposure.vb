' Handles the main form's Services and Help menus, the rotate and flip commands, the undo and redo
' history menus, and the Exposure and Color side-bar tabs. Most single-image commands follow one
' path: fetch image data with GetParentImageData, warn and stop if it is Nothing, reset
' cursor-driven tools, mark the UI busy, run an ImageProcessor routine, then pass the new bitmap
' to CreateAddHistory and clear the busy state. Rotate and flip commands switch to BatchRotateFlip
' when more than one list item is selected. Undo and redo menus are rebuilt on popup from
' currentImageInfo's history and historyListIndex. Trackbar tools share a scrolled flag and a
' last-applied value, so an adjustment runs only when the slider is released at a new value.
#Region " Imports "

Imports System.IO
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Imports System.Text.RegularExpressions

Imports ComLib
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Common.GlobalVariables
Imports ComLib.Common.GlobalFunction

Imports Calrenix.PhotoRite.Toolkit
Imports Calrenix.PhotoRite.Toolkit.Common
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

Imports ComLib.MathToolkit

Imports imgAlgmName = ComLib.Common.ConstantDefinition.ImageAlgorithmNameEnum

#End Region

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form
    Implements PhotoRiteMain.SingleInstance.ISingleInstanceForm

#Region " Event Handler - Windows Menu "


#End Region


#Region " Event Handler - Services Menu "

#Region " Refer A Status "

''' <summary>
''' Init receives this form, and the dialog is disposed as soon as Init returns, so any display or
''' use of the dialog has to be finished inside Init.
''' </summary>
Private Sub meiService_ReferStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ReferStatus.Click
    Dim dlgRef As New ReferralStatusDialog
    dlgRef.Init(Me)
    dlgRef.Dispose()
End Sub

#End Region

#Region " Contact Us "

Private Sub meiService_ContactUs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ContactUs.Click
    Try
        ' Process.Start passes the address to the system's default handler; if that throws, for
        ' example when no handler is registered, the catch shows a localized notice instead of
        ' letting the error escape.
        System.Diagnostics.Process.Start("http://www.photo-vendor.example/contact.html")
    Catch
        MessageBox.Show(Me, (Multilingual.GetResourcesString("ML_ContactUsMsg") & "  "), "PhotoRite FX", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try
End Sub

#End Region


#Region " Buy Online "

Private Sub meiService_BuyOnline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_BuyOnline.Click
    Try
        ' As with Contact Us, any exception from opening the page is caught and replaced by a
        ' localized message, here with its own localized title.
        System.Diagnostics.Process.Start("http://www.photo-vendor.example/photorite_fx/buynow.html")
    Catch
        MessageBox.Show(Me, (Multilingual.GetResourcesString("ML_BuyOnlineMsg") & "    "), Multilingual.GetResourcesString("ML_BuyOnlineTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try
End Sub

#End Region

#Region " Upload Web Album "

Private Sub meiService_UploadPhotos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_UploadPhotos.Click
    ' All of the upload work, including any sign-in, is delegated to WebAlbumLogin.
    WebAlbumLogin()
End Sub

#End Region

#Region " Visit Web Album "

Private Sub meiService_VisitGallery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_VisitGallery.Click
    Try
        ' Failure to open the gallery page is reported through the same catch-and-notify pattern
        ' as the other web links.
        System.Diagnostics.Process.Start("http://www.photo-gallery.example")
    Catch
        MessageBox.Show(Me, (Multilingual.GetResourcesString("ML_WebAlbumLinkMsg") & "    "), Multilingual.GetResourcesString("ML_WebAlbumLinkTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Try
End Sub

#End Region


Private Sub meiReg_Online_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_Registration.Click
    ' handle action when user clicks on Registration menu
    Dim stFullVersion As String = System.Reflection.Assembly.GetExecutingAssembly.GetName().Version.ToString
    Dim regDialog As RegistrationDlg
	Dim fieldName As String = Multilingual.GetResourcesString("dataFieldName")
	Dim dataField As String = fieldName & stFullVersion.Substring(0, stFullVersion.IndexOf("."))

    ' test whether the user has write access to the registry file
    '	if cannot access registry file for read/write, issue warning message and exit
    Try
        ' Only whether this call throws matters; any exception, whatever its cause, is treated as
        ' missing write rights, and the dialog is never shown.
        AccessRegistryDataFile("CheckWrite", dataField, Nothing)
    Catch exp As Exception
        WarningMessage(Me, Multilingual.GetResourcesString("ML_NoAccessRightWriteRegMsg"))
        Exit Sub
    End Try


    ' have the read/write rights
    regDialog = New RegistrationDlg

    ' The parent reference is set before the dialog is shown, so the dialog can reach this form
    ' while it is open.
    regDialog.SetParentReference(Me)

    ' get the global value from registration menu
    regDialog.SetSerialNo(Registration_SerialNo)
    regDialog.SetRefererID(Registration_RefererID)
    regDialog.SetName(Registration_Name)
    regDialog.SetEmail(Registration_Email)
    regDialog.SetRegCode(Registration_RegCode)

    ' if OK, disable registration item
    If regDialog.ShowDialog() = DialogResult.OK Then
        ' Only OK moves the form to registered mode; Cancel or closing the dialog any other way
        ' leaves it in trial mode.
        SetFormTrial(False)
    Else
        SetFormTrial(True)
    End If

    ' cache the registration value
    Registration_SerialNo = regDialog.GetSerialNo()
    ' Values are read back whatever the dialog result, so entries typed into a cancelled dialog
    ' are still kept in these globals and prefill the next opening.
    Registration_RefererID = regDialog.GetRefererID()
    Registration_Name = regDialog.GetName()
    Registration_Email = regDialog.GetEmail()
    Registration_RegCode = regDialog.GetRegCode()
    ' The dialog is disposed only after all getters have run, since they read from the dialog's
    ' state.
    regDialog.Dispose()
End Sub


''' <summary>
''' The writer is created before the user is asked, so a config file that cannot be opened stops the
''' handler with an error and no prompt. Yes stores en-US and closes the main form, No stores it and
''' keeps running, and Cancel leaves the file untouched.
''' </summary>
Private Sub meiService_ChangeEng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ChangeEng.Click
    Dim configFile As String = "PhotoRite_Language.config"

    Dim languageConfig As Toolkit.AppSettingsWriter
    Try
        languageConfig = New Toolkit.AppSettingsWriter(configFile)
    Catch ex As Exception
        ErrorMessage(Me, Multilingual.GetResourcesString("ML_SaveConfig_CannotSaveFile") & " ", "PhotoRite FX")
        Exit Sub
    End Try

    ' MessageBox.Show returns a DialogResult that is converted to MsgBoxResult; the comparisons
    ' work because both enums give Yes the value 6 and No the value 7, while Cancel (2) matches
    ' neither branch.
    Dim languageAnswer As MsgBoxResult = MessageBox.Show((Me), (Multilingual.GetResourcesString("ML_Change_Language") & vbCrLf & vbCrLf & Multilingual.GetResourcesString("ML_Change_Language2")), Multilingual.GetResourcesString("ML_Change_Language_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
    If languageAnswer = MsgBoxResult.Yes Then
        ' save new config and close
        languageConfig("language") = "en-US"
        languageConfig.SaveFile()
        Me.Close()

    ElseIf languageAnswer = MsgBoxResult.No Then
        ' save new config and not close
        languageConfig("language") = "en-US"
        languageConfig.SaveFile()
    End If
End Sub


''' <summary>
''' Same flow as the English handler, but the stored language value is zh-CN.
''' </summary>
Private Sub meiService_ChangeCHS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ChangeCHS.Click
    Dim configFile As String = "PhotoRite_Language.config"

    Dim languageConfig As Toolkit.AppSettingsWriter
    Try
        languageConfig = New Toolkit.AppSettingsWriter(configFile)
    Catch ex As Exception
        ErrorMessage(Me, Multilingual.GetResourcesString("ML_SaveConfig_CannotSaveFile") & " ", "PhotoRite FX")
        Exit Sub
    End Try

    Dim languageAnswer As MsgBoxResult = MessageBox.Show((Me), (Multilingual.GetResourcesString("ML_Change_Language") & vbCrLf & vbCrLf & Multilingual.GetResourcesString("ML_Change_Language2")), Multilingual.GetResourcesString("ML_Change_Language_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
    If languageAnswer = MsgBoxResult.Yes Then
        ' save new config and close
        languageConfig("language") = "zh-CN"
        languageConfig.SaveFile()
        Me.Close()

	ElseIf languageAnswer = MsgBoxResult.No Then
		' save new config and not close
		languageConfig("language") = "zh-CN"
		languageConfig.SaveFile()
	End If
End Sub

''' <summary>
''' Same flow as the English handler, but the stored language value is zh-HK.
''' </summary>
Private Sub meiService_ChangeCHT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ChangeCHT.Click
    Dim configFile As String = "PhotoRite_Language.config"

    Dim languageConfig As Toolkit.AppSettingsWriter
    Try
        languageConfig = New Toolkit.AppSettingsWriter(configFile)
    Catch ex As Exception
        ErrorMessage(Me, Multilingual.GetResourcesString("ML_SaveConfig_CannotSaveFile") & " ", "PhotoRite FX")
        Exit Sub
    End Try

    Dim languageAnswer As MsgBoxResult = MessageBox.Show((Me), (Multilingual.GetResourcesString("ML_Change_Language") & vbCrLf & vbCrLf & Multilingual.GetResourcesString("ML_Change_Language2")), Multilingual.GetResourcesString("ML_Change_Language_Title"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
    If languageAnswer = MsgBoxResult.Yes Then
        ' save new config and close
        languageConfig("language") = "zh-HK"
        languageConfig.SaveFile()
        Me.Close()

 	ElseIf languageAnswer = MsgBoxResult.No Then
		' save new config and not close
		languageConfig("language") = "zh-HK"
		languageConfig.SaveFile()
	End If
End Sub

#End Region

#Region " Event Handler - Help Menu "

''' <summary>
''' Opening the Help menu stops any running slide show before a help item is chosen.
''' </summary>
Private Sub meiHelp_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiHelp.Popup
    StopSlideShow()
End Sub

Private Sub meiHelp_Content_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiHelp_Content.Click
    ShowHelpContent()
End Sub

Private Sub meiHelp_Index_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiHelp_Index.Click
    ShowHelpIndex()
End Sub

''' <summary>
''' Opens the help file at its table of contents, exactly as the Contents item does.
''' </summary>
Private Sub meiHelp_Search_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    ShowHelpContent()
End Sub

''' <summary>
''' UpdateStatus runs before the modal display so the box is filled in when it appears, and the box
''' is disposed once it closes.
''' </summary>
Private Sub meiHelp_About_PopUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiHelp_About.Click
    Dim aboutBox As New About

    aboutBox.UpdateStatus()
    aboutBox.ShowDialog()
    aboutBox.Dispose()
End Sub

''' <summary>
''' The help file sits next to the executable under a name taken from the localized resources, so
''' each language can point to its own help file.
''' </summary>
Private Sub ShowHelpContent()
    Dim hFilePath As String = System.Windows.Forms.Application.StartupPath & "\" & _
                                Multilingual.GetResourcesString("ML_HTMLHelpFilename")
    Help.ShowHelp(Me, hFilePath, HelpNavigator.TableOfContents)
End Sub
Private Sub ShowHelpIndex()
    Dim hFilePath As String = System.Windows.Forms.Application.StartupPath & "\" & _
                                Multilingual.GetResourcesString("ML_HTMLHelpFilename")
    ' Uses the same localized path as ShowHelpContent but opens the help index instead of the
    ' contents.
    Help.ShowHelpIndex(Me, hFilePath)
End Sub

#End Region

    ''' <summary>
    ''' Unlike the menu handler, a failed write check closes the form, only the serial number is
    ''' prefilled, and the outcome decides whether Application.Run starts the form's message loop.
    ''' On OK the form becomes registered and runs, and Registration_SerialNo is updated only after
    ''' Run returns, when the form has closed. On any other result, drop = True stores the serial
    ''' and closes the form, while drop = False runs the form without changing its trial state.
    ''' </summary>
    Public Sub ForceToShowRegistrationDialog(ByVal drop As Boolean)
        Dim stFullVersion As String = System.Reflection.Assembly.GetExecutingAssembly.GetName().Version.ToString
        Dim regDialog As RegistrationDlg
        Dim fieldName As String = Multilingual.GetResourcesString("dataFieldName")
        Dim dataField As String = fieldName & stFullVersion.Substring(0, stFullVersion.IndexOf("."))

        ' test whether the user has write access to the registry file
        '   if can not access registry file for read/write, issue warning message and exit
        Try
            AccessRegistryDataFile("CheckWrite", dataField, Nothing)
        Catch exp As Exception
            WarningMessage(Me, Multilingual.GetResourcesString("ML_Expired_NoAccessRightWriteRegMsg"))
            Me.Close()
            Exit Sub
        End Try

        ' have the read/write rights
        regDialog = New RegistrationDlg

        regDialog.SetParentReference(Me)

        ' get the global value from registration menu
        regDialog.SetSerialNo(Registration_SerialNo)

        ' if OK, disable registration item
        If regDialog.ShowDialog() = DialogResult.OK Then
            SetFormTrial(False)
            Application.Run(Me)

            ' cache the registration value
            Registration_SerialNo = regDialog.GetSerialNo()
        Else
            If drop = True Then
                ' cache the registration value
                Registration_SerialNo = regDialog.GetSerialNo()
                Me.Close()
            Else
                Application.Run(Me)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Trial mode shows the unregistered title and keeps the Registration menu item enabled;
    ''' registered mode swaps the title and disables the item so the dialog cannot be reopened from
    ''' the menu.
    ''' </summary>
    Public Sub SetFormTrial(ByVal trial As Boolean)
        ' translate the form to trial 
        If trial = True Then
            Me.Text = appTitleUnregistered
            meiService_Registration.Enabled = True
        Else
            Me.Text = appTitleRegistered
            meiService_Registration.Enabled = False

        End If
    End Sub


#Region " Event Handler - Rotate 90Degree CW "

    ''' <summary>
    ''' More than one selected list item goes to the batch path; one or no selection rotates the
    ''' current image, which warns when there is no image.
    ''' </summary>
    Private Sub Rotate90CW_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            Rotate90CW_SelectedItems()
        Else
            Rotate90CW()

        End If
    End Sub
    ''' <summary>
    ''' The busy state covers the whole batch call, and the button value tells BatchRotateFlip which
    ''' operation was chosen.
    ''' </summary>
    Private Sub Rotate90CW_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._90CW)
        SystemFree()

    End Sub

    Private Sub Rotate90CW()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Rotation)
        Dim OutBitmap As System.Drawing.Bitmap
        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If
        ' Cursor-related tools in the tab are reset before the image changes, and not at all when
        ' there is no image.
        ResetAllCursorRelatedFunctionsInTab()

        ' call the function to process the image
        SystemBusy()
        ' The clockwise path passes code 1; the counterclockwise and 180-degree paths pass 2 and
        ' 3, so each code has to stay with its handler.
        OutBitmap = ImageProcessor.Rotate(img, 1)
        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Rotation)
        ' Every rotation direction is recorded under the same Rotation algorithm, so the undo and
        ' redo menus show the same label for clockwise, counterclockwise and 180-degree steps.
        SystemFree()
    End Sub

#End Region

#Region " Event Handler - Rotate 90Degree CCW "

    ''' <summary>
    ''' Same dispatch rule as the clockwise action: more than one selected item uses the batch path.
    ''' </summary>
    Private Sub Rotate90CCW_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            Rotate90CCW_SelectedItems()
        Else
            Rotate90CCW()

        End If
    End Sub

    Private Sub Rotate90CCW_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._90CCW)
        SystemFree()
    End Sub

    Private Sub Rotate90CCW()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Rotation)
        Dim OutBitmap As System.Drawing.Bitmap

        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ResetAllCursorRelatedFunctionsInTab()

        SystemBusy()
        ' Code 2 selects the counterclockwise turn in ImageProcessor.Rotate.
        OutBitmap = ImageProcessor.Rotate(img, 2)

        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Rotation)
        SystemFree()
    End Sub
#End Region

#Region " Event Handler - Rotate 180Degree CW "

    Private Sub Rotate180_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            Rotate180_SelectedItems()
        Else
            Rotate180()

        End If
    End Sub

    Private Sub Rotate180_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._180)
        SystemFree()
    End Sub

    Private Sub Rotate180()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Rotation)
        Dim OutBitmap As System.Drawing.Bitmap

        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ResetAllCursorRelatedFunctionsInTab()

        SystemBusy()
        ' Code 3 selects the half turn in ImageProcessor.Rotate.
        OutBitmap = ImageProcessor.Rotate(img, 3)
        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Rotation)
        SystemFree()

    End Sub
#End Region

#Region " Event Handler - Rotate Automatically "

    Private Sub RotateAuto_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            RotateAuto_SelectedItems()
        Else
            RotateAuto()

        End If
    End Sub

    Private Sub RotateAuto()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Rotation)
        Dim OutBitmap As System.Drawing.Bitmap

        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ResetAllCursorRelatedFunctionsInTab()

        ' call the function to process the image
        SystemBusy()
        ' AutoRotate takes no direction argument, so the angle comes from ImageProcessor; the
        ' result is still stored as a plain Rotation step.
        OutBitmap = ImageProcessor.AutoRotate(img)
        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Rotation)
        SystemFree()

    End Sub

    ''' <summary>
    ''' In the batch path, the _Auto button value asks BatchRotateFlip for automatic rotation of
    ''' each selected item.
    ''' </summary>
    Private Sub RotateAuto_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._Auto)
        SystemFree()
    End Sub

#End Region

#Region " Event Handler - Flip Horizontal "

    Private Sub FlipH_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            FlipH_SelectedItems()
        Else
            FlipH()

        End If
    End Sub

    Private Sub FlipH_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._H)
        SystemFree()


    End Sub

    Private Sub FlipH()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Flipping)
        Dim OutBitmap As System.Drawing.Bitmap

        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ResetAllCursorRelatedFunctionsInTab()

        ' call the function to process the image
        SystemBusy()
        ' The horizontal path passes 2 and the vertical path passes 1, so keep each code paired
        ' with its handler; both flips are recorded under the single Flipping algorithm.
        OutBitmap = ImageProcessor.Flip(img, 2)
        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Flipping)
        SystemFree()

    End Sub
#End Region

#Region " Event Handler - Flip Vertical "

    Private Sub FlipV_Action()
        If lsvImageFile.SelectedIndices.Count > 1 Then
            FlipV_SelectedItems()
        Else
            FlipV()

        End If

    End Sub

    Private Sub FlipV_SelectedItems()
        SystemBusy()
        BatchRotateFlip(BatchRotateFlipDialog.WhichButtonClicked._V)
        SystemFree()


    End Sub

    Private Sub FlipV()
        Dim img As Toolkit.ImageData = GetParentImageData(imgAlgmName.Flipping)
        Dim OutBitmap As System.Drawing.Bitmap

        If img Is Nothing Then
            NoImageWarning()
            Exit Sub
        End If

        ResetAllCursorRelatedFunctionsInTab()

        SystemBusy()
        ' Code 1 selects the vertical flip in ImageProcessor.Flip.
        OutBitmap = ImageProcessor.Flip(img, 1)

        ' cache image and refresh thumbnail and current image
        CreateAddHistory(OutBitmap, imgAlgmName.Flipping)
        SystemFree()


    End Sub
#End Region


#Region " Event Handler - History Control Menu "

#Region " Undo Popup "

    ''' <summary>
    ''' Rebuilds the undo drop-down on each opening, so its labels always match the current history
    ''' position.
    ''' </summary>
    Private Sub ctmUndo_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmUndo.Popup
        Dim undoIndex As Integer = 0
        Dim undoMI As MenuItem
        Dim ir As Integer


        ' Example: with historyListIndex = 4 the loop runs ir = 3, 2, 1, labelling items 1 to 3
        ' with history entries 4, 3 and 2, so the first item names the most recent step.
        For ir = (historyListIndex - 1) To 1 Step -1
            undoIndex = undoIndex + 1
            undoMI = CType(undoHistCollection(undoIndex), MenuItem)
            ' The ir + 1 offset makes each item name the step it would undo, not the step it would
            ' return to.
            undoMI.Text = ImageAlgorithmName(CType(currentImageInfo.GetHistory(ir + 1).AlgorithmNameEnum, Integer))
            undoMI.Visible = True
        Next ir

        ' set the undo sub-item beyond the scope not visible
        For ir = (undoIndex + 1) To undoHistCollection.Count
            ' When historyListIndex is 1 or less, the first loop never runs, undoIndex stays 0,
            ' and every undo item is hidden.
            undoMI = CType(undoHistCollection(ir), MenuItem)
            undoMI.Visible = False
        Next ir
    End Sub

#End Region

#Region " Undo Click "

    ''' <summary>
    ''' One handler serves all fourteen undo items; the clicked item's position within its menu
    ''' decides how many steps to go back.
    ''' </summary>
    Private Sub UndoMenuItemClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiUndo_1.Click, meiUndo_2.Click, meiUndo_3.Click, meiUndo_4.Click, meiUndo_5.Click, meiUndo_6.Click, meiUndo_7.Click, meiUndo_8.Click, meiUndo_9.Click, meiUndo_10.Click, meiUndo_11.Click, meiUndo_12.Click, meiUndo_13.Click, meiUndo_14.Click
        ' Reset control in tab
        ResetAllCursorRelatedFunctionsInTab()

        Dim tmi As MenuItem = CType(sender, MenuItem)
        Dim newHIL As Integer
        ' Handle the undo menu click action
        newHIL = historyListIndex - (tmi.Index + 1)
        ' MenuItem.Index is zero-based: with historyListIndex = 4, clicking the first item (Index
        ' 0) gives 4 - 1 = 3, and the third item (Index 2) gives 4 - 3 = 1.
        UpdateHistoryIndex(newHIL)
    End Sub
#End Region

#Region " Redo Popup "

    ''' <summary>
    ''' Rebuilds the redo drop-down on each opening from the history entries after the current
    ''' position.
    ''' </summary>
    Private Sub ctmRedo_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmRedo.Popup
        Dim redoIndex As Integer = 0
        Dim redoMI As MenuItem
        Dim ir As Integer
        Dim tmpIndex As Integer

        tmpIndex = currentImageInfo.HistoryCount - historyListIndex


        ' Example: with historyListIndex = 2 and HistoryCount = 5, the loop runs ir = 3, 4, 5 and
        ' labels items 1 to 3 with those entries; unlike undo, no offset is needed because each
        ' entry is the step being redone.
        For ir = (historyListIndex + 1) To currentImageInfo.HistoryCount
            redoIndex = redoIndex + 1
            redoMI = CType(redoHistCollection(redoIndex), MenuItem)
            redoMI.Text = ImageAlgorithmName(CType(currentImageInfo.GetHistory(ir).AlgorithmNameEnum, Integer))
            redoMI.Visible = True
        Next ir

        ' set the redo sub-item beyond the scope not visible
        For ir = (redoIndex + 1) To redoHistCollection.Count
            ' When historyListIndex already equals HistoryCount, the first loop never runs and
            ' every redo item is hidden.
            redoMI = CType(redoHistCollection(ir), MenuItem)
            redoMI.Visible = False
        Next ir
    End Sub


#End Region

#Region " Redo Click "

    ''' <summary>
    ''' The order of the Handles list does not matter; only the clicked item's Index is used.
    ''' </summary>
    Private Sub RedoMenuItemClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiRedo_7.Click, meiRedo_8.Click, meiRedo_9.Click, meiRedo_10.Click, meiRedo_11.Click, meiRedo_12.Click, meiRedo_13.Click, meiRedo_14.Click, meiRedo_1.Click, meiRedo_2.Click, meiRedo_3.Click, meiRedo_4.Click, meiRedo_5.Click, meiRedo_6.Click
        ' Reset control in tab
        ResetAllCursorRelatedFunctionsInTab()

        Dim tmi As MenuItem = CType(sender, MenuItem)
        Dim newHIL As Integer

        ' Handle the redo menu click action
        newHIL = historyListIndex + (tmi.Index + 1)
        ' Example: with historyListIndex = 2, clicking the second item (Index 1) gives 2 + 2 = 4,
        ' redoing two steps.
        UpdateHistoryIndex(newHIL)

    End Sub
#End Region

#End Region
#Region "Process Exposure Function"

    ''' <summary>
    ''' Names each Exposure side-bar page; NoAction matches none of them, so passing it to
    ''' ResetControls_Exposure resets every tool.
    ''' </summary>
    Private Enum ExposureFunction
        NoAction
        AutoLevel
        Brightness
        AutoBacklight
        AutoUnderExpo
    End Enum

#Region " Process Cursor Related Function "

    ''' <summary>
    ''' Only the brightness slider holds state here, and it is skipped when Brightness is passed so
    ''' the slider being applied keeps its value. Its value and last-applied value are zeroed
    ''' together so that releasing the slider at 0 afterwards is not treated as a change.
    ''' </summary>
    Private Sub ResetControls_Exposure(ByVal exceptControl As ExposureFunction)
        ' For brightness control
        If exceptControl <> ExposureFunction.Brightness Then
            ' to enable the filter
            tabExposure_BrightnessScrolled = False
            tabExposure_BrightnessLastTrackbarValue = 0
            trbTabExposure_Brightness.Value = 0
            totGeneral.SetToolTip(trbTabExposure_Brightness, 0)
        End If

    End Sub

#End Region

#Region " Process Exposure Tab "

    ''' <summary>
    ''' Calls the page handlers directly with Nothing, which they ignore; each checks its own page's
    ''' Visible, so only the visible page's group is raised.
    ''' </summary>
    Private Sub ExposureTabDisplay()
        tabExposure_AutoLevel_VisibleChanged(Nothing, Nothing)
        tabExposure_AutoBacklight_VisibleChanged(Nothing, Nothing)
        tabExposure_AutoUnderExpo_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub tabExposure_AutoLevel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabExposure_AutoLevel.VisibleChanged
        If tabExposure_AutoLevel.Visible Then
            SetExposureTabVisibility(ExposureFunction.AutoLevel)
        End If
    End Sub

    Private Sub tabExposure_Brightness_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabExposure_Brightness.VisibleChanged
        If tabExposure_Brightness.Visible Then
            SetExposureTabVisibility(ExposureFunction.Brightness)
        End If
    End Sub

    Private Sub tabExposure_AutoBacklight_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tabExposure_AutoUnderExpo_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabExposure_AutoUnderExpo.VisibleChanged
        If tabExposure_AutoUnderExpo.Visible Then
            SetExposureTabVisibility(ExposureFunction.AutoUnderExpo)
        End If
    End Sub

    ''' <summary>
    ''' Every tool is reset first, then the page's group is brought forward. Pages with a button
    ''' make it the AcceptButton so Enter runs it; the Brightness page leaves AcceptButton as it
    ''' was.
    ''' </summary>
    Private Sub SetExposureTabVisibility(ByVal page As ExposureFunction)
        ' reset all controls in side bar
        ResetControls_Exposure(ExposureFunction.NoAction)

        ' control the visibility of different group
        If page = ExposureFunction.AutoLevel Then
            grbExposure_AutoLevel.BringToFront()
            Me.AcceptButton = btnExposure_AutoLevel
        End If

        If page = ExposureFunction.Brightness Then
            grbExposure_Brightness.BringToFront()
        End If

        If page = ExposureFunction.AutoBacklight Then
        End If

        If page = ExposureFunction.AutoUnderExpo Then
            grbExposure_AutoUnderExpo.BringToFront()
            Me.AcceptButton = btnExposure_AutoUnderExpo
        End If

    End Sub
#End Region

#Region " Event Handler of Exposure Tab - Auto Level "

    ''' <summary>
    ''' Passing AutoLevel resets the brightness slider before the image changes, because AutoLevel
    ''' is not Brightness.
    ''' </summary>
    Private Sub btnExposure_AutoLevel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExposure_AutoLevel.Click
        ResetControls_Exposure(ExposureFunction.AutoLevel)
        If GetParentImageData(imgAlgmName.AutoLevel) Is Nothing Then
            NoImageWarning()
        Else
            SystemBusy()
            Dim OutBitmap As System.Drawing.Bitmap = ImageProcessor.AutoLevel(GetParentImageData(imgAlgmName.AutoLevel))
            CreateAddHistory(OutBitmap, imgAlgmName.AutoLevel)
            SystemFree()
        End If
    End Sub


#End Region

#Region " Event Handler of Exposure Tab - AutoUnderExpo "

    ''' <summary>
    ''' Same flow as Auto Level; the result is recorded as an AutoUnderExposureCorrection step.
    ''' </summary>
    Private Sub btnExposure_AutoUnderExpo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExposure_AutoUnderExpo.Click
        ResetControls_Exposure(ExposureFunction.AutoUnderExpo)
        If GetParentImageData(imgAlgmName.AutoLevel) Is Nothing Then
            NoImageWarning()
        Else
            SystemBusy()
            Dim OutBitmap As System.Drawing.Bitmap = ImageProcessor.AutoExposure(GetParentImageData(imgAlgmName.AutoUnderExposureCorrection), "YOUR_IMAGE_TOOLKIT_KEY")
            CreateAddHistory(OutBitmap, imgAlgmName.AutoUnderExposureCorrection)
            SystemFree()
        End If
    End Sub
#End Region

#Region " Event Handler of Exposure Tab - Brightness "
    ''' <summary>
    ''' Scrolling only updates the tooltip and sets the flag; the image is processed later, on
    ''' release.
    ''' </summary>
    Private Sub trbTabExposure_Brightness_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbTabExposure_Brightness.Scroll
        totGeneral.SetToolTip(trbTabExposure_Brightness, trbTabExposure_Brightness.Value)
        tabExposure_BrightnessScrolled = True
    End Sub
    ''' <summary>
    ''' Key presses go through the scroll handler, so keyboard moves set the flag just as dragging
    ''' does.
    ''' </summary>
    Private Sub trbTabExposure_Brightness_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles trbTabExposure_Brightness.KeyPress
        trbTabExposure_Brightness_Scroll(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Releasing a key is treated like releasing the mouse, so keyboard changes are applied on
    ''' key-up.
    ''' </summary>
    Private Sub trbTabExposure_Brightness_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trbTabExposure_Brightness.KeyUp
        trbTabExposure_Brightness_MouseUp(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Example: last applied value 0, drag to 30 and release; the flag is set and 0 differs from
    ''' 30, so Midtone runs with 30, the last value becomes 30 and the flag clears. Pressing and
    ''' releasing at 30 again finds equal values, so only the flag is cleared.
    ''' </summary>
    Private Sub trbTabExposure_Brightness_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trbTabExposure_Brightness.MouseUp
        If tabExposure_BrightnessScrolled = True Then
            ' filter the mouse up event but actually mousedown and up occurs at same position
            If tabExposure_BrightnessLastTrackbarValue = trbTabExposure_Brightness.Value Then
                ' by pass the process if the slider position still the same
                tabExposure_BrightnessScrolled = False
                tabExposure_BrightnessLastTrackbarValue = trbTabExposure_Brightness.Value
                Exit Sub
            End If
            ' reset other cursor related controls
            ResetControls_Exposure(ExposureFunction.Brightness)
            ' the slider position is changed
            tabExposure_BrightnessLastTrackbarValue = trbTabExposure_Brightness.Value
            tabExposure_BrightnessScrolled = False
            If GetParentImageData(imgAlgmName.AutoLevel) Is Nothing Then
                NoImageWarning()
            Else
                SystemBusy()
                ' The slider's current value is passed to Midtone, not the difference from the
                ' last applied value.
                Dim OutBitmap As System.Drawing.Bitmap = ImageProcessor.Midtone(GetParentImageData(imgAlgmName.Brightness), trbTabExposure_Brightness.Value)
                CreateAddHistory(OutBitmap, imgAlgmName.Brightness)
                SystemFree()
            End If
        End If
    End Sub

#End Region
#End Region

#Region "Process Color Function"

    ''' <summary>
    ''' Names each Color side-bar page; NoAction matches none of them, so passing it to
    ''' ResetControls_Color resets every tool.
    ''' </summary>
    Private Enum ColorFunction
        NoAction
        WB
        Saturation
        PurpleFringe
        RedEye
    End Enum

#Region " Process Cursor Related Function "

    ''' <summary>
    ''' Resets the saturation slider and clears the red-eye and purple-fringe tools, except the one
    ''' passed in; White Balance holds no state here.
    ''' </summary>
    Private Sub ResetControls_Color(ByVal exceptControl As ColorFunction)
        If exceptControl <> ColorFunction.Saturation Then
            ' to enable the Saturation filter
            tabColor_SaturationScrolled = False
            tabColor_SaturationLastTrackbarValue = 0
            trbTabColor_Saturation.Value = 0
            totGeneral.SetToolTip(trbTabColor_Saturation, 0)
        End If

        If exceptControl <> ColorFunction.RedEye Then
            ClearRedEyeFunction()
        End If

        If exceptControl <> ColorFunction.PurpleFringe Then
            ClearPurpleFringeFunction()
        End If
    End Sub

#End Region

#Region " Process color Tab "

    ''' <summary>
    ''' Only the White Balance page handler is called, so if another color page is visible, this
    ''' call does not raise its group.
    ''' </summary>
    Private Sub ColorTabDisplay()
        tabColor_WB_VisibleChanged(Nothing, Nothing)
    End Sub

    Private Sub tabColor_WB_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabColor_WB.VisibleChanged
        If tabColor_WB.Visible Then
            SetColorTabVisibility(ColorFunction.WB)
        End If
    End Sub

    Private Sub tabColor_Saturation_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabColor_Saturation.VisibleChanged
        If tabColor_Saturation.Visible Then
            SetColorTabVisibility(ColorFunction.Saturation)
        End If
    End Sub

    Private Sub tabColor_PurpleFringe_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabColor_PurpleFringe.VisibleChanged
        If tabColor_PurpleFringe.Visible Then
            SetColorTabVisibility(ColorFunction.PurpleFringe)
        End If
    End Sub

    Private Sub tabColor_RedEyeRemoval_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabColor_RedEyeRemoval.VisibleChanged
        If tabColor_RedEyeRemoval.Visible Then
            SetColorTabVisibility(ColorFunction.RedEye)
        End If
    End Sub

    ''' <summary>
    ''' Every color tool is reset first; only the White Balance page sets an AcceptButton, and the
    ''' other pages leave it unchanged.
    ''' </summary>
    Private Sub SetColorTabVisibility(ByVal page As ColorFunction)
        ' reset all controls in side bar
        ResetControls_Color(ColorFunction.NoAction)

        ' control the visibility of different group
        If page = ColorFunction.WB Then
            grbColor_WB.BringToFront()
            Me.AcceptButton = btnColor_WB
        End If

        If page = ColorFunction.Saturation Then
            grbColor_Saturation.BringToFront()
        End If

        If page = ColorFunction.RedEye Then
            grbColor_RedEye.BringToFront()
        End If

        If page = ColorFunction.PurpleFringe Then
            grbColor_PurpleFringe.BringToFront()
        End If


    End Sub
#End Region

#Region " Event Handler of color Tab - Auto White Balance "

    ''' <summary>
    ''' Passing WB resets the saturation slider and clears the red-eye and purple-fringe tools
    ''' before white balance runs on the image.
    ''' </summary>
    Private Sub btnColor_WB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnColor_WB.Click
        ResetControls_Color(ColorFunction.WB)
        If GetParentImageData(imgAlgmName.AutoLevel) Is Nothing Then
            NoImageWarning()
        Else
            SystemBusy()
            Dim OutBitmap As System.Drawing.Bitmap = ImageProcessor.AutoWhiteBalance(GetParentImageData(imgAlgmName.AutoWhiteBalance), "YOUR_IMAGE_TOOLKIT_KEY")
            CreateAddHistory(OutBitmap, imgAlgmName.AutoWhiteBalance)
            SystemFree()
        End If
    End Sub
#End Region

#Region " Event Handler of Color Tab - Color Saturation "
    ''' <summary>
    ''' As with brightness, scrolling only shows the value and sets the flag; processing waits for
    ''' release.
    ''' </summary>
    Private Sub trbTabColor_Saturation_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trbTabColor_Saturation.Scroll
        totGeneral.SetToolTip(trbTabColor_Saturation, trbTabColor_Saturation.Value)
        tabColor_SaturationScrolled = True
    End Sub

    Private Sub trbTabColor_Saturation_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles trbTabColor_Saturation.KeyPress
        trbTabColor_Saturation_Scroll(Nothing, Nothing)
    End Sub

    Private Sub trbTabColor_Saturation_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles trbTabColor_Saturation.KeyUp
        trbTabColor_Saturation_MouseUp(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Mirrors the brightness release logic: the saturation change is applied only if the flag is
    ''' set and the value differs from the last applied one.
    ''' </summary>
    Private Sub trbTabColor_Saturation_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trbTabColor_Saturation.MouseUp
        If tabColor_SaturationScrolled = True Then
            ' filter the mouse up event but actually mousedown and up occurs at same position
            If tabColor_SaturationLastTrackbarValue = trbTabColor_Saturation.Value Then
                ' by pass the process if the slider position still the same
                tabColor_SaturationScrolled = False
                tabColor_SaturationLastTrackbarValue = trbTabColor_Saturation.Value
                Exit Sub
            End If
            ' reset other cursor related controls
            ResetControls_Color(ColorFunction.Saturation)

            ' the slider position is changed
            tabColor_SaturationLastTrackbarValue = trbTabColor_Saturation.Value
            tabColor_SaturationScrolled = False
            If GetParentImageData(imgAlgmName.AutoLevel) Is Nothing Then
                NoImageWarning()
            Else
                SystemBusy()
                ' The slider's current value is passed directly as the saturation amount, and the
                ' result is recorded as a ColorSaturation step.
                Dim OutBitmap As System.Drawing.Bitmap = ImageProcessor.ColorSaturation(GetParentImageData(imgAlgmName.ColorSaturation), trbTabColor_Saturation.Value, "YOUR_IMAGE_TOOLKIT_KEY")
                CreateAddHistory(OutBitmap, imgAlgmName.ColorSaturation)
                SystemFree()

            End If
        End If
    End Sub


#End Region

#End Region


End Class

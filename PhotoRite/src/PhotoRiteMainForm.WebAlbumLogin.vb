Imports ComLib.Common.GlobalFunction
Imports ComLib.Toolkit

Partial Public Class PhotoRiteMainForm

#Region "Upload Web Album Login"

    ''' <summary>
    ''' Asks for the gallery login (the WebAlbum_Login* fields remember it), logs in through the
    ''' upload dialog, hands it the photos of the file list and shows it. The photos chosen in the
    ''' file list go to the dialog; with none chosen, every photo of the list.
    ''' </summary>
    Private Sub WebAlbumLogin()
        Dim title As String = Multilingual.GetResourcesString("ML_GalleryUpload_ProgressTitle")
        ' This title is shared by every warning shown below. Nothing is checked or created while
        ' files are still being added in the background.
        If AFTH.IsAddingFileNow Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_AddingFileWarningMsg"), title)
            Return
        End If

        Dim fileList As New ArrayList
        ' Only items whose WhatFileType is Photo are collected. For example, a selection of two
        ' videos and no photos leaves the count at 0, so the loop below takes every photo of the
        ' list instead.
        For Each lsi As MyListViewItem In lsvImageFile.SelectedItems
            If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then fileList.Add(lsi.ImageFilePath)
        Next
        If fileList.Count = 0 Then
            For Each lsi As MyListViewItem In lsvImageFile.Items
                If lsi.WhatFileType = MyListViewItem.FileTypeEnum.Photo Then fileList.Add(lsi.ImageFilePath)
            Next
        End If
        ' The method leaves here, before either dialog is created, so nothing needs disposing.
        If fileList.Count = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_PlsSelectImageMsg"), title)
            Return
        End If

        ResetAllCursorRelatedFunctionsInTab()

        Dim loginDlg As New WebAlbumLoginDialog
        ' The upload dialog performs the login as well as the upload, so it is created before the
        ' loop. Every exit path disposes it.
        Dim uploadDlg As New WebAlbumUploadDialog
        loginDlg.txtLoginName.Text = WebAlbum_LoginName
        loginDlg.chkRememberMe.Checked = WebAlbum_LoginRememberMe
        If WebAlbum_LoginRememberMe Then loginDlg.txtPassword.Text = WebAlbum_LoginPassword
        Do
            ' The loop repeats until the login succeeds. Cancelling the login dialog disposes both
            ' dialogs and ends the method.
            If loginDlg.ShowDialog(Me) <> DialogResult.OK Then
                loginDlg.Dispose()
                uploadDlg.Dispose()
                Return
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The login name is trimmed, but the password is passed exactly as typed.
            Dim loginResult As String = uploadDlg.LoginAlbum(loginDlg.txtLoginName.Text.Trim(), loginDlg.txtPassword.Text)
            Me.Cursor = Cursors.Default
            ' The response is matched by substring. Codes 801 and 802 are tested before the
            ' generic "status=", so any other status counts as a wrong login. A reply with no
            ' "status=" at all, including an empty one, is reported as no connection.
            If loginResult.IndexOf("status=0") >= 0 Then Exit Do
            If loginResult.IndexOf("status=801") >= 0 Then
                WarningMessage(Me, Multilingual.GetResourcesString("ML_Gallery_AccountExpired"), title)
            ElseIf loginResult.IndexOf("status=802") >= 0 Then
                WarningMessage(Me, Multilingual.GetResourcesString("ML_Gallery_AccountSuspended"), title)
            ElseIf loginResult.IndexOf("status=") >= 0 Then
                WarningMessage(Me, "The login name or password is not right.", title)
            Else
                WarningMessage(Me, Multilingual.GetResourcesString("ML_Gallery_CannotConnectInternet"), title)
            End If
        Loop
        ' The remembered name is read back from the upload dialog, not from the text box.
        WebAlbum_LoginName = uploadDlg.LoginName
        WebAlbum_LoginRememberMe = loginDlg.chkRememberMe.Checked
        ' When Remember me is unchecked, the stored password is cleared to an empty string.
        WebAlbum_LoginPassword = IIf(WebAlbum_LoginRememberMe, uploadDlg.Password, "")
        loginDlg.Dispose()

        uploadDlg.SetFilenames(fileList)
        uploadDlg.lsbLogoImage.InitImageList(logoImageFolderName)
        uploadDlg.SetLastAddLogoDir(lastWatermarkImageDirectory)
        ' A Nothing style is not passed on, so the dialog keeps its own default.
        If Not watermarkStyle Is Nothing Then uploadDlg.SetLogoStyle(watermarkStyle)
        uploadDlg.SetLogoIndexName(lastWatermarkImageIndexName)
        uploadDlg.SetAddWatermark(WebUpload_AddWatermark)
        uploadDlg.SetNoCaption(WebUpload_NoCaption)
        uploadDlg.chkAutoRotate.Checked = WebUpload_AutoRotate
        uploadDlg.cobSortCol.SelectedIndex = WebUpload_SortFormat

        ' The dialog's Upload button runs the upload; its choices are kept when it closes.
        uploadDlg.ShowDialog(Me)
        ' The choices are read back however the dialog was closed, and they are read before
        ' Dispose.
        watermarkStyle = uploadDlg.GetLogoStyle()
        lastWatermarkImageIndexName = uploadDlg.GetLogoIndexName()
        lastWatermarkImageDirectory = uploadDlg.GetLastAddLogoDir()
        WebUpload_AddWatermark = uploadDlg.GetAddWatermark()
        WebUpload_NoCaption = uploadDlg.GetNoCaption()
        WebUpload_AutoRotate = uploadDlg.chkAutoRotate.Checked
        WebUpload_SortFormat = uploadDlg.cobSortCol.SelectedIndex
        uploadDlg.Dispose()
    End Sub

#End Region

End Class

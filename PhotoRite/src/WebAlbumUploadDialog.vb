' Logs in to a remote photo gallery over HTTP, shows its albums as a tree and uploads the checked
' photos from a list view into the selected album. The OK button opens a progress dialog, which
' calls UploadCheckedFile; that reads the logo settings on the form's thread and starts a
' background thread running UploadCheckedFile_Action. For each photo the worker writes a resized,
' optionally rotated and watermarked temp copy and posts it. Every request sends the shared cookie
' container that holds the login session. The worker reports through delegates it runs on the
' form's thread with Invoke, and threadCanWork is the stop flag that the dialog's cancel and the
' worker share.
Imports ComLib.Toolkit
Imports ComLib.Arrays
Imports ComLib.Common
Imports ComLib.CustomControl


Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Web




Imports Calrenix.PhotoRite.Toolkit.ImageToolkit
Imports Calrenix.PhotoRite.Toolkit

Partial Public Class WebAlbumUploadDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents chkAutoRotate As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblDiskQuota As System.Windows.Forms.Label
    Friend WithEvents txtAlbumDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtAlbumTitle As System.Windows.Forms.TextBox
    Friend WithEvents chkWatermark As System.Windows.Forms.CheckBox
    Friend WithEvents palWatermark As System.Windows.Forms.Panel
    Friend WithEvents lblDecorate_Logo_YOffsetImg As System.Windows.Forms.Label
    Friend WithEvents lblDecorate_Logo_XOffsetImg As System.Windows.Forms.Label
    Friend WithEvents cobDecorate_Logo_Orientation As System.Windows.Forms.ComboBox
    Friend WithEvents nudDecorate_Logo_YOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDecorate_Logo_XOffset As System.Windows.Forms.NumericUpDown
#End Region

#Region " Member Variable Declaration "
    ''' <summary>
    ''' Albums in the order the gallery listed them. A tree node's ImageIndex and SelectedImageIndex
    ''' are its album's index here, which is how the upload and AfterSelect find the album for the
    ''' selected node.
    ''' </summary>
    Private albumListBoxMatchingArrayList As ArrayList
    ''' <summary>
    ''' Session cookies set by LoginAlbum; the album list, quota and upload requests all send this
    ''' one container, so they work only after a login has filled it.
    ''' </summary>
    Private cookies As CookieContainer

    ''' <summary>
    ''' Joined directly with "temp\", so it has to end in a path separator for the temp folder to
    ''' land inside it.
    ''' </summary>
    Private applicationDir As String

    ''' <summary>
    ''' A new dialog is made for each upload run; the _Action methods drive whichever one is
    ''' current.
    ''' </summary>
    Private dlgProgress As ProgressDialog

    'Added for ComLib
    Private logoStyle As LogoStyle
    ''' <summary>
    ''' Copy of the chosen logo, built in UploadCheckedFile before the worker starts and disposed by
    ''' the worker when it finishes or stops on a server reply.
    ''' </summary>
    Private logoBitmap As Bitmap
    Private lastLogoImageDirectory As String

#End Region

#Region " Delegate Declaration "
    ''' <summary>
    ''' Signatures matching the _Action methods below, so the worker thread can run them on the
    ''' form's thread through Invoke.
    ''' </summary>
    Private Delegate Sub FinishProgress(ByVal str As String, ByVal finish As Boolean)
    Private Delegate Sub UpdateProgressBar(ByVal value As Integer)
    Private Delegate Sub UpdateProgressText(ByVal value As String)
    Private Delegate Sub PopInfoMessage(ByVal value As Integer)
    Private Delegate Sub PopWarningMessage(ByVal value As Integer)
    Private Delegate Sub PopErrorMessage(ByVal value As Integer)
    Private Delegate Sub UpdateQuotaLabel(ByVal value As String)
    Private Delegate Sub GetSystemFree()

    Private Enum ReLoginResponse
        ReLoginOK = 1
        SessionStillHere = 2
        CannotReLogin = 3
        None = 4
    End Enum

    ''' <summary>
    ''' Invoked by the worker and by StopGeneration, so they have to point at the matching _Action
    ''' methods before an upload starts.
    ''' </summary>
    Private FP As FinishProgress
    Private UPB As UpdateProgressBar
    Private UPT As UpdateProgressText
    Private GSF As GetSystemFree

    ''' <summary>
    ''' Shared between the form and the worker: set true when the progress dialog opens, cleared by
    ''' StopGeneration or by the worker itself on failure. The worker reads it once per checked
    ''' photo, so a stop takes effect only between photos.
    ''' </summary>
    Private threadCanWork As Boolean
#End Region

#Region " Delegate Action Declaration "
    ''' <summary>
    ''' Worker thread body. It logs in again, then for each checked item shrinks the photo to the
    ''' album's limit, optionally rotates and watermarks it, saves a temp copy, uploads it and
    ''' deletes it. Each way out sets the bar to 100, finishes the dialog with a message and asks
    ''' for a garbage collection.
    ''' </summary>
    Private Sub UploadCheckedFile_Action()
        Invoke(UPT, New Object() {Multilingual.GetResourcesString("ML_GalleryUpload_Connecting")})

        ' A fresh login renews the session in the cookies; a reply without "status=0" ends the run
        ' before any photo is read.
        Dim fullLoginResult As String = LoginAlbum(LoginName, Password)
        If fullLoginResult.IndexOf("status=0") < 0 Then
            threadCanWork = False
            Invoke(UPB, New Object() {100})
            Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_CannotConnectInternet"), True})
            Invoke(GSF)
            Return
        End If
        ' The album comes from the tree's current selection through the node's SelectedImageIndex;
        ' the OK button is enabled only while a node is selected.
        Dim currAlbum As ComLib.Toolkit.Album = CType(albumListBoxMatchingArrayList.Item(treeAlbumList.SelectedNode.SelectedImageIndex), ComLib.Toolkit.Album)
        Dim maxSize As Integer = CInt(currAlbum.maxsize)
        Dim parentName As String = currAlbum.name
        Dim autoRotate As Boolean = chkAutoRotate.Checked
        ' Counted once, so the percentage below keeps a fixed denominator for the whole run.
        Dim totalSelectedCount As Integer = GetTotalSelectedCnt()

        ' 1-based number of the photo being worked on; advanced only after its upload succeeds.
        Dim i As Integer = 1


        For Each eachItem As ListViewItem In GetListView().Items
            If eachItem.Checked Then
                ' Tested before each photo, so a cancel lets the current upload complete first.
                If threadCanWork = False Then
                    RefreshQuotaRemainText()
                    Invoke(UPB, New Object() {100})
                    Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_GalleryUpload_UploadStopped"), True})
                    Invoke(GSF)
                    Return
                End If

                'Updating the data in ProgressDialog
                Dim filename As String = eachItem.SubItems(5).Text
                ' Temp copy is named after the item's display name only, so two checked photos of
                ' the same name from different folders use the same temp path one after the other.
                Dim tempFileFullPath As String = applicationDir & "temp\" & eachItem.Text

                Dim newcaption As String
                ' Without the no-caption option the caption is the name up to its last dot:
                ' "beach.jpg" gives "beach". A dot at position 0 or no dot at all skips the
                ' assignment.
                If rabNoCaption.Checked Then
                    newcaption = ""
                Else
                    Dim dotIndex As Integer = eachItem.Text.LastIndexOf(".")
                    If dotIndex > 0 Then
                        newcaption = eachItem.Text.Substring(0, dotIndex)
                    End If
                End If

                ' Read before the re-save so the temp copy can carry the photo's own time once
                ' written.
                Dim time As DateTime = File.GetLastWriteTime(filename)

                ' Share of photos started, the current one included: photo 3 of 8 gives
                ' Ceiling(300 / 8) = Ceiling(37.5) = 38.
                Dim currpercent As Integer = CInt(Math.Ceiling(CInt(i) * 100.0R / totalSelectedCount))
                Invoke(UPB, New Object() {currpercent})
                Invoke(UPT, New Object() {Multilingual.GetResourcesString("ML_GalleryUpload_Resizing") + " " & ComLib.Common.GlobalFunction.ShortenedFileDisplayString(filename)})

                'Resize the image

                Dim img As Bitmap = CType(Image.FromFile(filename), Bitmap)
                ' Made from the full-size original before resizing; it is the reference AutoRotate
                ' gets and the source image SaveImageToFile receives with the result.
                Dim previewImage As Bitmap = ImageProcessor.MakeExifBitmap(img)
                ' Shrunk to the album's maxsize, read from its resize_size value.
                img = ImageProcessor.ReSizeImage(img, maxSize, Drawing2D.InterpolationMode.HighQualityBicubic, True)

                If autoRotate Then
                    img = ImageProcessor.AutoRotate(img, previewImage)
                    Try
                        'Add orientation property  
                        Dim propItem As Imaging.PropertyItem = previewImage.GetPropertyItem(274)
                        ' Tag 274 is the EXIF Orientation tag. After rotating, it is rewritten as
                        ' a 2-byte short with value 1, upright, so viewers don't turn the photo a
                        ' second time; a photo without the tag throws on GetPropertyItem and the
                        ' empty Catch leaves it as it is.
                        propItem.Len = 2
                        propItem.Value = BitConverter.GetBytes(1)
                        previewImage.SetPropertyItem(propItem)
                    Catch
                    End Try
                End If

                ' Needs the checkbox and a selected logo; logoBitmap was loaded in
                ' UploadCheckedFile under the same checkbox test. And, unlike AndAlso, evaluates
                ' all three parts.
                If (chkWatermark.Checked And lsbLogoImage.SelectedItems.Count > 0 And lsbLogoImage.SelectedIndex >= 0) Then
                    Dim idata As New ImageData()
                    idata.ImageBitmap = img
                    img = ImageProcessor.Watermark(idata, logoStyle, logoBitmap)
                End If

                ' Both bitmaps are disposed right after the save, before the network call, so
                ' their memory isn't held during the upload.
                GlobalFunction.SaveImageToFile(img, tempFileFullPath, 90, True, previewImage, False)
                img.Dispose()
                previewImage.Dispose()

                ' Gives the temp copy the original's write time, read at the start of this photo.
                File.SetLastWriteTime(tempFileFullPath, time)
                Invoke(UPT, New Object() {Multilingual.GetResourcesString("ML_GalleryUpload_Uploading") + " " & ComLib.Common.GlobalFunction.ShortenedFileDisplayString(filename)})
                ' The target is the album's name, not its title; the reply reuses the login
                ' variable for the status check below.
                fullLoginResult = UploadFileToServer(tempFileFullPath, newcaption, parentName)
                ' The temp copy is removed whether or not the upload worked; a failed delete is
                ' ignored.
                Try
                    File.Delete(tempFileFullPath)
                Catch ex As Exception
                End Try

                ' Any reply without "status=0" ends the run. The codes pick the message: 701 quota
                ' full, 801 account expired, 802 suspended, 803 database error, "Time Out" shown
                ' as no connection, anything else an unknown error; each branch clears the flag,
                ' refreshes the quota and frees the logo.
                If fullLoginResult.IndexOf("status=0") < 0 Then
                    If fullLoginResult.IndexOf("status=701") >= 0 Then
                        'Quota already full
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_GalleryUpload_QuotaFull"), True})
                        Invoke(GSF)
                        If logoBitmap IsNot Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return

                    ElseIf fullLoginResult.IndexOf("status=801") >= 0 Then
                        'Account expired
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_AccountExpired"), True})
                        Invoke(GSF)
                        If logoBitmap IsNot Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return

                    ElseIf fullLoginResult.IndexOf("status=802") >= 0 Then
                        'Account suspended
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_AccountSuspended"), True})
                        Invoke(GSF)
                        If logoBitmap IsNot Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return

                    ElseIf fullLoginResult.IndexOf("status=803") >= 0 Then
                        'DB Error
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_DBError"), True})
                        Invoke(GSF)
                        If logoBitmap IsNot Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return

                    ElseIf fullLoginResult.IndexOf("Time Out") >= 0 Then
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_CannotConnectInternet"), True})
                        Invoke(GSF)
                        If logoBitmap IsNot Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return

                    Else
                        '"Unknown error"
                        threadCanWork = False
                        RefreshQuotaRemainText()
                        Invoke(UPB, New Object() {100})
                        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_Gallery_UploadUnknownError"), True})
                        Invoke(GSF)
                        If Not logoBitmap Is Nothing Then
                            logoBitmap.Dispose()
                        End If
                        Return
                    End If
                End If
                i = i + 1
            End If
        Next
        ' Normal end: the logo is freed and the quota refreshed, so the label shows the space left
        ' after these uploads.
        If Not logoBitmap Is Nothing Then
            logoBitmap.Dispose()
        End If
        RefreshQuotaRemainText()
        Invoke(UPB, New Object() {100})
        Invoke(FP, New Object() {" " & Multilingual.GetResourcesString("ML_GalleryUpload_UploadFinished"), True})
        Invoke(GSF)
    End Sub

    ''' <summary>
    ''' Posts one file as the multipart field "userfile" with the gallery's add-item command. The
    ''' filename argument is really the caption, sent as both userfile_name and caption. auto_rotate
    ''' is "no" since rotation is done locally. The target URL is the GalleryUploadURL app setting,
    ''' or a built-in default when that setting is missing.
    ''' </summary>
    Private Function UploadFileToServer(ByVal filepath As String, ByVal filename As String, ByVal parentName As String) As String
        Dim values As System.Collections.Specialized.NameValueCollection = New System.Collections.Specialized.NameValueCollection()
        Dim name As String = filename
        Dim path As String = filepath
        values("cmd") = "add-item"
        values("protocol_version") = "2.0"
        values("set_albumName") = parentName
        values("userfile_name") = name
        values("caption") = name
        values("auto_rotate") = "no"
        Return HTTPFileUpload.UploadFileEx(path, If(System.Configuration.ConfigurationManager.AppSettings("GalleryUploadURL"), "https://www.photoalbum.example/album_remote.php"), "userfile", "image/pjpeg", values, cookies)
    End Function

    ''' <summary>
    ''' Runs on the form's thread through FP; ends the progress dialog with the given text.
    ''' </summary>
    Private Sub FinishProgress_Action(ByVal str As String, ByVal finish As Boolean)
        dlgProgress.Finish(str, finish)
    End Sub

    ''' <summary>
    ''' Runs on the form's thread through UPB; takes the 0 to 100 value the worker computes.
    ''' </summary>
    Private Sub UpdateProgressBar_Action(ByVal value As Integer)
        dlgProgress.SetProgressValue(value)
    End Sub

    Private Sub UpdateProgressText_Action(ByVal value As String)
        dlgProgress.SetMessage(value)
    End Sub

    ''' <summary>
    ''' The integer is passed to the message box as its decimal text.
    ''' </summary>
    Private Sub PopInfoMessage_Action(ByVal value As Integer)
        GlobalFunction.InformationMessage(Me, CStr(value))
    End Sub

    Private Sub PopWarningMessage_Action(ByVal value As Integer)
        GlobalFunction.WarningMessage(Me, CStr(value))
    End Sub

    Private Sub PopErrorMessage_Action(ByVal value As Integer)
        GlobalFunction.ErrorMessage(Me, CStr(value))
    End Sub

    ''' <summary>
    ''' Runs on the form's thread; RefreshQuotaRemainText calls it through Invoke, since a label may
    ''' only be set on that thread.
    ''' </summary>
    Private Sub UpdateQuotaLabel_Action(ByVal value As String)
        lblDiskQuota.Text = value
    End Sub

    ''' <summary>
    ''' Runs through GSF at the end of each upload run.
    ''' </summary>
    Private Sub GetSystemFree_Action()
        Call SystemFree()
    End Sub

#End Region

#Region " Methods Regarding ProgressDialog "
    ''' <summary>
    ''' Cancel callback from the progress dialog. It only shows a message and clears the flag; the
    ''' worker stops at its next photo.
    ''' </summary>
    Private Sub StopGeneration()
        Invoke(UPT, New Object() {Multilingual.GetResourcesString("ML_GalleryUpload_Canceling")})
        threadCanWork = False
    End Sub

    ''' <summary>
    ''' Sets the flag before the dialog exists, so the worker never sees a stale stop from an
    ''' earlier run; ShowDialog blocks until the dialog closes.
    ''' </summary>
    Public Sub CallProgressDialogStartAction()
        threadCanWork = True
        dlgProgress = New ProgressDialog()
        dlgProgress.Text = Multilingual.GetResourcesString("ML_GalleryUpload_ProgressTitle")
        Dim startAction As ProgressDialog.StartWorking = New ProgressDialog.StartWorking(AddressOf UploadCheckedFile)
        Dim stopAction As ProgressDialog.StopWorking = New ProgressDialog.StopWorking(AddressOf StopGeneration)
        dlgProgress.SetCallBack(startAction, stopAction)
        dlgProgress.ShowDialog(Me)
    End Sub
#End Region

#Region " Methods Regarding ComLib "
    ''' <summary>
    ''' Number of checked items, the denominator of the worker's progress percentage.
    ''' </summary>
    Private Function GetTotalSelectedCnt() As Integer
        Dim cnt As Integer = 0
        For Each eachItem As ListViewItem In GetListView().Items
            If eachItem.Checked Then
                cnt = cnt + 1
            End If
        Next
        Return cnt
    End Function

    ''' <summary>
    ''' One-shot recount: the timer is started on load and on each ItemCheck and stops itself after
    ''' one count, so a burst of check changes gives a single recount once the checks have settled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim cnt As Integer = 0
        For Each eachItem As ListViewItem In GetListView().Items
            If eachItem.Checked Then
                cnt = cnt + 1
            End If
        Next
        UpdateTotalCheckedNum(cnt)
        Timer1.Stop()
    End Sub

    Private Sub chkWatermark_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWatermark.CheckedChanged
        palWatermark.Enabled = chkWatermark.Checked
    End Sub

    ''' <summary>
    ''' Lets the user add one logo image; the folder picked is remembered as the start folder for
    ''' the next browse.
    ''' </summary>
    Private Sub btnDecorate_Logo_BrowseImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDecorate_Logo_BrowseImage.Click
        dlgAddFile.Multiselect = False
        dlgAddFile.Filter = Multilingual.GetResourcesString("ML_Image_LogoFileFilter")
        dlgAddFile.InitialDirectory = Me.lastLogoImageDirectory
        dlgAddFile.CheckFileExists = True
        If dlgAddFile.ShowDialog <> DialogResult.OK Then
            Return
        End If

        If dlgAddFile.FileNames.Length = 1 Then
            'Add a logo file
            Try
                ' A path the directory can't be taken from is reported as an invalid image, and
                ' nothing is added.
                Me.lastLogoImageDirectory = Path.GetDirectoryName(dlgAddFile.FileName)
            Catch
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddLogo_InvalidImage") & "!", Multilingual.GetResourcesString("ML_AddLogo_Title"))
                Return
            End Try
            ' AddImage returns False for a file the list won't take, which is reported the same
            ' way.
            If Not lsbLogoImage.AddImage(dlgAddFile.FileName, True) Then
                GlobalFunction.WarningMessage(Me, Multilingual.GetResourcesString("ML_AddLogo_InvalidImage") & "!", Multilingual.GetResourcesString("ML_AddLogo_Title"))
                Return
            End If
        End If
    End Sub


    ''' <summary>
    ''' Picks the offset icons by position: positions 2, 5 and 8 use X icon 1, the rest X icon 0;
    ''' positions 6, 7 and 8 use Y icon 3, the rest Y icon 2. Other indexes leave the icons
    ''' unchanged.
    ''' </summary>
    Private Sub cobDecorate_Logo_Position_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobDecorate_Logo_Position.SelectedIndexChanged
        Select Case cobDecorate_Logo_Position.SelectedIndex
            Case 0, 1, 3, 4
                lblDecorate_Logo_XOffsetImg.ImageIndex = 0
                lblDecorate_Logo_YOffsetImg.ImageIndex = 2
            Case 2, 5
                lblDecorate_Logo_XOffsetImg.ImageIndex = 1
                lblDecorate_Logo_YOffsetImg.ImageIndex = 2
            Case 6, 7
                lblDecorate_Logo_XOffsetImg.ImageIndex = 0
                lblDecorate_Logo_YOffsetImg.ImageIndex = 3
            Case 8
                lblDecorate_Logo_XOffsetImg.ImageIndex = 1
                lblDecorate_Logo_YOffsetImg.ImageIndex = 3
        End Select
    End Sub

    ''' <summary>
    ''' Copies the controls into logoStyle; offsets are kept as tenths, so a numeric value of 1.5
    ''' becomes 15.
    ''' </summary>
    Private Sub UpdateLogoStyleData()
        logoStyle.transparency = CInt(nudDecorate_Logo_Transparency.Value)
        logoStyle.scalePercentage = CInt(nudDecorate_Logo_ScaleFactor_Percentage.Value)
        logoStyle.position = cobDecorate_Logo_Position.SelectedIndex
        logoStyle.orientation = cobDecorate_Logo_Orientation.SelectedIndex
        logoStyle.xOffset = CInt(nudDecorate_Logo_XOffset.Value * 10)
        logoStyle.yOffset = CInt(nudDecorate_Logo_YOffset.Value * 10)
    End Sub

    Public Function GetLogoStyle() As LogoStyle
        UpdateLogoStyleData()
        Return logoStyle
    End Function

    ''' <summary>
    ''' Position and orientation are applied only within 0 to 8, so an out-of-range value leaves the
    ''' combo box as it was; if the box has fewer items and the assignment throws, the first item is
    ''' chosen.
    ''' </summary>
    Public Sub SetLogoStyle(ByVal logoStyle As LogoStyle)
        Me.logoStyle = logoStyle
        Try
            If logoStyle.position >= 0 And logoStyle.position <= 8 Then cobDecorate_Logo_Position.SelectedIndex = CInt(logoStyle.position)
        Catch ex As Exception
            cobDecorate_Logo_Position.SelectedIndex = 0
        End Try
        Try
            If logoStyle.orientation >= 0 And logoStyle.orientation <= 8 Then cobDecorate_Logo_Orientation.SelectedIndex = CInt(logoStyle.orientation)
        Catch ex As Exception
            cobDecorate_Logo_Orientation.SelectedIndex = 0
        End Try

        'Transparency (NumericUpDown);
        nudDecorate_Logo_Transparency.Value = logoStyle.transparency
        nudDecorate_Logo_ScaleFactor_Percentage.Value = logoStyle.scalePercentage
        ' Reverses the tenths of UpdateLogoStyleData: 15 becomes 1.5. A NumericUpDown throws for a
        ' value outside its Minimum and Maximum.
        nudDecorate_Logo_XOffset.Value = CDec(logoStyle.xOffset / 10)

        nudDecorate_Logo_YOffset.Value = CDec(logoStyle.yOffset / 10)
    End Sub

    ''' <summary>
    ''' Text of the selected logo entry, or vbNullString when none is selected.
    ''' </summary>
    Public Function GetLogoIndexName() As String
        If lsbLogoImage.SelectedIndex >= 0 Then
            Return CStr(lsbLogoImage.Items(lsbLogoImage.SelectedIndex))
        Else
            GetLogoIndexName = vbNullString
        End If
    End Function

    ''' <summary>
    ''' Selects the logo by its text; an unknown name selects the first entry, and Nothing leaves
    ''' the selection alone.
    ''' </summary>
    Public Sub SetLogoIndexName(ByVal name As String)
        If name Is Nothing Then Return
        Dim i As Integer = lsbLogoImage.Items.IndexOf(name)
        If i >= 0 Then
            lsbLogoImage.SelectedIndex = i
        Else
            If lsbLogoImage.Items.Count > 0 Then lsbLogoImage.SelectedIndex = 0
        End If
    End Sub

    Public Function GetLastAddLogoDir() As String
        Return lastLogoImageDirectory
    End Function

    Public Sub SetLastAddLogoDir(ByVal dirname As String)
        lastLogoImageDirectory = dirname
    End Sub

    Public Function GetAddWatermark() As Boolean
        Return chkWatermark.Checked
    End Function

    Public Sub SetAddWatermark(ByVal check As Boolean)
        chkWatermark.Checked = check
    End Sub

    Public Function GetNoCaption() As Boolean
        Return rabNoCaption.Checked
    End Function

    ''' <summary>
    ''' Keeps the two caption radio buttons opposite each other.
    ''' </summary>
    Public Sub SetNoCaption(ByVal check As Boolean)
        rabNoCaption.Checked = check
        rabFilenameCaption.Checked = Not check

    End Sub


#End Region

#Region " TreeView List "
    ''' <summary>
    ''' Shows the selected album's title, summary and size limit; a maxsize of 0 is shown as
    ''' unlimited.
    ''' </summary>
    Private Sub treeAlbumList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeAlbumList.AfterSelect
        Dim selectIndex As Integer = treeAlbumList.SelectedNode.SelectedImageIndex
        If selectIndex >= 0 And albumListBoxMatchingArrayList.Count > 0 Then

            Me.txtAlbumTitle.Text = CType(albumListBoxMatchingArrayList(selectIndex), ComLib.Toolkit.Album).title
            Me.txtAlbumDescription.Text = CType(albumListBoxMatchingArrayList(selectIndex), ComLib.Toolkit.Album).summary
            Dim maxSize As Integer = CInt(CType(albumListBoxMatchingArrayList(selectIndex), ComLib.Toolkit.Album).maxsize)

            If maxSize = 0 Then
                lblMaxPhotoSize.Text = Multilingual.GetResourcesString("ML_Gallery_SizeUnlimited")
            Else
                lblMaxPhotoSize.Text = maxSize.ToString & " pixels"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Depth-first search for the node whose SelectedImageIndex equals i; each album has its own
    ''' index, so at most one node matches.
    ''' </summary>
    Private Sub SelectTreeNode(ByVal parentnode As TreeNode, ByVal i As Integer)
        For Each eachnode As TreeNode In parentnode.Nodes
            If eachnode.SelectedImageIndex = i Then
                treeAlbumList.SelectedNode = eachnode
                eachnode.EnsureVisible()
                Return
            Else
                SelectTreeNode(eachnode, i)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The selection is cleared before the nodes, and Begin/EndUpdate makes the tree redraw once;
    ''' Finally ensures EndUpdate runs even if clearing throws.
    ''' </summary>
    Private Sub SmartClearNodes(ByVal tree As TreeView)
        tree.BeginUpdate()
        Try
            tree.SelectedNode = Nothing
            tree.Nodes.Clear()
        Finally
            tree.EndUpdate()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Removes the selected logo through DelImage and from the list, then selects the first
    ''' remaining entry. Any error, including having no selection, is swallowed.
    ''' </summary>
    Private Sub meiDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Try
            lsbLogoImage.DelImage(lsbLogoImage.SelectedIndex)
            lsbLogoImage.Items.Remove(lsbLogoImage.SelectedItem)
            If lsbLogoImage.Items.Count > 0 Then lsbLogoImage.SelectedIndex = 0
            If lsbLogoImage.Items.Count = 0 Then
            End If
        Catch
        End Try
    End Sub

#Region " Login, Album List and Upload "
    ''' <summary>
    ''' Column comparer whose SortColumn follows cobSortCol.
    ''' </summary>
    Private fileSorter As New ListViewSorter

    ''' <summary>
    ''' Kept from the last LoginAlbum so the worker can log in again when an upload starts.
    ''' </summary>
    Public Property LoginName() As String
    Public Property Password() As String

    ''' <summary>
    ''' Logs in to the gallery. The session lands in the cookies that the album list, the quota
    ''' and the uploads send. Returns the server's reply; it holds "status=0" when the login
    ''' was accepted. Touches no control, so the upload thread may call it.
    ''' </summary>
    Public Function LoginAlbum(ByVal name As String, ByVal pwd As String) As String
        LoginName = name
        Password = pwd
        ' Name and password are URL-encoded so an "&" or "=" in them can't split the form body.
        Return GlobalFunction.HTTP_POST_Request("cmd=login&protocol_version=2.0&uname=" & WebUtility.UrlEncode(name) & "&password=" & WebUtility.UrlEncode(pwd), cookies)
    End Function

    ''' <summary>
    ''' Lists the photos to upload, all checked. Columns follow ListViewSorter's order: name,
    ''' size, dimensions, date, then the original position and the full path (SubItems(5)).
    ''' </summary>
    Public Sub SetFilenames(ByVal fileList As ArrayList)
        lsvFile.BeginUpdate()
        For Each filename As String In fileList
            Dim item As New ListViewItem(Path.GetFileName(filename))
            ' Size rounded to whole KB with CInt, which rounds halves to even: 1536 bytes is 1.5,
            ' shown as "2 KB".
            item.SubItems.Add(CStr(CInt(New FileInfo(filename).Length / 1024)) & " KB")
            Dim dimension As String = ""
            ' A file that won't open as an image keeps an empty dimension; Using releases the file
            ' at once.
            Try
                Using img As Image = Image.FromFile(filename)
                    dimension = img.Width & "x" & img.Height
                End Using
            Catch
            End Try
            item.SubItems.Add(dimension)
            item.SubItems.Add(File.GetLastWriteTime(filename).ToString())
            ' 1-based position at the time it was added, so sorting on this column brings back the
            ' order the files were given in.
            item.SubItems.Add(CStr(lsvFile.Items.Count + 1))
            item.SubItems.Add(filename)
            item.Checked = True
            lsvFile.Items.Add(item)
        Next
        lsvFile.EndUpdate()
    End Sub

    Public Function GetListView() As ListView
        Return lsvFile
    End Function

    ''' <summary>
    ''' The album list and quota both use the session in the cookies; starting the timer shows the
    ''' first checked count.
    ''' </summary>
    Private Sub WebAlbumUploadDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadAlbumList()
        RefreshQuotaRemainText()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Fills the album tree from the gallery. Each node's SelectedImageIndex is its album's
    ''' position in albumListBoxMatchingArrayList; the first album is selected.
    ''' </summary>
    Private Sub LoadAlbumList()
        ' The reply is parsed into key=value pairs: album_count gives N, then album.name.1 to
        ' album.name.N and so on.
        Dim reply As Specialized.NameValueCollection = ReplyValues(GlobalFunction.HTTP_POST_Request("cmd=fetch-albums-prune&protocol_version=2.0", cookies))
        SmartClearNodes(treeAlbumList)
        albumListBoxMatchingArrayList.Clear()
        Dim nodes As New Hashtable
        Dim i As Integer
        ' Val of a missing or non-numeric count is 0, so no album is added.
        For i = 1 To CInt(Val(reply("album_count")))
            Dim currAlbum As New ComLib.Toolkit.Album
            currAlbum.name = reply("album.name." & i)
            currAlbum.title = reply("album.title." & i)
            currAlbum.summary = reply("album.summary." & i)
            currAlbum.parent = reply("album.parent." & i)
            currAlbum.maxsize = CStr(Val(reply("album.resize_size." & i)))
            ' Shows the title, or the name when the title is empty.
            Dim node As New TreeNode(IIf(currAlbum.title = "", currAlbum.name, currAlbum.title))
            ' ArrayList.Add returns the new index, which becomes both image indexes and ties the
            ' node to its album.
            node.ImageIndex = albumListBoxMatchingArrayList.Add(currAlbum)
            node.SelectedImageIndex = node.ImageIndex
            nodes(currAlbum.name) = node
        Next
        ' A second pass, since a parent may be listed after its child; an album with no parent, or
        ' a parent not in the list, becomes a root.
        For Each currAlbum As ComLib.Toolkit.Album In albumListBoxMatchingArrayList
            Dim node As TreeNode = nodes(currAlbum.name)
            If currAlbum.parent IsNot Nothing AndAlso nodes.ContainsKey(currAlbum.parent) Then
                Dim parentNode As TreeNode = nodes(currAlbum.parent)
                parentNode.Nodes.Add(node)
                ' Level is the parent's level plus one, and the album joins the parent's
                ' childAlbumList.
                currAlbum.level = CType(albumListBoxMatchingArrayList(parentNode.SelectedImageIndex), ComLib.Toolkit.Album).level + 1
                CType(albumListBoxMatchingArrayList(parentNode.SelectedImageIndex), ComLib.Toolkit.Album).childAlbumList.Add(currAlbum)
            Else
                treeAlbumList.Nodes.Add(node)
            End If
        Next
        treeAlbumList.ExpandAll()
        If treeAlbumList.Nodes.Count > 0 Then treeAlbumList.SelectedNode = treeAlbumList.Nodes(0)
        ' Without any album the OK button stays off, since the upload reads the selected node.
        btnTabLCOK.Enabled = treeAlbumList.Nodes.Count > 0
    End Sub

    ''' <summary>
    ''' Asks the gallery for the account's space and shows what is left. Called from the upload
    ''' thread too, so the label is set on the form's thread.
    ''' </summary>
    Private Sub RefreshQuotaRemainText()
        ' Quota values are divided by 1048576 to give MB: a total of 5242880 shows as 5.0. Used
        ' space above the total is clamped to 0 left, and a failed status clears the label.
        Dim reply As Specialized.NameValueCollection = ReplyValues(GlobalFunction.HTTP_POST_Request("cmd=fetch-quota&protocol_version=2.0", cookies))
        Dim text As String = ""
        If reply("status") = "0" Then
            Dim total As Double = Val(reply("quota_total")) / 1048576
            Dim left As Double = Math.Max(0, total - Val(reply("quota_used")) / 1048576)
            text = "Space left: " & left.ToString("0.0") & " MB of " & total.ToString("0.0") & " MB"
        End If
        Invoke(New UpdateQuotaLabel(AddressOf UpdateQuotaLabel_Action), New Object() {text})
    End Sub

    ''' <summary>
    ''' Splits on CR and LF; the empty piece between a CR and LF is skipped because the key must be
    ''' at least one character. Only the first "=" splits, so "a=b=c" gives a with value "b=c", and
    ''' a later duplicate key overwrites an earlier one.
    ''' </summary>
    Private Shared Function ReplyValues(ByVal reply As String) As Specialized.NameValueCollection
        Dim values As New Specialized.NameValueCollection
        For Each line As String In reply.Split(New Char() {ControlChars.Cr, ControlChars.Lf})
            Dim eq As Integer = line.IndexOf("=")
            If eq > 0 Then values(line.Substring(0, eq)) = line.Substring(eq + 1)
        Next
        Return values
    End Function

    Private Sub UpdateTotalCheckedNum(ByVal cnt As Integer)
        lblTotalChecked.Text = cnt & " of " & GetListView().Items.Count & " photos checked for upload"
        ' Uploading needs at least one checked photo and a selected album.
        btnTabLCOK.Enabled = cnt > 0 And treeAlbumList.SelectedNode IsNot Nothing
    End Sub

    ''' <summary>
    ''' The check changes after ItemCheck is raised, so the count is taken by the timer.
    ''' </summary>
    Private Sub lsvFile_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lsvFile.ItemCheck
        ' Starting the timer again while it runs just resets its wait, so the count is taken once
        ' the checks settle.
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The dialog stays open while and after the photos go up, so its quota text shows what
    ''' is left and more photos may follow.
    ''' </summary>
    Private Sub btnTabLCOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTabLCOK.Click
        CallProgressDialogStartAction()
    End Sub

    ''' <summary>
    ''' The combo box index is used as the column number; sorting is turned on only after the first
    ''' choice.
    ''' </summary>
    Private Sub cobSortCol_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cobSortCol.SelectedIndexChanged
        If cobSortCol.SelectedIndex < 0 Then Return
        fileSorter.SortColumn = cobSortCol.SelectedIndex
        fileSorter.EnableSorter = True
        lsvFile.Sort()
    End Sub

    ''' <summary>
    ''' Started by the progress dialog once it shows: takes the logo settings and starts the
    ''' upload thread.
    ''' </summary>
    Private Sub UploadCheckedFile()
        ' Settings are read on the form's thread before the worker starts, since the worker only
        ' reads logoStyle and logoBitmap.
        UpdateLogoStyleData()
        logoBitmap = Nothing
        If chkWatermark.Checked And lsbLogoImage.SelectedIndex >= 0 Then
            ' Read through a stream: the list's path is written with backslashes, which only
            ' file streams take on every system.
            Using stream As New MemoryStream(File.ReadAllBytes(lsbLogoImage.GetImagePath(lsbLogoImage.SelectedIndex))), logo As New Bitmap(stream)
                ' The copy is detached from the stream, which is disposed at End Using; a Bitmap
                ' made from a stream needs that stream kept open.
                logoBitmap = New Bitmap(logo)
            End Using
        End If
        ' CreateDirectory does nothing when the folder already exists.
        Directory.CreateDirectory(applicationDir & "temp")
        Dim worker As New Thread(AddressOf UploadCheckedFile_Action)
        ' A background thread doesn't keep the process alive if the application closes mid-upload.
        worker.IsBackground = True
        worker.Start()
    End Sub

    ''' <summary>
    ''' Forces a collection and waits for finalizers so memory from the run's bitmaps is given back.
    ''' </summary>
    Private Sub SystemFree()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub
#End Region

End Class

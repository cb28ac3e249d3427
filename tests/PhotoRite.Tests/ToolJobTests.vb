Imports System.IO
Imports System.Reflection
Imports DesktopWallpaper

''' <summary>
''' The jobs of the Tools menu and the large toolbar's tools and sharing menus, run on the photos
''' of the main window's list; the files they write and the list are read back.
''' </summary>
Public Class ToolJobTests
    Inherits MainWindowFixture

    ''' <summary>
    ''' Opens grey photos of the sizes given, one after another, and selects them all.
    ''' </summary>
    Private Function OpenAll(ByVal ParamArray sizes As Size()) As String()
        ' The bound sizes.Length - 1 gives one slot per size.
        Dim files(sizes.Length - 1) As String
        For i As Integer = 0 To sizes.Length - 1
            ' Files are named photo0.jpg, photo1.jpg and so on in the fixture's folder, each grey
            ' with a black top-left quarter.
            files(i) = MakePhoto(dir, "photo" & i & ".jpg", sizes(i).Width, sizes(i).Height, Color.Gray)
        Next
        Assert.True(MainWindowTests.OpenPhotos(form, files))
        ' Selecting every entry makes the batch tools act on all the opened photos.
        form.meiEdit_SelectAll.PerformClick()
        Return files
    End Function

    ''' <summary>
    ''' The list's dimension column, one entry a photo.
    ''' </summary>
    Private Function Dimensions() As String()
        ' The third column holds the size as "WIDTHxHEIGHT", e.g. "640x320".
        Return form.lsvImageFile.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems(2).Text).ToArray()
    End Function

    <Fact>
    Public Sub BatchResizeAndRotateRewriteThePhotosAndTheirListEntries()
        Dim files() As String = OpenAll(New Size(200, 100), New Size(100, 200))
        ' The handler is queued before the click because the dialog is modal: PerformClick does
        ' not return until it closes, and the timer fires inside its message loop.
        WhenShown("BatchResizeDialog", Sub(f)
                                           Dim dlg As BatchResizeDialog = CType(f, BatchResizeDialog)
                                           ' The expected results match fitting into 640 by 480
                                           ' with the aspect kept: 200x100 scaled by 3.2 gives
                                           ' 640x320, and 100x200 scaled by 2.4 gives 240x480.
                                           dlg.WidthIndex = 0
                                           dlg.HeightIndex = 0
                                           dlg.FitToDimension = True
                                           ' Without another output folder the photos are
                                           ' rewritten in place, so files(0) itself is read back.
                                           dlg.AnotherOutputDir = False
                                           dlg.btnOK.PerformClick()
                                       End Sub)
        form.meiTools_Resize.PerformClick()
        ' Load reads the bytes, so no lock on the file is left to block the rotate that follows.
        Assert.Equal(New Size(640, 320), Load(files(0)).Size)
        Assert.Equal({"640x320", "240x480"}, Dimensions())

        WhenShown("BatchRotateFlipDialog", Sub(f)
                                               Dim dlg As BatchRotateFlipDialog = CType(f, BatchRotateFlipDialog)
                                               ' Rotating clockwise turns 640x320 into 320x640 and
                                               ' moves the black top-left quarter (x 0–159, y 0–79)
                                               ' to the top-right, x 240–319 and y 0–159, so (300,
                                               ' 20) must be black.
                                               dlg.rab90CW.Checked = True
                                               dlg.AnotherOutputDir = False
                                               dlg.btnOK.PerformClick()
                                           End Sub)
        form.meiToolsLarge_RotateFlip.PerformClick()
        Using turned As Bitmap = Load(files(0))
            Assert.Equal(New Size(320, 640), turned.Size)
            Assert.True(IsColour(turned.GetPixel(300, 20), Color.Black))
        End Using
        ' The list entries must follow the rewrite, so the second photo's 240x480 becomes 480x240.
        Assert.Equal({"320x640", "480x240"}, Dimensions())
    End Sub

    <Fact>
    Public Sub BatchRenameRenamesTheFilesAndTheirListEntries()
        Dim files() As String = OpenAll(New Size(40, 30), New Size(40, 30))
        WhenShown("FileRenamingDialog", Sub(f)
                                            Dim dlg As FileRenamingDialog = CType(f, FileRenamingDialog)
                                            ' A prefix with two-digit numbering from 1 and no
                                            ' suffix gives Trip_01.jpg and Trip_02.jpg, with the
                                            ' extension kept.
                                            dlg.NeedPrefix = True
                                            dlg.Prefix = "Trip_"
                                            dlg.NeedSuffix = False
                                            dlg.NeedNumbering = True
                                            dlg.DigitNum = 2
                                            dlg.StartValue = 1
                                            dlg.Ordering = 0
                                            dlg.btnOK.PerformClick()
                                        End Sub)
        form.meiTools_Rename.PerformClick()
        Dim renamed() As String = {Path.Combine(dir, "Trip_01.jpg"), Path.Combine(dir, "Trip_02.jpg")}
        Assert.True(File.Exists(renamed(0)) And File.Exists(renamed(1)))
        ' The old names must be gone, which shows the files were renamed rather than copied.
        Assert.False(File.Exists(files(0)) Or File.Exists(files(1)))
        Assert.Equal({"Trip_01.jpg", "Trip_02.jpg"}, form.lsvImageFile.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray())
        ' The list keeps the program's own spelling of the path (a backslash before the name).
        For Each item As ComLib.Toolkit.MyListViewItem In form.lsvImageFile.Items
            Assert.True(File.Exists(item.ImageFilePath), item.ImageFilePath)
        Next
    End Sub

    <Fact>
    Public Sub BatchDateStampAndWatermarkAreDrawnOnThePhotos()
        Dim files() As String = OpenAll(New Size(300, 200), New Size(300, 200))
        WhenShown("AddDateDialog", Sub(f)
                                       Dim dlg As AddDateDialog = CType(f, AddDateDialog)
                                       ' A fixed date with the time left off keeps the drawn text
                                       ' the same on each run.
                                       dlg.DateCheckIndex = True
                                       dlg.TimeCheckIndex = False
                                       dlg.ColorIndex = Color.Yellow
                                       dlg.DateIndex = #1/1/2010#
                                       dlg.ApplyAll = True
                                       dlg.AnotherOutputDir = False
                                       dlg.btnOK.PerformClick()
                                   End Sub)
        form.meiTools_AddDate.PerformClick()
        For Each file As String In files
            Using photo As Bitmap = Load(file)
                Dim stamped As Integer = 0
                ' The stamp is sought in the lower part of the 300x200 photo (x 100–299, y
                ' 150–199); more than 20 yellow pixels count as drawn.
                For y As Integer = 150 To 199
                    For x As Integer = 100 To 299
                        If IsColour(photo.GetPixel(x, y), Color.Yellow) Then stamped += 1
                    Next
                Next
                Assert.True(stamped > 20, file & ": " & stamped)
                ' The grey centre shows the stamp was drawn only in that region.
                Assert.True(IsColour(photo.GetPixel(150, 100), Color.Gray))
            End Using
        Next

        ' The logo is kept in its own folder, so it is not among the photos being processed.
        Dim logoDir As String = NewFolder()
        Using logo As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(logo)
            g.Clear(Color.Lime)
            logo.Save(Path.Combine(logoDir, "logo.png"), Imaging.ImageFormat.Png)
        End Using
        WhenShown("BatchWatermarkDialog", Sub(f)
                                              Dim dlg As BatchWatermarkDialog = CType(f, BatchWatermarkDialog)
                                              dlg.ImageDir = logoDir
                                              dlg.FileName = "logo.png"
                                              ' The asserted pixels expect the 40x20 lime logo in
                                              ' the bottom-right corner, covering x 260–299 and y
                                              ' 180–199, so (280, 190) is lime and the centre
                                              ' stays grey.
                                              dlg.ScaleIndex = 100
                                              dlg.TransparencyIndex = 100
                                              dlg.OrientationIndex = 0
                                              dlg.PositionIndex = 8
                                              dlg.OffsetXIndex = 0
                                              dlg.OffsetYIndex = 0
                                              dlg.AnotherOutputDir = False
                                              dlg.btnOK.PerformClick()
                                          End Sub)
        form.meiTools_watermark.PerformClick()
        For Each file As String In files
            Using photo As Bitmap = Load(file)
                Assert.True(IsColour(photo.GetPixel(280, 190), Color.Lime))
                Assert.True(IsColour(photo.GetPixel(150, 100), Color.Gray))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub WallpaperIsTheDisplayedPhotoAsEdited()
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "wall.jpg", 200, 100, Color.Orange)))
        ' The wallpaper must take the rotated image, 100x200, not the 200x100 file on disk.
        form.meiAdj_Rotate90CW.PerformClick()
        WhenShown("WallpaperDialog", Sub(f)
                                         CType(f, WallpaperDialog).rabCenter.Checked = True
                                         CType(f, WallpaperDialog).btnOK.PerformClick()
                                     End Sub)
        form.meiTools_Wallpaper.PerformClick()
        Assert.Equal(WallpaperStyle.Centered, Desktop.Style)
        Using wallpaper As Bitmap = Load(Desktop.Wallpaper)
            ' Centred placement puts the image at half the leftover space. On a 1920x1080
            ' wallpaper that is left 910 and top 440. After rotation the black mark spans x 75–99
            ' and y 0–49, so (90, 10) is black and (10, 10) is orange.
            Dim left As Integer = (wallpaper.Width - 100) \ 2, top As Integer = (wallpaper.Height - 200) \ 2
            Assert.True(IsColour(wallpaper.GetPixel(left + 50, top + 100), Color.Orange))
            Assert.True(IsColour(wallpaper.GetPixel(left + 90, top + 10), Color.Black))
            Assert.True(IsColour(wallpaper.GetPixel(left + 10, top + 10), Color.Orange))
        End Using
    End Sub

    <Fact>
    Public Sub WebAlbumIsExportedForTheSelectedPhotos()
        OpenAll(New Size(1000, 500), New Size(300, 600))
        Dim export As String = Path.Combine(dir, "album")
        WhenShown("WebAlbumDialog", Sub(f)
                                        Dim dlg As WebAlbumDialog = CType(f, WebAlbumDialog)
                                        dlg.Title = "Trip"
                                        dlg.ExportDir = export
                                        dlg.Bg = -1
                                        dlg.ImageSize = 0
                                        dlg.btnOK.PerformClick()
                                    End Sub)
        form.meiSharingLarge_WebAlbum.PerformClick()
        Dim index As String = File.ReadAllText(Path.Combine(export, "index.html"))
        ' Pages are numbered from 1, so the second photo links to page2.html; its thumbnail
        ' carries the page number, and the alt text is the source name.
        Assert.Contains("<a href=""page2.html""><img src=""thumbnails/photo2.jpg"" alt=""photo1.jpg"">", index)
        Assert.True(File.Exists(Path.Combine(export, "page2.html")))
        ' Exported images are numbered from 1 rather than named after their source.
        ' images/photo1.jpg is therefore the 1000x500 photo0.jpg scaled to 640x320.
        Assert.Equal(New Size(640, 320), Load(Path.Combine(export, "images", "photo1.jpg")).Size)
    End Sub

    ''' <summary>
    ''' Presses Print and Close on the next print dialog and runs the menu item; the PDF printed.
    ''' </summary>
    Private Shared Function Print(ByVal item As MenuItem) As String
        ' Only PDFs written after this moment count, so output from earlier tests is not picked
        ' up.
        Dim started As Date = Date.Now
        WhenShown("PrintPhotoDialog", Sub(f)
                                          CType(f, PrintPhotoDialog).btnPrint.PerformClick()
                                          ' Close is pressed after Print inside the same tick,
                                          ' which ends the modal dialog and lets the menu click
                                          ' return.
                                          CType(f, PrintPhotoDialog).btnClose.PerformClick()
                                      End Sub)
        item.PerformClick()
        Return PrintPhotoDialogTests.PrintedSince(started)
    End Function

    <Fact>
    Public Sub PrintPhotosGivesAPageEachAndTheIndexOnePageWithTheirNames()
        OpenAll(New Size(800, 600), New Size(600, 800))
        ' Each of the two photos takes a page of its own.
        Assert.Equal(2, PrintPhotoDialogTests.PageCount(Print(form.meiFile_Print)))
        Dim index As String = Print(form.meiSharingLarge_PrintIndex)
        Assert.Equal(1, PrintPhotoDialogTests.PageCount(index))
        ' pdftotext writes the text to standard output when given "-"; the path is quoted in case
        ' it holds spaces.
        Dim text As String = PrintPhotoDialogTests.Run("pdftotext", """" & index & """ -")
        Assert.Contains("photo0.jpg", text)
        Assert.Contains("photo1.jpg", text)
    End Sub

    <Fact>
    Public Sub ThumbnailIndexSheetIsSavedAndOpenedInTheList()
        OpenAll(New Size(320, 240), New Size(240, 320))
        Dim sheets As String = Path.Combine(dir, "sheets")
        WhenShown("IndexImageDialog", Sub(f)
                                          Dim dlg As IndexImageDialog = CType(f, IndexImageDialog)
                                          dlg.OutputDir = sheets
                                          ' With the prefix "Sheet", the first sheet is expected
                                          ' as Sheet1.jpg.
                                          dlg.FilenamePrefix = "Sheet"
                                          dlg.ImageSize = 0
                                          dlg.PortraitOrientation = True
                                          dlg.btnOK.PerformClick()
                                      End Sub)
        ' Yes answers the question shown after saving; the assertions below expect the sheet to be
        ' added to the list and shown.
        AnswerMessageBox(DialogResult.Yes)
        form.meiSharingLarge_ThumbnailIndex.PerformClick()
        Assert.True(File.Exists(Path.Combine(sheets, "Sheet1.jpg")))
        ' The list holds the two photos plus the sheet.
        Assert.Equal(3, form.lsvImageFile.Items.Count)
        Assert.Equal("Sheet1.jpg", form.lsvImageFile.SelectedItems.Cast(Of ListViewItem)().Single().Text)
        ' Portrait orientation is expected to give a 480x640 sheet.
        Assert.Equal(New Size(480, 640), MainWindowEditTests.Displayed(form).Size)
    End Sub

    <Fact>
    Public Sub PhotosOfANewCardAreCopiedToTheChosenFolderAndOpened()
        Dim card As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(card, "DCIM"))
        ' One photo lies under DCIM and one at the card's root, while the text file is not a
        ' photo; exactly two copies are expected.
        Dim photos() As String = {MakePhoto(card, "DCIM/a.jpg", 40, 30, Color.Red), MakePhoto(card, "b.jpg", 40, 30, Color.Blue)}
        File.WriteAllText(Path.Combine(card, "notes.txt"), "not a photo")
        Dim copies As String = NewFolder()
        WhenShown("NewVolumeDialog", Sub(f) CType(f, NewVolumeDialog).btnCopyOpen.PerformClick())
        ' Both answers are queued in order: the new-card dialog first, then the folder dialog it
        ' opens, taken from the window shown because Nothing is passed.
        ChooseFolder(Nothing, copies)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
        Dim monitor As Object = GetType(PhotoRiteMainForm).GetField("volumeMonitor", flags).GetValue(form)
        ' The monitor's inserted event is raised directly through its delegate field with the
        ' card's path, so no real media is needed.
        CType(monitor.GetType().GetField("OnVolumeInsertedEvent", flags).GetValue(monitor), [Delegate]).DynamicInvoke(card)
        ' Copying and adding run in the background, so the test waits up to 20 seconds for both
        ' entries.
        Assert.True(WaitFor(Function() form.lsvImageFile.Items.Count = 2))
        ' Sorting makes the comparison independent of the order entries are added.
        Dim listed() As String = form.lsvImageFile.Items.Cast(Of ComLib.Toolkit.MyListViewItem)().Select(Function(item) item.ImageFilePath).OrderBy(Function(p) p).ToArray()
        Assert.Equal({Path.Combine(copies, "a.jpg"), Path.Combine(copies, "b.jpg")}, listed)
        ' Matching bytes show the photo was copied as is, not re-encoded.
        Assert.Equal(File.ReadAllBytes(photos(0)), File.ReadAllBytes(listed(0)))
    End Sub

End Class

''' <summary>
''' The jobs of the Services and Help menus: the gallery, the vendor's pages, the licence, the
''' referrals and the language, each answered by the stand-ins started on this machine.
''' </summary>
Public Class ServiceJobTests
    Inherits MainWindowFixture

    <Fact>
    Public Sub UploadPutsTheListsPhotosIntoTheChosenAlbum()
        ' An account of its own, so the gallery tests' albums stay as they expect.
        Dim gallery As String = WebAlbumUploadTests.dataDir
        ' Lines are tab-separated: login, password and a number.
        File.AppendAllText(Path.Combine(gallery, "accounts.txt"), "cid" & vbTab & "secret" & vbTab & "10000000" & vbLf)
        ' The album line gives its id, title, description and two numbers. The uploaded 800x600
        ' photo is expected back at 320x240, whose width equals the last field.
        File.WriteAllText(Path.Combine(Directory.CreateDirectory(Path.Combine(gallery, "cid")).FullName, "albums.txt"), "trip" & vbTab & "Trip" & vbTab & "Holiday" & vbTab & "0" & vbTab & "320" & vbLf)
        Assert.True(MainWindowTests.OpenPhotos(form, MakePhoto(dir, "beach.jpg", 800, 600, Color.SteelBlue), MakePhoto(dir, "dunes.jpg", 300, 400, Color.Gold)))
        ' Only beach.jpg stays selected, and the Single() below confirms that only it was
        ' uploaded.
        form.lsvImageFile.Items(1).Selected = False
        Dim message As String = Nothing
        WhenShown("WebAlbumLoginDialog", Sub(f)
                                             Dim login As WebAlbumLoginDialog = CType(f, WebAlbumLoginDialog)
                                             login.txtLoginName.Text = "cid"
                                             login.txtPassword.Text = "secret"
                                             login.btnOK.PerformClick()
                                         End Sub)
        WhenShown("WebAlbumUploadDialog", Sub(f) CType(f, WebAlbumUploadDialog).btnTabLCOK.PerformClick())
        ' The handlers follow the dialogs in order: login, upload, then progress. The progress
        ' handler waits for the Close caption, keeps the message, closes, and then closes the
        ' upload dialog when it shows again.
        WhenShown("ProgressDialog", Sub(f)
                                        Dim progress As IxreDex.ProgressDialog = CType(f, IxreDex.ProgressDialog)
                                        ' This WaitFor runs inside the timer tick, and its
                                        ' DoEvents keeps the upload going meanwhile.
                                        WaitFor(Function() progress.btnCancel.Text = Multilingual.GetResourcesString("ML_ProgressDialog_Close"))
                                        message = progress.lblMessage.Text
                                        progress.btnCancel.PerformClick()
                                        WhenShown("WebAlbumUploadDialog", Sub(upload) upload.Close())
                                    End Sub)
        form.meiService_UploadPhotos.PerformClick()
        ' The message is expected with one leading space before the resource text.
        Assert.Equal(" " & Multilingual.GetResourcesString("ML_GalleryUpload_UploadFinished"), message)
        Dim stored As String = Directory.GetFiles(Path.Combine(gallery, "cid", "trip")).Single()
        Assert.Equal("beach.jpg", Path.GetFileName(stored))
        Using img As Image = Image.FromFile(stored)
            Assert.Equal(New Size(320, 240), img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutABrowserTheVendorsPagesAreNamedInAMessage()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' No browser can be found, so none is started.
        Environment.SetEnvironmentVariable("PATH", NewFolder())
        Try
            Using watcher As New MessageBoxWatcher(DialogResult.OK)
                form.meiService_VisitGallery.PerformClick()
                form.meiService_BuyOnline.PerformClick()
                form.meiService_ContactUs.PerformClick()
                ' Each of the three items shows one message, answered OK; the texts are compared
                ' in click order after trimming.
                Assert.Equal({"ML_WebAlbumLinkMsg", "ML_BuyOnlineMsg", "ML_ContactUsMsg"}.Select(AddressOf Multilingual.GetResourcesString), watcher.WaitFor(3).Select(Function(text) text.Trim()))
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    <Fact>
    Public Sub RegistrationRefusedByTheServiceLeavesTheCopyInTrial()
        Licence.FreshStart()
        Dim service As Net.HttpListener = Licence.Service
        Using watcher As New MessageBoxWatcher(DialogResult.OK)
            WhenShown("RegistrationDlg", Sub(f)
                                             Dim dlg As RegistrationDlg = CType(f, RegistrationDlg)
                                             dlg.SetSerialNo("1234-5678-8765-4321")
                                             dlg.SetName("Ann Example")
                                             dlg.SetEmail("ann@example.com")
                                             dlg.btnRegister.PerformClick()
                                             ' The handler waits for the service's answer box
                                             ' before closing, so that box's text can be read
                                             ' afterwards.
                                             watcher.WaitFor(1)
                                             dlg.Close()
                                         End Sub)
            form.meiService_Registration.PerformClick()
            ' The refusal message must quote the serial number entered.
            Assert.Contains("1234-5678-8765-4321", watcher.Texts.Single())
        End Using
        ' A refused registration keeps the trial title, leaves the menu item enabled, and records
        ' no registration.
        Assert.Equal(Multilingual.GetResourcesString("ML_UnRegisteredPRTitle"), form.Text)
        Assert.True(form.meiService_Registration.Enabled)
        Assert.False(Licence.IsRegistered())
    End Sub

    <Fact>
    Public Sub AReferralReachesTheServiceAndItsStatusIsForRegisteredCopiesOnly()
        Licence.FreshStart()
        Dim service As Net.HttpListener = Licence.Service
        ' A fresh address per run lets the status query find this referral and not one from an
        ' earlier run.
        Dim friendAddress As String = "friend" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@example.com"
        Using watcher As New MessageBoxWatcher(DialogResult.Yes)
            WhenShown("EmailReferralDialog", Sub(f)
                                                 CType(f, EmailReferralDialog).txtEmail2.Text = friendAddress
                                                 CType(f, EmailReferralDialog).btnReferNow.PerformClick()
                                                 watcher.WaitFor(2)
                                                 f.Close()
                                             End Sub)
            form.meiService_ReferFriends.PerformClick()
            form.meiService_ReferStatus.PerformClick()
            ' In order: the trial notice before sending, the confirmation that it was sent, and
            ' the status refused for a trial copy.
            Assert.Equal({"ML_SendReferral_TrialVersion", "ML_SendReferral_ReferralSent", "ML_ReferralResult_TrialVersion"}.Select(AddressOf Multilingual.GetResourcesString), watcher.WaitFor(3))
        End Using
        ' The service's answer marks each field with _stSep2_ on both sides, so the address is
        ' sought between those markers.
        Dim status As String = New Net.WebClient().DownloadString(Licence.ServiceURL & "?type=PhotoRiteFXReferralQuery&refererID=xxxx-xxxx-xxxx-xxxx")
        Assert.Contains("_stSep2_Email=" & friendAddress & "_stSep2_", status)
    End Sub

    <Fact>
    Public Sub TheLanguageChosenIsTheCultureOfTheNextStart()
        ' The thread's culture is kept so Finally can restore it for later tests.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture
        Dim started As String = Nothing
        Dim menu As String = Nothing
        Dim message As String = Nothing
        Try
            ' Yes saves the choice and closes the window.
            AnswerMessageBox(DialogResult.Yes)
            form.meiService_ChangeCHS.PerformClick()
            ' Choosing the language closes and disposes the window before a restart.
            Assert.True(form.IsDisposed)
            ' Both handlers are queued before Main: the registration prompt is cancelled, and the
            ' new main window is read and closed, which lets Main return.
            WhenShown("RegistrationDlg", Sub(f) f.DialogResult = DialogResult.Cancel)
            WhenShown("PhotoRiteMainForm", Sub(f)
                                               started = Threading.Thread.CurrentThread.CurrentUICulture.Name
                                               menu = CType(f, PhotoRiteMainForm).meiFile.Text
                                               message = Multilingual.GetResourcesString("ML_NoImageWarning")
                                               f.Close()
                                           End Sub)
            ' Main runs a new start on this thread and returns only after the window it shows is
            ' closed.
            Program.Main(New String() {})
        Finally
            Threading.Thread.CurrentThread.CurrentUICulture = culture
            ' The saved language is set back to en-US, so later starts are in English even if an
            ' assertion failed.
            Dim settings As New ComLib.Toolkit.AppSettingsWriter("PhotoRite_Language.config")
            settings("language") = "en-US"
            settings.SaveFile()
        End Try
        Assert.Equal("zh-CN", started)
        ' The interface is then in that language.
        Assert.Equal("文件(&F)", menu)
        Assert.Equal("请先打开一张照片。", message)
    End Sub

    <Fact>
    Public Sub HelpFileStandsBesideTheProgramAndAboutTellsTheTrial()
        ' The help file the Help items open ships in the program's folder.
        Assert.True(IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Multilingual.GetResourcesString("ML_HTMLHelpFilename"))))
        Dim open As Integer = Application.OpenForms.Count
        form.meiHelp_Content.PerformClick()
        form.meiHelp_Index.PerformClick()
        ' The Help items must open no window inside this process.
        Assert.Equal(open, Application.OpenForms.Count)
        Dim status As String = Nothing
        WhenShown("About", Sub(f)
                               status = CType(f, About).lblStatus.Text
                               CType(f, About).btnOK.PerformClick()
                           End Sub)
        form.meiHelp_About.PerformClick()
        ' Without a registration, About reports a trial copy.
        Assert.Equal("This copy is a trial version.", status)
    End Sub

End Class

Imports System.IO
Imports System.Threading
Imports System.Configuration

' Uploads to the gallery stand-in (stubs/GalleryService), started here on the port of the
' test settings. Account "ann" has room; "bob" has 100 bytes of space. Both have the album
' "trip", whose photos are at most 320 pixels.
Public Class WebAlbumUploadTests

    ''' <summary>
    ''' Built once, the first time the class is used; the tests read uploaded files from this
    ''' folder, under a subfolder per account and album.
    ''' </summary>
    Friend Shared ReadOnly dataDir As String = StartGallery()

    Private Shared Function StartGallery() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "gallery-" & Guid.NewGuid().ToString("N"))
        ' Each line of accounts.txt is tab-separated: name, password and quota in bytes, so bob's
        ' limit of 100 is the third field.
        File.WriteAllText(Path.Combine(Directory.CreateDirectory(dir).FullName, "accounts.txt"), "ann" & vbTab & "secret" & vbTab & "10000000" & vbLf & "bob" & vbTab & "secret" & vbTab & "100" & vbLf)
        For Each account As String In New String() {"ann", "bob"}
            ' Each account gets the same one-line albums.txt, whose last field, 320, is the size
            ' limit that the resize test checks.
            File.WriteAllText(Path.Combine(Directory.CreateDirectory(Path.Combine(dir, account)).FullName, "albums.txt"), "trip" & vbTab & "Trip" & vbTab & "Holiday" & vbTab & "0" & vbTab & "320" & vbLf)
        Next
        ' Only the port of the configured URL is used, and the server listens there until the test
        ' process ends.
        Call New GalleryService.GalleryServer(dir).Start(New Uri(ConfigurationManager.AppSettings("GalleryServiceURL")).Port)
        Return dir
    End Function

    Private Shared Function MakePhoto(ByVal width As Integer, ByVal height As Integer) As String
        ' A fresh GUID name per call keeps photos from different tests apart.
        Dim file As String = Path.Combine(Path.GetTempPath(), "photo-" & Guid.NewGuid().ToString("N") & ".jpg")
        Using bmp As New Bitmap(width, height)
            ' The image is filled with one colour so it saves as a valid JPEG.
            Graphics.FromImage(bmp).Clear(Color.SteelBlue)
            bmp.Save(file, Imaging.ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Logs in, shows the dialog with the photos and presses Upload as a user would. A timer
    ''' reads the progress dialog's last message and closes it.
    ''' </summary>
    Private Shared Function Upload(ByVal account As String, ByVal ParamArray photos() As String) As String
        ' Both locals are set on the dialog thread and read only after Join, when that thread has
        ' ended.
        Dim message As String = Nothing
        Dim failure As Exception = Nothing
        ' The dialog runs on its own STA thread, which WinForms needs, while the test thread
        ' waits.
        Dim t As New Thread(
            Sub()
                Try
                    Using dlg As New WebAlbumUploadDialog()
                        Assert.Contains("status=0", dlg.LoginAlbum(account, "secret"))
                        dlg.SetFilenames(New ArrayList(photos))
                        ' This timer ticks on the dialog thread's message loop, so it keeps firing
                        ' while the progress dialog is shown modally.
                        Dim watch As New Windows.Forms.Timer With {.Interval = 100}
                        AddHandler watch.Tick,
                            Sub()
                                For Each f As Form In Application.OpenForms
                                    Dim progress As IxreDex.ProgressDialog = TryCast(f, IxreDex.ProgressDialog)
                                    ' The cancel button's caption turns into the localized Close
                                    ' text once the upload has ended, and that marks the message
                                    ' as final.
                                    If progress IsNot Nothing AndAlso progress.btnCancel.Text = Multilingual.GetResourcesString("ML_ProgressDialog_Close") Then
                                        watch.Stop()
                                        message = progress.lblMessage.Text
                                        progress.btnCancel.PerformClick()
                                        Exit For
                                    End If
                                Next
                            End Sub
                        watch.Start()
                        AddHandler dlg.Shown,
                            Sub()
                                ' Shown fires once the dialog's message loop is running, so the
                                ' click behaves like a user's; Close then lets ShowDialog return.
                                dlg.btnTabLCOK.PerformClick()
                                dlg.Close()
                            End Sub
                        dlg.ShowDialog()
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ' After 60 seconds the test fails instead of hanging.
        Assert.True(t.Join(60000), "upload did not finish")
        ' Exceptions from the dialog thread, failed assertions included, are raised again here.
        If failure IsNot Nothing Then Throw failure
        Return message
    End Function

    <Fact>
    Public Sub LoginRefusedForWrongPasswordAcceptedForRightOne()
        Using dlg As New WebAlbumUploadDialog()
            Assert.DoesNotContain("status=0", dlg.LoginAlbum("ann", "wrong"))
            Assert.Contains("status=0", dlg.LoginAlbum("ann", "secret"))
        End Using
    End Sub

    <Fact>
    Public Sub TwoPhotosLandInTheAlbumResizedToItsSize()
        Dim message As String = Upload("ann", MakePhoto(1000, 750), MakePhoto(600, 900))
        ' The status label puts a leading space before the resource text.
        Assert.Equal(" " & Multilingual.GetResourcesString("ML_GalleryUpload_UploadFinished"), message)
        Dim stored() As String = Directory.GetFiles(Path.Combine(dataDir, "ann", "trip"))
        Assert.Equal(2, stored.Length)
        For Each file As String In stored
            Using img As Image = Image.FromFile(file)
                ' For 1000×750 and 600×900 alike, the longer side ends up at 320.
                Assert.Equal(320, Math.Max(img.Width, img.Height))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub FullQuotaStopsTheUploadWithItsMessage()
        Dim message As String = Upload("bob", MakePhoto(400, 300))
        Assert.Equal(" " & Multilingual.GetResourcesString("ML_GalleryUpload_QuotaFull"), message)
        ' Any JPEG is larger than bob's 100 bytes, so not even the album folder is created.
        Assert.False(Directory.Exists(Path.Combine(dataDir, "bob", "trip")))
    End Sub

End Class

Imports PhotoRiteMain.SingleInstance

''' <summary>
''' The main window as the program creates and starts it.
''' </summary>
Public Class MainWindowTests

    Friend Shared Function OpenPhotos(ByVal form As PhotoRiteMainForm, ByVal ParamArray files As String()) As Boolean
        form.AddFile(files)
        ' Adding runs in the background, so this waits until adding is done, every file is listed,
        ' exactly one item is selected and the status bar names a file.
        Return WaitFor(Function() AddingDone(form) AndAlso form.lsvImageFile.Items.Count >= files.Length AndAlso form.lsvImageFile.SelectedItems.Count = 1 AndAlso form.sbpMainPanelFilename.Text <> "")
    End Function

    <Fact>
    Public Sub AnOpenedPhotoIsListedAndShown()
        Dim dir As String = NewFolder()
        Using form As New PhotoRiteMainForm
            form.Show()
            Assert.True(OpenPhotos(form, MakePhoto(dir, "one.jpg", 320, 240, Color.Red), MakePhoto(dir, "two.jpg", 200, 100, Color.Blue)))
            Assert.Equal(2, form.lsvImageFile.Items.Count)
            ' The first file is the one shown after opening, at its width of 320.
            Assert.StartsWith("one.jpg", form.sbpMainPanelFilename.Text)
            Assert.StartsWith("320", form.lblSize_ImageSize_CurrentWidth.Text)
            form.lsvImageFile.Items(0).Selected = False
            form.lsvImageFile.Items(1).Selected = True
            ' Changing the selection loads the other photo later, so the label is polled rather
            ' than read at once.
            Assert.True(WaitFor(Function() form.lblSize_ImageSize_CurrentWidth.Text.StartsWith("200")))
        End Using
    End Sub

    <Fact>
    Public Sub SettingsSavedOnClosingAreReadByTheNextWindow()
        Dim first As New PhotoRiteMainForm
        first.Show()
        Dim shown As Boolean = first.meiView_Statusbar.Checked
        first.meiView_Statusbar.PerformClick()
        ' The logo last chosen for a gallery upload.
        Dim logo As Reflection.FieldInfo = GetType(PhotoRiteMainForm).GetField("lastWatermarkImageIndexName", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        logo.SetValue(first, "logo.png")
        ' Closing the window is what saves the changed status bar setting and the field.
        first.Close()
        Using second As New PhotoRiteMainForm
            ' The second window is checked before Show, so these values come from its
            ' construction.
            Assert.Equal(Not shown, second.meiView_Statusbar.Checked)
            Assert.Equal("logo.png", logo.GetValue(second))
            ' Put it back for the next run.
            second.meiView_Statusbar.PerformClick()
            ' Showing and closing it again saves the restored status bar setting.
            second.Show()
            second.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ASecondStartHandsItsFilesToTheRunningWindow()
        Dim dir As String = NewFolder()
        Using form As New PhotoRiteMainForm
            form.Show()
            ' The open window starts listening for later starts.
            SingleInstanceApplication.Listen(form)
            Try
                ' The second start names the file relative to its own folder.
                MakePhoto(dir, "sent.jpg", 64, 48, Color.Green)
                Dim home As String = Environment.CurrentDirectory
                ' The relative name "sent.jpg" resolves against the current folder, so the folder
                ' is switched just for the send and restored right after it.
                Environment.CurrentDirectory = dir
                Dim sent As Boolean = SingleInstanceApplication.SendToRunningInstance(New String() {"sent.jpg"})
                Environment.CurrentDirectory = home
                Assert.True(sent)
                ' The file arrives asynchronously, so the list is polled until adding is done and
                ' one item is there.
                Assert.True(WaitFor(Function() AddingDone(form) AndAlso form.lsvImageFile.Items.Count = 1))
                Assert.Equal("sent.jpg", form.lsvImageFile.Items(0).Text)
            Finally
                ' Stopping in Finally keeps a failed assertion from leaving the listener running
                ' for other tests.
                SingleInstanceApplication.StopListening()
            End Try
            ' With nothing listening any more, a send reports False.
            Assert.False(SingleInstanceApplication.SendToRunningInstance(New String() {}))
        End Using
    End Sub

    <Fact>
    Public Sub AStartWithoutALicenceRecordRunsInTrialMode()
        For Each name As String In {"SysCodeCon", Multilingual.GetResourcesString("dataFieldName")}
            ' Deleting both licence data files leaves no record at all.
            IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Microsoft", "SysCtrl", name & Licence.Major & ".DAT"))
        Next
        Dim title As String = Nothing
        Dim registrationOffered As Boolean
        ' Both handlers are registered before Program.Main, which blocks until the main window
        ' closes. The registration dialog is cancelled, and the main window is closed after its
        ' title and menu state are taken.
        WhenShown("RegistrationDlg", Sub(f) f.DialogResult = DialogResult.Cancel)
        WhenShown("PhotoRiteMainForm",
            Sub(f)
                title = f.Text
                registrationOffered = CType(f, PhotoRiteMainForm).meiService_Registration.Enabled
                f.Close()
            End Sub)
        Program.Main(New String() {})
        Assert.Equal(Multilingual.GetResourcesString("ML_UnRegisteredPRTitle"), title)
        Assert.True(registrationOffered)
        Assert.False(Licence.IsRegistered())
    End Sub

End Class

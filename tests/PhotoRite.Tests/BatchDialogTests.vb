Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text
Imports PhotoRite

''' <summary>
''' The batch dialogs run as the main window runs them: options set, ShowDialog, OK pressed from a
''' timer, then CallProgressDialogStartAction; the files they write are then read back.
''' </summary>
Public Class BatchDialogTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own folder under the temp path, named with a fresh GUID, so tests and
    ''' earlier runs do not share files; Dispose deletes it along with every subfolder the dialogs
    ''' made.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "batch" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Thumbnail adds one entry per callback, in call order: the old file name, the new full path
    ''' and the image width, joined by '&gt;'.
    ''' </summary>
    Private ReadOnly thumbnails As New List(Of String)
    Private progressMessage As String

    Public Sub New()
        Directory.CreateDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' A grey photo with a 20-pixel mark in its top left corner.
    ''' </summary>
    Private Function MakePhoto(ByVal name As String, ByVal width As Integer, ByVal height As Integer, Optional ByVal back As Integer = 128, Optional ByVal mark As Color = Nothing) As String
        Dim file As String = Path.Combine(folder, name)
        Using b As New Bitmap(width, height), g As Graphics = Graphics.FromImage(b)
            g.Clear(Color.FromArgb(back, back, back))
            ' Color is a structure, so an omitted mark arrives as Color.Empty and is drawn red; it
            ' covers pixels 0 to 19 on both axes, which the rotate and flip tests look for in its
            ' new corner.
            g.FillRectangle(New SolidBrush(If(mark.IsEmpty, Color.Red, mark)), 0, 0, 20, 20)
            b.Save(file, ImageFormat.Jpeg)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Puts an EXIF block holding only the date taken after the JPEG's start marker.
    ''' </summary>
    Private Sub AddDateTaken(ByVal file As String, ByVal taken As String)
        Dim block As New List(Of Byte)(New Byte() {&HFF, &HE1, 0, 72, 69, 120, 105, 102, 0, 0, 73, 73, 42, 0, 8, 0, 0, 0})
        block.AddRange(New Byte() {1, 0, &H69, &H87, 4, 0, 1, 0, 0, 0, 26, 0, 0, 0, 0, 0, 0, 0})
        block.AddRange(New Byte() {1, 0, 3, &H90, 2, 0, 20, 0, 0, 0, 44, 0, 0, 0, 0, 0, 0, 0})
        block.AddRange(Encoding.ASCII.GetBytes(taken & Chr(0)))
        Dim jpeg() As Byte = IO.File.ReadAllBytes(file)
        IO.File.WriteAllBytes(file, jpeg.Take(2).Concat(block).Concat(jpeg.Skip(2)).ToArray())
    End Sub

    ''' <summary>
    ''' Takes the place of the thumbnail maker the dialogs call for each photo: it only records the
    ''' call and ignores useOldThumbnail. The width is read as the image is handed over, e.g. 640
    ''' after a 200-wide photo has been resized.
    ''' </summary>
    Private Sub Thumbnail(ByRef openImage As Bitmap, ByVal oldFilename As String, ByVal newFilename As String, ByVal useOldThumbnail As Boolean)
        thumbnails.Add(Path.GetFileName(oldFilename) & ">" & newFilename & ">" & openImage.Width)
    End Sub

    ''' <summary>
    ''' Presses OK once the dialog is up (after act), or Cancel when OK stays off; a progress dialog
    ''' still open after four seconds has its message kept and its button pressed.
    ''' </summary>
    Private Function Run(ByVal dlg As BatchPhotoDialog, ByVal files() As String, Optional ByVal act As Action = Nothing, Optional ByVal thenStart As Boolean = True) As DialogResult
        dlg.SetFilenames(New ArrayList(files))
        dlg.SetThumbnailCallbackFunction(AddressOf Thumbnail)
        dlg.SetPhotoQuality(95)
        Dim ticks As Integer = 0
        Dim driver As New Timer With {.Interval = 50}
        AddHandler driver.Tick, Sub()
                                    ticks += 1
                                    ' The handler runs inside ShowDialog's modal loop, about every
                                    ' 50 ms. On the first tick, act can read or set controls as a
                                    ' user would, and then OK is clicked.
                                    If ticks = 1 Then
                                        If act IsNot Nothing Then act()
                                        dlg.btnOK.PerformClick()
                                    ElseIf ticks = 2 And dlg.Visible And dlg.btnOK.Enabled = False Then
                                        dlg.DialogResult = DialogResult.Cancel
                                    ElseIf ticks Mod 80 = 0 Then
                                        For Each f As IxreDex.ProgressDialog In Application.OpenForms.OfType(Of IxreDex.ProgressDialog)().ToArray()
                                            progressMessage = f.lblMessage.Text
                                            f.btnCancel.PerformClick()
                                        Next
                                    End If
                                End Sub
        driver.Start()
        Dim result As DialogResult = dlg.ShowDialog()
        ' The batch work starts only after the dialog has closed with OK, and the timer keeps
        ' ticking through it, so a progress dialog left open is caught by the sweep. thenStart off
        ' skips the work.
        If result = DialogResult.OK And thenStart Then dlg.CallProgressDialogStartAction()
        driver.Dispose()
        Return result
    End Function

    <Fact>
    Public Sub AutoFixSavesStretchedCopiesIntoTheExportFolder()
        Dim files() As String = {MakePhoto("a.jpg", 120, 80, 100, Color.FromArgb(150, 150, 150)), MakePhoto("b.jpg", 80, 120, 100, Color.FromArgb(150, 150, 150))}
        Dim exportDir As String = Path.Combine(folder, "fixed")
        Dim dlg As New BatchAutoFixDialog
        dlg.ExportDir = exportDir
        Assert.Equal(DialogResult.OK, Run(dlg, files, thenStart:=False))
        ' The work was never started, yet the fixed copies checked below must exist once
        ' FinishUsing returns.
        dlg.FinishUsing()
        For Each file As String In files
            Using original As Bitmap = Load(file), fixedPhoto As Bitmap = Load(Path.Combine(exportDir, Path.GetFileName(file)))
                Assert.True(IsColour(original.GetPixel(60, 60), Color.FromArgb(100, 100, 100)))
                ' The 150-grey mark and the 100-grey background, 50 levels apart as drawn, must be
                ' more than 150 apart in green in the fixed copy. The original keeps its 100 grey.
                Assert.True(CInt(fixedPhoto.GetPixel(10, 10).G) - fixedPhoto.GetPixel(60, 60).G > 150)
            End Using
        Next
        Assert.Equal(exportDir, dlg.ExportDir)
        ' thumbnails(1) is the second callback, the one for b.jpg. Its second field, the new path,
        ' must be the copy in the export folder.
        Assert.Equal(Path.Combine(exportDir, "b.jpg"), thumbnails(1).Split(">"c)(1))
    End Sub

    <Fact>
    Public Sub ResizeFitsEachPhotoWithinTheChosenSizeOverItself()
        Dim wide As String = MakePhoto("wide.jpg", 200, 100)
        Dim tall As String = MakePhoto("tall.jpg", 100, 200)
        Dim dlg As New BatchResizeDialog
        dlg.WidthIndex = 0
        dlg.HeightIndex = 0
        dlg.FitToDimension = True
        Run(dlg, {wide, tall})
        ' Both expected sizes fit a 640 × 480 box with the proportions kept. The wide photo scales
        ' by 640/200 = 3.2 to 640 × 320, and the tall one by 480/200 = 2.4 to 240 × 480. Each
        ' result replaces its photo at the same path.
        Assert.Equal(New Size(640, 320), Load(wide).Size)
        Assert.Equal(New Size(240, 480), Load(tall).Size)
        Assert.Equal({"wide.jpg>" & wide & ">640", "tall.jpg>" & tall & ">240"}, thumbnails)
    End Sub

    <Fact>
    Public Sub AnotherFolderGetsTheResultsAndTheOriginalsStay()
        Dim wide As String = MakePhoto("wide.jpg", 200, 100)
        Dim before() As Byte = File.ReadAllBytes(wide)
        Dim other As String = Path.Combine(folder, "out")
        Dim dlg As New BatchResizeDialog
        dlg.WidthIndex = 1
        dlg.HeightIndex = 1
        dlg.FitToDimension = False
        dlg.OutputDir = other
        dlg.AnotherOutputDir = True
        Run(dlg, {wide})
        Assert.Equal(before, File.ReadAllBytes(wide))
        ' Without fitting, the chosen size is taken exactly, so 200 × 100 becomes 800 × 600. The
        ' byte check above shows that the original was not rewritten.
        Assert.Equal(New Size(800, 600), Load(Path.Combine(other, "wide.jpg")).Size)
        Assert.Equal({"wide.jpg>" & Path.Combine(other, "wide.jpg") & ">800"}, thumbnails)
    End Sub

    <Fact>
    Public Sub RotateTurnsEachPhotoByTheCallersButton()
        Dim a As String = MakePhoto("a.jpg", 200, 100)
        Dim b As String = MakePhoto("b.jpg", 120, 60)
        Dim dlg As New BatchRotateFlipDialog
        dlg.SetWhichButtonClicked(BatchRotateFlipDialog.WhichButtonClicked._90CW)
        Run(dlg, {a, b})
        Using turnedA As Bitmap = Load(a), turnedB As Bitmap = Load(b)
            Assert.Equal(New Size(100, 200), turnedA.Size)
            Assert.Equal(New Size(60, 120), turnedB.Size)
            ' Turning 90° clockwise swaps width and height and moves the top-left mark to the top
            ' right: x 80 to 99 of the 100-wide result and x 40 to 59 of the 60-wide one.
            Assert.True(IsColour(turnedA.GetPixel(90, 10), Color.Red) And IsColour(turnedB.GetPixel(50, 10), Color.Red))
            Assert.False(IsColour(turnedA.GetPixel(10, 10), Color.Red))
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAPresetOKWaitsForTheUsersChoice()
        Dim a As String = MakePhoto("a.jpg", 200, 100)
        Dim dlg As New BatchRotateFlipDialog
        dlg.SetWhichButtonClicked(BatchRotateFlipDialog.WhichButtonClicked._None)
        Dim okAtFirst As Boolean = True
        Run(dlg, {a}, Sub()
                          ' OK must start off. Checking the vertical flip must then turn it on,
                          ' because otherwise the first-tick click does nothing, tick 2 cancels,
                          ' and the photo keeps its mark at the top.
                          okAtFirst = dlg.btnOK.Enabled
                          dlg.rabFlipV.Checked = True
                      End Sub)
        Assert.False(okAtFirst)
        Using flipped As Bitmap = Load(a)
            Assert.Equal(New Size(200, 100), flipped.Size)
            Assert.True(IsColour(flipped.GetPixel(10, 90), Color.Red))
        End Using
    End Sub

    <Fact>
    Public Sub APhotoThatCannotBeReadIsReportedAndTheRestAreDone()
        Dim bad As String = Path.Combine(folder, "bad.jpg")
        File.WriteAllText(bad, "not a photo")
        Dim good As String = MakePhoto("good.jpg", 200, 100)
        Dim dlg As New BatchRotateFlipDialog
        dlg.SetWhichButtonClicked(BatchRotateFlipDialog.WhichButtonClicked._180)
        Run(dlg, {bad, good})
        ' progressMessage is set only by Run's 4-second sweep. This check therefore needs a
        ' progress dialog still open, naming the bad file, while the good photo after it is still
        ' turned 180° (mark at x 180 to 199, y 80 to 99).
        Assert.Contains("bad.jpg", progressMessage)
        Assert.True(IsColour(Load(good).GetPixel(190, 90), Color.Red))
    End Sub

    ''' <summary>
    ''' The yellow pixels of the stamp's corner, as a string of 0s and 1s.
    ''' </summary>
    Private Shared Function Stamp(ByVal file As String) As String
        Dim mask As New StringBuilder
        Using photo As Bitmap = Load(file)
            ' The scan covers x 100 to 299 and y 150 to 199 of the 300 × 200 photos. That gives
            ' 200 × 50 = 10,000 characters, so two masks match only when every pixel's yellow test
            ' agrees.
            For y As Integer = 150 To 199
                For x As Integer = 100 To 299
                    mask.Append(If(IsColour(photo.GetPixel(x, y), Color.Yellow), "1", "0"))
                Next
            Next
            Assert.False(IsColour(photo.GetPixel(150, 20), Color.Yellow))
        End Using
        Return mask.ToString
    End Function

    <Fact>
    Public Sub AddDateStampsTheDateTakenElseTheChosenDate()
        Dim taken As String = MakePhoto("taken.jpg", 300, 200)
        Dim plain As String = MakePhoto("plain.jpg", 300, 200)
        AddDateTaken(taken, "2001:02:03 04:05:06")
        Dim copies() As String = {Path.Combine(folder, "taken2.jpg"), Path.Combine(folder, "plain2.jpg")}
        File.Copy(taken, copies(0))
        File.Copy(plain, copies(1))
        ' The copies were made before any stamping. The first pass stamps the originals with
        ' ApplyAll off, and the second stamps the copies with it on, each time with a new dialog
        ' set the same way.
        For Each applyAll As Boolean In {False, True}
            Dim dlg As New AddDateDialog
            dlg.DateCheckIndex = True
            dlg.ColorIndex = Color.Yellow
            dlg.DateIndex = #1/1/2010#
            dlg.ApplyAll = applyAll
            If applyAll Then Run(dlg, copies) Else Run(dlg, {taken, plain})
        Next
        Assert.Contains("1", Stamp(plain))
        ' The photo with a date taken is stamped differently from the plain one, which has some
        ' yellow, so with ApplyAll off the date taken is used in place of the chosen date.
        Assert.NotEqual(Stamp(taken), Stamp(plain))
        ' With ApplyAll on, both copies are stamped alike and like plain, so the chosen date goes
        ' on every photo.
        Assert.Equal(Stamp(copies(0)), Stamp(copies(1)))
        Assert.Equal(Stamp(plain), Stamp(copies(1)))
    End Sub

    <Fact>
    Public Sub WatermarkLaysTheLogoAtTheChosenCornerAndOffset()
        Dim logoDir As String = Path.Combine(folder, "logos")
        Directory.CreateDirectory(logoDir)
        Using logo As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(logo)
            g.Clear(Color.Lime)
            logo.Save(Path.Combine(logoDir, "logo.png"), ImageFormat.Png)
        End Using
        Dim files() As String = {MakePhoto("a.jpg", 200, 100), MakePhoto("b.jpg", 100, 200)}
        Dim dlg As New BatchWatermarkDialog
        dlg.ImageDir = logoDir
        dlg.FileName = "logo.png"
        dlg.PositionIndex = 8
        dlg.OffsetXIndex = 10
        dlg.OffsetYIndex = 0
        Run(dlg, files)
        For Each file As String In files
            Using photo As Bitmap = Load(file)
                ' Position 8 must put the 40 × 20 lime logo at the bottom right. A point 20 in and
                ' 5 up is lime, while one 4 in from the right edge is grey, so the logo stands off
                ' that edge. Color.Gray is 128, MakePhoto's default background.
                Assert.True(IsColour(photo.GetPixel(photo.Width - 20, photo.Height - 5), Color.Lime))
                Assert.True(IsColour(photo.GetPixel(photo.Width - 45, photo.Height - 25), Color.Gray))
                Assert.True(IsColour(photo.GetPixel(photo.Width - 4, photo.Height - 5), Color.Gray))
                Assert.True(IsColour(photo.GetPixel(5, 5), Color.Red))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub RenameNumbersThePhotosInTheChosenOrder()
        Dim b As String = MakePhoto("b.jpg", 20, 20)
        Dim a As String = MakePhoto("a.jpg", 20, 20)
        ' Name order (a, b) and write-time order (b first) disagree. The list is handed in as b, a
        ' here and as a, b below, the reverse of the result each time, so the order comes from
        ' Ordering and not from the list.
        File.SetLastWriteTime(a, #1/2/2005#)
        File.SetLastWriteTime(b, #1/1/2005#)
        Dim handed As New List(Of String)
        Dim dlg As New FileRenamingDialog
        ' The dialog hands over two lists paired by index: original paths and bare new names.
        dlg.SetRenameCallbackFunction(Sub(orgList As ArrayList, newList As ArrayList)
                                          For i As Integer = 0 To orgList.Count - 1
                                              handed.Add(Path.GetFileName(CStr(orgList(i))) & ">" & CStr(newList(i)))
                                          Next
                                      End Sub)
        dlg.NeedPrefix = True
        dlg.Prefix = "Trip_"
        dlg.NeedNumbering = True
        dlg.DigitNum = 3
        dlg.StartValue = 9
        dlg.Ordering = 0
        Assert.Equal(DialogResult.OK, Run(dlg, {b, a}, thenStart:=False))
        ' Ordering 0 puts a first. Numbering starts at StartValue 9 and is padded to DigitNum 3
        ' digits, giving 009 and 010, and the extension is kept.
        Assert.Equal({"a.jpg>Trip_009.jpg", "b.jpg>Trip_010.jpg"}, handed)

        handed.Clear()
        dlg.NeedPrefix = False
        dlg.NeedNumbering = False
        dlg.NeedSuffix = True
        dlg.Suffix = "_x"
        ' The same dialog is reused. The suffix goes before the extension, and Ordering 1 puts b,
        ' the file with the older write time, first.
        dlg.Ordering = 1
        Run(dlg, {a, b}, thenStart:=False)
        Assert.Equal({"b.jpg>b_x.jpg", "a.jpg>a_x.jpg"}, handed)
    End Sub

End Class

Imports System.Collections
Imports System.Diagnostics
Imports System.IO
Imports PhotoRite

' Printing goes to the CUPS PDF printer that run-tests.sh sets up; each job lands in ~/PDF.
Public Class PrintPhotoDialogTests

    ''' <summary>
    ''' These are instance lists that MakeDialog appends to; xUnit builds a new instance per test,
    ''' so each test starts with them empty.
    ''' </summary>
    Private files As New ArrayList, thumbnails As New ArrayList, sizes As New ArrayList

    Private Function MakeDialog(ByVal count As Integer, ByVal mode As PrintPhotoDialog.printMode) As PrintPhotoDialog
        Dim folder As String = Path.Combine(Path.GetTempPath(), "printphoto-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For i As Integer = 1 To count
            Dim photo As New Bitmap(800, 600)
            Using g As Graphics = Graphics.FromImage(photo)
                g.Clear(Color.SteelBlue)
            End Using
            files.Add(Path.Combine(folder, "photo" & i & ".jpg"))
            ' The index is i - 1 because i counts from 1 while the list counts from 0.
            photo.Save(files(i - 1), Imaging.ImageFormat.Jpeg)
            ' 210 x 158 keeps roughly the 4:3 shape of the 800 x 600 photo.
            thumbnails.Add(photo.GetThumbnailImage(210, 158, Nothing, Nothing))
            sizes.Add(photo.Size)
        Next
        ' As PrintPhoto on the main window calls it.
        Dim dlg As New PrintPhotoDialog()
        Assert.True(dlg.CheckIfThereIsAnyPrinter())
        dlg.SetImageFilenames(files, thumbnails, sizes)
        dlg.SetPrintingMode(mode)
        Return dlg
    End Function

    ' Shows the dialog, presses Print and then Close; returns the PDF the printer wrote.
    Private Function PrintThroughDialog(ByVal dlg As PrintPhotoDialog) As String
        ' The time is taken before printing, so that only PDFs written by this job count.
        Dim started As Date = Date.Now
        Dim timer As New Timer()
        timer.Interval = 500
        Dim ticks As Integer = 0
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then
                                       dlg.btnPrint.PerformClick()
                                       ' Print and Close are pressed on the first tick. Later
                                       ' ticks set Abort to end ShowDialog if Close did not, and
                                       ' the Cancel assertion then fails.
                                       dlg.btnClose.PerformClick()
                                   Else
                                       dlg.DialogResult = DialogResult.Abort
                                   End If
                               End Sub
        timer.Start()
        dlg.ShowDialog()
        timer.Stop()
        Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
        Return PrintedSince(started)
    End Function

    ' The PDF of the first job printed since started, once the printer's queue is empty.
    Friend Shared Function PrintedSince(ByVal started As Date) As String
        Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        ' Polls up to 60 times at half-second intervals, about 30 seconds, before giving up.
        For wait As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            ' An empty "lpstat -o" listing means no job is still queued.
            If Run("lpstat", "-o").Trim() = "" AndAlso Directory.Exists(folder) Then
                For Each pdf As String In Directory.GetFiles(folder, "*.pdf")
                    ' Returns the first PDF, in directory order, written at or after started.
                    If File.GetLastWriteTime(pdf) >= started Then Return pdf
                Next
            End If
        Next
        Throw New Exception("no PDF came from the printer")
    End Function

    Friend Shared Function Run(ByVal tool As String, ByVal args As String) As String
        ' Redirecting output needs UseShellExecute False; reading to the end before WaitForExit
        ' keeps a full output pipe from blocking the tool.
        Dim p As Process = Process.Start(New ProcessStartInfo(tool, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    Friend Shared Function PageCount(ByVal pdf As String) As Integer
        ' The path is quoted in case it contains spaces; the page number follows the six
        ' characters of "Pages:", and 0 is returned if no such line appears.
        For Each line As String In Run("pdfinfo", """" & pdf & """").Split(ControlChars.Lf)
            If line.StartsWith("Pages:") Then Return CInt(line.Substring(6).Trim())
        Next
        Return 0
    End Function

    <Fact>
    Public Sub FitToPagePrintsOnePhotoAPage()
        Using dlg As PrintPhotoDialog = MakeDialog(2, PrintPhotoDialog.printMode.FitToPage)
            ' With one photo a page, two photos give two pages.
            Assert.Equal(2D, dlg.nudPage.Maximum)
            Assert.Equal(2, PageCount(PrintThroughDialog(dlg)))
        End Using
    End Sub

    <Fact>
    Public Sub ThumbnailsPrintOnOnePageWithNames()
        Using dlg As PrintPhotoDialog = MakeDialog(2, PrintPhotoDialog.printMode.Thumbnails)
            Dim pdf As String = PrintThroughDialog(dlg)
            Assert.Equal(1, PageCount(pdf))
            ' The trailing "-" makes pdftotext write the text to standard output, which Run
            ' returns.
            Dim text As String = Run("pdftotext", """" & pdf & """ -")
            Assert.Contains("photo1.jpg", text)
            Assert.Contains("photo2.jpg", text)
        End Using
    End Sub

    <Fact>
    Public Sub PageCountFollowsThumbnailSize()
        Using dlg As PrintPhotoDialog = MakeDialog(10, PrintPhotoDialog.printMode.Thumbnails)
            ' Smallest thumbnails: all ten fit one page; largest: two columns of four rows a page.
            dlg.trbThumbnailSize.Value = 0
            ' At the largest size, with two columns and four rows, eight photos fit a page, so ten
            ' need two pages.
            Assert.Equal(1D, dlg.nudPage.Maximum)
            dlg.trbThumbnailSize.Value = dlg.trbThumbnailSize.Maximum
            Assert.Equal(2D, dlg.nudPage.Maximum)
            Assert.EndsWith(" 2", dlg.lblTotalPage.Text)
        End Using
    End Sub

End Class

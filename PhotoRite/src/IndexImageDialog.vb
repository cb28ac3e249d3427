Imports System.IO
Imports ComLib.Common

''' <summary>
''' Makes contact sheets: the photos' thumbnails in rows, each with its file name and size below
''' it, on as many sheets of the chosen size and orientation as they need. The sheets are saved as
''' JPEG files FilenamePrefix + number in OutputDir when OK is pressed.
''' </summary>
Public Class IndexImageDialog

    Private Shared ReadOnly sheetSizes() As Size = {New Size(640, 480), New Size(800, 600), New Size(1024, 768), New Size(1280, 960), New Size(1600, 1200), New Size(2048, 1536)}
    Private Shared ReadOnly thumbnailWidths() As Integer = {80, 120, 160, 200}
    Private Const sheetMargin As Integer = 20
    Private Const gap As Integer = 12
    Private Const captionHeight As Integer = 30

    Private imageFilenames As New ArrayList
    Private thumbnails As New ArrayList
    Private imageSizes As New ArrayList
    Private savedFilenames As New ArrayList

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ImageSize = 0
        ThumbnailSize = 0
    End Sub

    ''' <summary>
    ''' The photos' files, their thumbnails (Bitmap) and their sizes in pixels (Size), one of each
    ''' per photo in the same order.
    ''' </summary>
    Public Sub SetImageFilenames(ByVal filenames As ArrayList, ByVal thumbnailList As ArrayList, ByVal sizeList As ArrayList)
        imageFilenames = filenames
        thumbnails = thumbnailList
        imageSizes = sizeList
        UpdateInfo()
    End Sub

    Public Property OutputDir() As String
        Get
            Return txtOutputDir.Text
        End Get
        Set(ByVal value As String)
            txtOutputDir.Text = value
        End Set
    End Property

    Public Property FilenamePrefix() As String
        Get
            Return txtPrefix.Text
        End Get
        Set(ByVal value As String)
            txtPrefix.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The sheet size's place in the list; one the list does not hold (a setting never saved)
    ''' takes the first.
    ''' </summary>
    Public Property ImageSize() As Integer
        Get
            Return cobSheetSize.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < 0 Or value >= cobSheetSize.Items.Count Then value = 0
            cobSheetSize.SelectedIndex = value
        End Set
    End Property

    Public Property ThumbnailSize() As Integer
        Get
            Return cobThumbnailSize.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            If value < 0 Or value >= cobThumbnailSize.Items.Count Then value = 0
            cobThumbnailSize.SelectedIndex = value
        End Set
    End Property

    Public Property PortraitOrientation() As Boolean
        Get
            Return rabPortrait.Checked
        End Get
        Set(ByVal value As Boolean)
            rabPortrait.Checked = value
            rabLandscape.Checked = Not value
        End Set
    End Property

    ''' <summary>
    ''' The sheets written when OK was pressed, full paths in order.
    ''' </summary>
    Public ReadOnly Property GetSavedFilenames() As ArrayList
        Get
            Return savedFilenames
        End Get
    End Property

    Friend Function SheetSize() As Size
        Dim s As Size = sheetSizes(ImageSize)
        If PortraitOrientation Then Return New Size(s.Height, s.Width)
        Return s
    End Function

    ''' <summary>
    ''' The box each thumbnail of a sheet is fitted into, left to right and top to bottom: as many
    ''' 4:3 boxes with their captions as fit within the margins, the rows centred across.
    ''' </summary>
    Friend Function ThumbnailBoxes() As Rectangle()
        Dim sheet As Size = SheetSize()
        Dim w As Integer = thumbnailWidths(ThumbnailSize)
        Dim h As Integer = w * 3 \ 4
        Dim cols As Integer = Math.Max(1, (sheet.Width - 2 * sheetMargin + gap) \ (w + gap))
        Dim rows As Integer = Math.Max(1, (sheet.Height - 2 * sheetMargin + gap) \ (h + captionHeight + gap))
        Dim left As Integer = (sheet.Width - cols * (w + gap) + gap) \ 2
        Dim boxes(cols * rows - 1) As Rectangle
        For i As Integer = 0 To boxes.Length - 1
            boxes(i) = New Rectangle(left + (i Mod cols) * (w + gap), sheetMargin + (i \ cols) * (h + captionHeight + gap), w, h)
        Next
        Return boxes
    End Function

    Private Sub UpdateInfo() Handles cobSheetSize.SelectedIndexChanged, cobThumbnailSize.SelectedIndexChanged, rabPortrait.CheckedChanged
        If cobSheetSize.SelectedIndex < 0 Or cobThumbnailSize.SelectedIndex < 0 Then Return
        Dim perSheet As Integer = ThumbnailBoxes().Length
        lblInfo.Text = imageFilenames.Count & " photos, " & perSheet & " on a sheet: " & (imageFilenames.Count + perSheet - 1) \ perSheet & " sheet(s)"
    End Sub

    ''' <summary>
    ''' A white sheet with the photos from first on: each thumbnail fitted into its box with its
    ''' shape kept, its file name and size under the box.
    ''' </summary>
    Private Function DrawSheet(ByVal first As Integer, ByVal boxes() As Rectangle) As Bitmap
        Dim size As Size = SheetSize()
        Dim sheet As New Bitmap(size.Width, size.Height, Imaging.PixelFormat.Format24bppRgb)
        Dim format As New StringFormat(StringFormatFlags.NoWrap)
        format.Alignment = StringAlignment.Center
        format.Trimming = StringTrimming.EllipsisCharacter
        Using g As Graphics = Graphics.FromImage(sheet), font As New Font("Arial", 8.0!)
            g.Clear(Color.White)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            For i As Integer = first To Math.Min(first + boxes.Length, imageFilenames.Count) - 1
                Dim box As Rectangle = boxes(i - first)
                Dim thumbnail As Image = CType(thumbnails(i), Image)
                If thumbnail IsNot Nothing Then
                    Dim scale As Double = Math.Min(box.Width / thumbnail.Width, box.Height / thumbnail.Height)
                    Dim w As Integer = Math.Max(1, CInt(thumbnail.Width * scale))
                    Dim h As Integer = Math.Max(1, CInt(thumbnail.Height * scale))
                    g.DrawImage(thumbnail, box.X + (box.Width - w) \ 2, box.Y + (box.Height - h) \ 2, w, h)
                End If
                Dim photoSize As Size = CType(imageSizes(i), Size)
                g.DrawString(Path.GetFileName(CStr(imageFilenames(i))), font, Brushes.Black, New RectangleF(box.X, box.Bottom + 2, box.Width, 14), format)
                g.DrawString(photoSize.Width & " x " & photoSize.Height, font, Brushes.Gray, New RectangleF(box.X, box.Bottom + 16, box.Width, 14), format)
            Next
        End Using
        Return sheet
    End Function

    ''' <summary>
    ''' Writes the sheets; the save routine asks before it writes over a file. A sheet that cannot
    ''' be written is reported and keeps the dialog open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        savedFilenames = New ArrayList
        Dim boxes() As Rectangle = ThumbnailBoxes()
        Dim sheetNumber As Integer = 1
        For first As Integer = 0 To imageFilenames.Count - 1 Step boxes.Length
            Dim filename As String = ""
            Dim response As FileAccessResponse = FileAccessResponse.UnknownError
            Try
                filename = Path.Combine(OutputDir, FilenamePrefix & sheetNumber & ".jpg")
                Directory.CreateDirectory(OutputDir)
                Using sheet As Bitmap = DrawSheet(first, boxes)
                    response = GlobalFunction.SaveImageToFile(sheet, filename, 90, False, sheet, False)
                End Using
            Catch
            End Try
            If response = FileAccessResponse.Success Then
                savedFilenames.Add(filename)
            ElseIf response <> FileAccessResponse.NothingIsDone Then
                ErrorMessage(Me, "The index sheet could not be saved: " & filename, Text)
                Return
            End If
            sheetNumber += 1
        Next
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Dim dlgFolder As New FolderBrowserDialog
        dlgFolder.SelectedPath = txtOutputDir.Text
        If dlgFolder.ShowDialog(Me) = DialogResult.OK Then txtOutputDir.Text = dlgFolder.SelectedPath
    End Sub

    Private Sub txtOutputDir_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtOutputDir.TextChanged
        btnOK.Enabled = txtOutputDir.Text.Trim.Length > 0
    End Sub

End Class

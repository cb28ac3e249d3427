Imports System.IO
Imports ComLib.Common
Imports ComLib.Common.ConstantDefinition
Imports ComLib.Toolkit

''' <summary>
''' The part the batch dialogs share: the photos handed in, where the results go (over each photo
''' or into another folder), and the run under an IxreDex.ProgressDialog that loads, changes and
''' saves every photo and then tells the main window through the thumbnail callback. A dialog
''' changes a photo by overriding ProcessPhoto.
''' </summary>
Public Class BatchPhotoDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shape of PhotoRiteMainForm.UpdateListViewItemImageDetail_CallBack.
    ''' </summary>
    Public Delegate Sub ThumbnailCallback(ByRef openImage As Bitmap, ByVal oldFilename As String, ByVal newFilename As String, ByVal useOldThumbnail As Boolean)

    Protected photoFilenames As New ArrayList
    Protected photoQuality As Integer = 90
    ''' <summary>
    ''' Set by the auto fix dialog, so the saved photos carry the EXIF mark of an auto fix.
    ''' </summary>
    Protected markAutoFixed As Boolean
    Protected previewPhoto As Bitmap
    Private ownerForm As Form
    Private thumbnailCallbackFunction As ThumbnailCallback
    Private dlgProgress As ProgressDialog
    Private canWork As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetParentReference(ByVal parent As Form)
        ownerForm = parent
    End Sub

    Public Sub SetThumbnailCallbackFunction(ByVal callback As ThumbnailCallback)
        thumbnailCallbackFunction = callback
    End Sub

    Public Sub SetFilenames(ByVal filenames As ArrayList)
        photoFilenames = filenames
    End Sub

    Public Sub SetPhotoQuality(ByVal quality As Integer)
        photoQuality = quality
    End Sub

    ''' <summary>
    ''' The photo on display, shown in the dialog's preview with the dialog's change applied.
    ''' </summary>
    Public Sub SetCurrentImage(ByVal filename As String)
        Try
            previewPhoto = LoadPhoto(filename)
        Catch
            previewPhoto = Nothing
        End Try
    End Sub

    Public Property OutputDir() As String
        Get
            Return txtOutputDir.Text
        End Get
        Set(ByVal value As String)
            txtOutputDir.Text = value
        End Set
    End Property

    Public Property AnotherOutputDir() As Boolean
        Get
            Return rabAnotherDir.Checked
        End Get
        Set(ByVal value As Boolean)
            rabAnotherDir.Checked = value
            rabOverwrite.Checked = Not value
        End Set
    End Property

    ''' <summary>
    ''' The photo changed as the dialog is set, or Nothing when it needs no change. The photo passed
    ''' in keeps its pixels; its EXIF items are saved with the result.
    ''' </summary>
    Protected Overridable Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        Return Nothing
    End Function

    ''' <summary>
    ''' False while the dialog's own choices are not enough to start.
    ''' </summary>
    Protected Overridable Function CanStart() As Boolean
        Return True
    End Function

    Protected Shared Function AsImageData(ByVal photo As Bitmap) As ImageData
        Dim data As New ImageData
        data.ImageBitmap = photo
        Return data
    End Function

    ''' <summary>
    ''' An index the list does not hold (a setting never saved) selects the first entry.
    ''' </summary>
    Protected Shared Sub SelectIndex(ByVal combo As ComboBox, ByVal index As Integer)
        If index < 0 Or index >= combo.Items.Count Then index = 0
        combo.SelectedIndex = index
    End Sub

    ''' <summary>
    ''' A value outside the box's range (a setting never saved) keeps the box's own.
    ''' </summary>
    Protected Shared Sub SetValue(ByVal box As NumericUpDown, ByVal value As Integer)
        If value >= box.Minimum And value <= box.Maximum Then box.Value = value
    End Sub

    ''' <summary>
    ''' Read through a copy in memory, so the file stays free (EXIF items may stay behind).
    ''' </summary>
    Protected Shared Function LoadPhoto(ByVal filename As String) As Bitmap
        Return CType(Image.FromStream(New MemoryStream(File.ReadAllBytes(filename))), Bitmap)
    End Function

    Protected Sub UpdateOKButton() Handles rabAnotherDir.CheckedChanged, txtOutputDir.TextChanged
        btnOK.Enabled = CanStart() And Not (rabAnotherDir.Checked And txtOutputDir.Text.Trim.Length = 0)
    End Sub

    ''' <summary>
    ''' Shows the photo on display as the dialog would change it, once the dialog is on screen.
    ''' </summary>
    Protected Sub ShowPreview(ByVal box As PictureBox)
        If previewPhoto Is Nothing Or Not Visible Then Return
        Try
            Dim oldImage As Image = box.Image
            box.Image = ProcessPhoto(previewPhoto, "")
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Catch
            ' Choices the photo cannot take yet (no logo chosen) leave the last preview.
        End Try
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        UpdateOKButton()
        MyBase.OnLoad(e)
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click
        Dim dlgFolder As New FolderBrowserDialog
        dlgFolder.SelectedPath = txtOutputDir.Text
        If dlgFolder.ShowDialog(Me) = DialogResult.OK Then
            txtOutputDir.Text = dlgFolder.SelectedPath
            AnotherOutputDir = True
        End If
    End Sub

#Region " Methods Regarding ProgressDialog "
    ''' <summary>
    ''' Runs the batch under a progress dialog, owned by this dialog while it is open and by the
    ''' main window once it has closed. A run that stops or leaves photos unsaved keeps the
    ''' progress dialog open with the reason; a full run closes it.
    ''' </summary>
    Public Sub CallProgressDialogStartAction()
        canWork = True
        dlgProgress = New ProgressDialog()
        dlgProgress.Text = Me.Text
        Dim startAction As ProgressDialog.StartWorking = New ProgressDialog.StartWorking(AddressOf ProcessPhotos)
        Dim stopAction As ProgressDialog.StopWorking = New ProgressDialog.StopWorking(AddressOf StopProcessing)
        dlgProgress.SetCallBack(startAction, stopAction)
        If Visible Then dlgProgress.ShowDialog(Me) Else dlgProgress.ShowDialog(ownerForm)
    End Sub

    Private Sub StopProcessing()
        canWork = False
    End Sub

    ''' <summary>
    ''' Runs on the window's thread; the events waiting between two photos are let through, so
    ''' the progress shows and Stop is heard.
    ''' </summary>
    Private Sub ProcessPhotos()
        Dim notSaved As String = ""
        Dim i As Integer
        For i = 0 To photoFilenames.Count - 1
            If Not canWork Then Exit For
            Dim filename As String = CStr(photoFilenames(i))
            dlgProgress.SetMessage(GlobalFunction.ShortenedFileDisplayString(filename))
            dlgProgress.SetProgressValue(i * 100 \ photoFilenames.Count)
            Application.DoEvents()
            If Not ProcessOnePhoto(filename) Then notSaved &= GlobalFunction.ShortenedFileDisplayString(filename) & vbCrLf
        Next
        dlgProgress.SetProgressValue(100)
        If notSaved.Length > 0 Then
            dlgProgress.Finish(Multilingual.GetResourcesString("ML_Batch_NotSaved") & vbCrLf & notSaved, True)
        ElseIf i < photoFilenames.Count Then
            dlgProgress.Finish(Multilingual.GetResourcesString("ML_Batch_Stopped"), True)
        Else
            dlgProgress.Finish("", False)
        End If
    End Sub

    ''' <summary>
    ''' The photo is read from a copy of its file: GDI+ brings the EXIF items along only from a file,
    ''' and the photo's own file stays free to be written over. Over itself the photo is written
    ''' without asking; in the other folder the save routine asks before it writes over a file of
    ''' the same name.
    ''' </summary>
    Private Function ProcessOnePhoto(ByVal filename As String) As Boolean
        Dim source As Bitmap = Nothing
        Dim result As Bitmap = Nothing
        Dim newFilename As String = filename
        Dim copyFilename As String = Path.GetTempFileName()
        Try
            File.Copy(filename, copyFilename, True)
            source = CType(Image.FromFile(copyFilename), Bitmap)
            result = ProcessPhoto(source, filename)
            If result Is Nothing Then Return True
            If AnotherOutputDir Then
                Directory.CreateDirectory(OutputDir)
                newFilename = Path.Combine(OutputDir, Path.GetFileName(filename))
            End If
            If GlobalFunction.SaveImageToFile(result, newFilename, photoQuality, Not AnotherOutputDir, source, markAutoFixed) <> FileAccessResponse.Success Then Return False
            If thumbnailCallbackFunction IsNot Nothing Then thumbnailCallbackFunction.Invoke(result, filename, newFilename, False)
            Return True
        Catch
            Return False
        Finally
            If source IsNot Nothing Then source.Dispose()
            If result IsNot Nothing Then result.Dispose()
            File.Delete(copyFilename)
        End Try
    End Function
#End Region

End Class

Imports ComLib.Common
Imports ComLib.Toolkit
Imports Calrenix.PhotoRite.Toolkit
Imports Calrenix.PhotoRite.Toolkit.ImageToolkit

''' <summary>
''' Auto-fixes each photo handed in, as the editor's Auto Fix does, and saves it into ExportDir.
''' Start runs the batch while the dialog is open. A photo whose EXIF marks an earlier auto fix is
''' left as it is.
''' </summary>
Public Class BatchAutoFixDialog

    Private exportDirectory As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        markAutoFixed = True
        AnotherOutputDir = True
    End Sub

    Public Sub SetParentCursorReference(ByVal parentCursor As Cursor)
        Me.Cursor = parentCursor
    End Sub

    Public Sub SetJPEGQuality(ByVal quality As Integer)
        SetPhotoQuality(quality)
    End Sub

    Public Sub SetFilenameToBeProcessed(ByVal filenames As ArrayList)
        SetFilenames(filenames)
    End Sub

    ''' <summary>
    ''' The folder chosen in the dialog is read back into this by FinishUsing.
    ''' </summary>
    Public Property ExportDir() As String
        Get
            Return exportDirectory
        End Get
        Set(ByVal value As String)
            exportDirectory = value
            OutputDir = value
        End Set
    End Property

    Public Sub FinishUsing()
        exportDirectory = OutputDir
        Dispose()
    End Sub

    Protected Overrides Function ProcessPhoto(ByVal photo As Bitmap, ByVal filename As String) As Bitmap
        If GlobalFunction.IsPhotoFixedBeforeByEXIF(photo) Then Return Nothing
        Dim data As ImageData = AsImageData(photo)
        HistogramDataBuilder.BuildFramedHistogramData(data)
        Return ImageProcessor.AutoFix(data, "0s7ks8nqfm93p")
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        CallProgressDialogStartAction()
        DialogResult = DialogResult.OK
    End Sub

End Class

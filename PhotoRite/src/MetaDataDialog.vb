''' <summary>
''' The EXIF data of the photo on display. The main window makes one at start-up and hands its
''' list box to ComLib's Exif, which fills it with each photo it reads.
''' </summary>
Public Class MetaDataDialog

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Function GetExifListBox() As ComLib.CustomControl.ExifListBox
        Return lsbExif
    End Function

    ''' <summary>
    ''' The one dialog serves the whole session: shown modeless, closing only hides it.
    ''' </summary>
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        If Not Modal And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
        MyBase.OnFormClosing(e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        If Not Modal Then Hide()
    End Sub

End Class

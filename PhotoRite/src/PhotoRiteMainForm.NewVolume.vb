Imports System.IO

Partial Public Class PhotoRiteMainForm
    Inherits System.Windows.Forms.Form

#Region "New volume"

    ''' <summary>
    ''' Handles the volume monitor's OnVolumeInserted: when the new memory card or drive holds
    ''' photos (in any of its folders), NewVolumeDialog asks whether to open them (Yes), copy them
    ''' into a folder the user picks and open the copies (Retry), or leave them (No). A volume
    ''' without photos asks nothing.
    ''' </summary>
    Private Sub VolumeInserted(ByVal volumeRoot As String)
        Dim photos As New List(Of String)
        FindVolumePhotos(volumeRoot, photos)
        If photos.Count = 0 Then Return
        photos.Sort()

        Dim newVolumeDlg As New NewVolumeDialog
        newVolumeDlg.SetText(volumeRoot)
        Dim answer As DialogResult = newVolumeDlg.ShowDialog(Me)
        newVolumeDlg.Dispose()

        If answer = DialogResult.Retry Then
            Dim copyFolderBrowser As New FolderBrowserDialog
            copyFolderBrowser.Description = Multilingual.GetResourcesString("ML_NewVolume_CopyToText")
            copyFolderBrowser.SelectedPath = CopyFiles_OutputDir
            If copyFolderBrowser.ShowDialog(Me) <> DialogResult.OK Then Return
            CopyFiles_OutputDir = copyFolderBrowser.SelectedPath

            ' A copy that fails (card pulled, disk full) ends the copying; the copies made are opened.
            Dim copies As New List(Of String)
            Try
                For Each photo As String In photos
                    copies.Add(CopyIntoFolder(photo, CopyFiles_OutputDir))
                Next
            Catch ex As Exception
                ComLib.Common.GlobalFunction.ErrorMessage(Me, ex.Message)
            End Try
            photos = copies
        ElseIf answer <> DialogResult.Yes Then
            Return
        End If

        If photos.Count > 0 Then
            AddFile(photos.ToArray())
        End If
    End Sub

    ' Adds the photos in folder and all its subfolders; a folder that cannot be read is passed over.
    Private Sub FindVolumePhotos(ByVal folder As String, ByVal photos As List(Of String))
        Try
            For Each filename As String In Directory.GetFiles(folder)
                If ComLib.Common.GlobalFunction.IsAcceptableImage_byFilename(filename) Then photos.Add(filename)
            Next
            For Each subfolder As String In Directory.GetDirectories(folder)
                FindVolumePhotos(subfolder, photos)
            Next
        Catch
        End Try
    End Sub

    ' Copies photo into folder under its own name, or "name (2).ext" and so on when that is taken.
    Private Function CopyIntoFolder(ByVal photo As String, ByVal folder As String) As String
        Dim target As String = Path.Combine(folder, Path.GetFileName(photo))
        Dim n As Integer = 1
        While File.Exists(target)
            n += 1
            target = Path.Combine(folder, Path.GetFileNameWithoutExtension(photo) & " (" & n & ")" & Path.GetExtension(photo))
        End While
        File.Copy(photo, target)
        Return target
    End Function

#End Region

End Class

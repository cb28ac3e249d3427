' An owner-drawn list box that shows 80x80 thumbnails of the image files kept in a subfolder of a
' fixed folder under the user's local application data. Each list item is a lowercase file name,
' and iconArray holds the matching thumbnail icon at the same index. AddImage inserts into both at
' index 0 and DelImage removes from both, so ListBox_DrawItem can find an item's icon by its
' index. InitImageList must run first, because it sets the folder paths that AddImage,
' GetImagePath and DelImage build on.
Imports System.ComponentModel
Imports System.Collections
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Namespace CustomControl

Public Class LogoImageListBox
    Inherits System.Windows.Forms.ListBox
    Friend WithEvents algorithmIcon As System.Windows.Forms.ImageList
    Friend WithEvents pointerIcon As System.Windows.Forms.ImageList


    ''' <summary>
    ''' Parallel to Items: entry i is the thumbnail for item i. Any code that changes one list must
    ''' change the other in the same way, or items are drawn with the wrong icon.
    ''' </summary>
    Dim iconArray As New ArrayList
    Dim anIcon As Icon

    Const ThumbnailW As Integer = 80
    Const ThumbnailH As Integer = 80

    ''' <summary>
    ''' Stays empty until InitImageList sets it, together with imageDirName.
    ''' </summary>
    Dim applicationDir As String = ""
    Dim imageDirName As String = ""
    Dim SHARED_PHOTORITE_DIRNAME As String = "PhotoRite Deluxe"

    Public Sub New()
        ' With fixed owner drawing, every item has the same height and is painted by
        ' ListBox_DrawItem instead of by the default text rendering.
        DrawMode = DrawMode.OwnerDrawFixed
    End Sub

    Dim components As System.ComponentModel.IContainer
    Dim theSelectedIndex As Integer ' We need this to find out the index of the last valid selected item
    '***************InitImage*********************
    Public Sub InitImageList(ByVal dirName As String)
        ' Clearing both lists together keeps the icon-to-item index pairing valid before the
        ' reload.
        iconArray.Clear()
        Me.Items.Clear()

        imageDirName = dirName
        Dim filelist() As String
        Dim i As Integer
        Try
            ' If the folder lookup throws, the fallback below uses a fixed path on drive C
            ' instead.
            applicationDir = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & SHARED_PHOTORITE_DIRNAME
        Catch ex As Exception
            applicationDir = "C:" & "\" & SHARED_PHOTORITE_DIRNAME
        End Try
        Try
            ' A missing or unreadable folder leaves the list empty and returns without reporting
            ' an error.
            filelist = System.IO.Directory.GetFiles(applicationDir & "\" & dirName)
        Catch
            Exit Sub
        End Try
        ' Each file is loaded without copying. Because AddImage inserts at the top, the list ends
        ' up in the reverse of GetFiles order.
        For i = 0 To filelist.Length - 1
            AddImage(filelist(i), False)
        Next i
    End Sub
    '***************AddImage	*********************

    Public Function AddImage(ByVal filename As String, ByVal needCopy As Boolean) As Boolean
        Dim extension As String = ""
        Try
            extension = System.IO.Path.GetExtension(filename)
        Catch
            Return False
        End Try
        ' The extension test ignores case. The decoded content is checked again below, so a
        ' renamed non-image file is still rejected.
        If extension.ToLower.Equals(".jpg") Or extension.ToLower.Equals(".jpe") Or extension.ToLower.Equals(".jpeg") Or extension.ToLower.Equals(".gif") Or extension.ToLower.Equals(".png") Or extension.ToLower.Equals(".bmp") Then
            Dim img As Bitmap
            Try
                ' The file is read fully into memory, so the bitmap is decoded from a memory
                ' stream and keeps no handle on the file itself.
                img = Bitmap.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(filename)))
            Catch
                Return False
            End Try

            If Not (img.RawFormat.Equals(Imaging.ImageFormat.Gif) Or img.RawFormat.Equals(Imaging.ImageFormat.Jpeg) Or img.RawFormat.Equals(Imaging.ImageFormat.Bmp) Or img.RawFormat.Equals(Imaging.ImageFormat.Png)) Then
                img.Dispose()
                Return False
            End If
            Dim NewBMP As New Bitmap(ThumbnailW, ThumbnailH, Imaging.PixelFormat.Format32bppArgb)
            Dim processImage As Graphics = Graphics.FromImage(NewBMP)
            processImage.PixelOffsetMode = PixelOffsetMode.Half
            processImage.InterpolationMode = InterpolationMode.Bilinear

            ' Worked cases: a 40x20 image is drawn unscaled at (20,30). A 200x100 image gets
            ' newheight 80*100/200 = 40 and is drawn 80x40 at y 20. A 100x200 or 50x100 image goes
            ' to the Else branch, gets newwidth 40, and is drawn 40x80 at x 20.
            If img.Width < ThumbnailW And img.Height < ThumbnailH Then
                processImage.DrawImage(img, (ThumbnailW - img.Width) \ 2, (ThumbnailH - img.Height) \ 2, img.Width, img.Height)
            ElseIf (img.Width / img.Height) > 1 Then
                Dim newheight As Integer = (ThumbnailW * img.Height) / img.Width 'new height 
                processImage.DrawImage(img, 0, (ThumbnailH - newheight) \ 2, ThumbnailW, newheight)
            Else
                Dim newwidth As Integer = (ThumbnailH * img.Width) / img.Height 'new width
                processImage.DrawImage(img, (ThumbnailW - newwidth) \ 2, 0, newwidth, ThumbnailH)
            End If
            processImage.Dispose()
            img.Dispose()


            ' Unique names are made by adding a counter: if "a.jpg" is already listed, the loop
            ' tries "a-1.jpg", then "a-2.jpg", comparing lowercase names only.
            Dim j As Integer = 1
            ' Make it lowercase, to prevent all capital case filename in Win95/98
            Dim filename2Write As String = System.IO.Path.GetFileName(filename).ToLower()
            While Me.Items.Contains(filename2Write)
                filename2Write = System.IO.Path.GetFileNameWithoutExtension(filename) & "-" & j & System.IO.Path.GetExtension(filename)
                filename2Write = filename2Write.ToLower()

                j = j + 1
            End While
            ' The copy goes into the current image folder under the unique name. File.Copy does
            ' not overwrite, so a file with that name already on disk makes the call return False.
            If needCopy Then
                Try
                    If Not System.IO.Directory.Exists(applicationDir & "\" & imageDirName) Then
                        System.IO.Directory.CreateDirectory(applicationDir & "\" & imageDirName)
                    End If
                Catch
                    NewBMP.Dispose()
                    Return False
                End Try
                Try
                    IO.File.Copy(filename, applicationDir & "\" & imageDirName & "\" & filename2Write)
                Catch
                    NewBMP.Dispose()
                    Return False
                End Try
            End If
            ' The stored icon is a clone. The temporary Icon and the native handle from GetHicon
            ' are released right after.
            Dim hIcon As IntPtr = NewBMP.GetHicon
            Dim tempIcon As Icon = Icon.FromHandle(hIcon)
            iconArray.Insert(0, CType(tempIcon.Clone(), Icon))
            tempIcon.Dispose()
            Common.GlobalFunction.DestroyIconHandle(hIcon)
            NewBMP.Dispose()
            ' Inserted at index 0, the same as the icon, to keep the two lists paired.
            Me.Items.Insert(0, filename2Write)
            If needCopy Then
                ' Only copied (newly added) images become selected; images loaded by InitImageList
                ' do not change the selection.
                Me.SelectedIndex = 0
            End If
            Return True
        Else
            Return False
        End If
    End Function
    '***************OwnerDrawing	*********************

    Private Sub ListBox_DrawItem(ByVal sender As Object, ByVal e As DrawItemEventArgs) Handles MyBase.DrawItem
        Dim newColorMatrix As System.Drawing.Imaging.ColorMatrix

        ' Index is -1 when there is nothing to draw, such as in an empty list; then only the
        ' background is painted.
        If e.Index >= 0 Then
            anIcon = CType(iconArray(e.Index), Icon)
            Dim iconWidth As Integer = anIcon.Width
            iconWidth = anIcon.Height

            If Me.Enabled Then
                Me.BackColor = SystemColors.Window
                e.DrawBackground()
                ' The offsets of 7 and 4 pixels place the thumbnail inside the item bounds.
                e.Graphics.DrawIcon(anIcon, e.Bounds.Left + 7, e.Bounds.Top + 4)
            Else
                Me.BackColor = SystemColors.Control

                ' Create a color matrix
                Dim pixelsMatrix(4)() As Single

                pixelsMatrix(0) = New Single() {0.3, 0.3, 0.3, 1, 1}
                pixelsMatrix(1) = New Single() {0.1, 0.1, 0.1, 1, 1}
                pixelsMatrix(2) = New Single() {0.1, 0.1, 0.1, 1, 1}
                pixelsMatrix(3) = New Single() {0.3, 0.3, 0.3, 1, 1}
                pixelsMatrix(4) = New Single() {0.08, 0.08, 0.08, 0, 1}


                newColorMatrix = New ColorMatrix(pixelsMatrix)

                ' Create a bitmap result
                Dim resultImage As New Bitmap(anIcon.Width, anIcon.Height)

                ' Create a new ImageAttributes object
                Dim imageAttributes As New Imaging.ImageAttributes

                ' Pass the color matrix to the attributes object
                imageAttributes.SetColorMatrix(newColorMatrix)

                ' Draw the orignal image into the result image using the attributes object
                Dim sourceRect As New Rectangle(e.Bounds.Left + 7, e.Bounds.Top + 4, anIcon.Width, anIcon.Height)

                Dim iconBitmap As Bitmap = anIcon.ToBitmap
                e.Graphics.DrawImage(iconBitmap, sourceRect, 0, 0, anIcon.Width, anIcon.Height, GraphicsUnit.Pixel, imageAttributes)
                iconBitmap.Dispose()
                imageAttributes.Dispose()
                resultImage.Dispose()
            End If
        Else
            e.DrawBackground()
            Return
        End If
    End Sub
    ''' <summary>
    ''' The result is only valid after InitImageList has set the folder. The index must be a valid
    ''' item index.
    ''' </summary>
    Public Function GetImagePath(ByVal index As Integer) As String
        Return applicationDir & "\" & imageDirName & "\" & Me.Items(index)
    End Function
    '***************DelImage	*********************
    Public Function DelImage(ByVal index As Integer)
        ' The icon and the item are removed at the same index, and the file is deleted last. If
        ' the deletion throws, the entry is already gone from the list.
        Dim str As String = Me.Items(index)

        iconArray.RemoveAt(index)
        Me.Items.RemoveAt(index)

        System.IO.File.Delete(applicationDir & "\" & imageDirName & "\" & str)
    End Function
End Class

End Namespace

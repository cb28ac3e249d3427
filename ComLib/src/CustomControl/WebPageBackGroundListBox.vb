' A list box that shows a 100-by-100 thumbnail for each image file in the Web Resources\background
' folder beside the entry assembly. The constructor builds each thumbnail as an Icon in iconArray
' and adds the file name to Items at the same step. Because of this, an item's index is also its
' icon's index, and the DrawItem handler relies on that pairing to draw the icon for each row.
Namespace CustomControl
Public Class WebPageBackGroundListBox
    Inherits ListBox
    Friend WithEvents algorithmIcon As System.Windows.Forms.ImageList
    Friend WithEvents pointerIcon As System.Windows.Forms.ImageList

    Public Sub New()

        Me.DrawMode = DrawMode.OwnerDrawFixed

        Dim tempString As String
        Dim theFiles As String()

        Try
            tempString = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetEntryAssembly.Location)
            theFiles = System.IO.Directory.GetFiles(tempString + "\Web Resources\background")
        Catch
            ' If the assembly path or the folder cannot be read, the list is left empty.
            Return
        End Try

        Dim currentfile As String

        Dim theExtension As String
        Dim tempBitmap As Bitmap

        Dim i As Integer

        For i = 0 To theFiles.Length - 1

            currentfile = theFiles(i)

            theExtension = ""
            Try
                theExtension = System.IO.Path.GetExtension(currentfile)
            Catch
                Continue For
            End Try


            ' The extension check ignores case, and files whose decoded format is not GIF, JPEG or
            ' BMP are skipped as well.
            If (theExtension.ToLower.Equals(".jpg")) Or (theExtension.ToLower.Equals(".gif")) Or (theExtension.ToLower.Equals(".bmp")) Then

                Try
                    ' The image is decoded from an in-memory copy of the bytes, so no file stream
                    ' stays open behind the bitmap; files that cannot be read or decoded are
                    ' skipped.
                    tempBitmap = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(currentfile)))
                Catch
                    Continue For
                End Try

                If (tempBitmap.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Gif)) Or (tempBitmap.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Jpeg)) Or _
              (tempBitmap.RawFormat.Equals(System.Drawing.Imaging.ImageFormat.Bmp)) Then

                    Dim thumbnail As New Bitmap(100, 100)
                    Dim g As Graphics = Graphics.FromImage(thumbnail)

                    g.PixelOffsetMode = System.Drawing.Drawing2D.PixelOffsetMode.Half
                    g.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.Bilinear

                    Dim theHeight As Integer
                    Dim theWidth As Integer
                    ' Images smaller than 100 in both directions are centred without scaling;
                    ' otherwise the longer side is scaled to 100 and the other is centred, so a
                    ' 400 by 200 image becomes 100 by 50, drawn at y 25.
                    If ((tempBitmap.Width < 100) And (tempBitmap.Height < 100)) Then
                        g.DrawImage(tempBitmap, (100 - tempBitmap.Width) \ 2, (100 - tempBitmap.Height) \ 2, tempBitmap.Width, tempBitmap.Height)
                    ElseIf ((tempBitmap.Width / tempBitmap.Height) > 1) Then
                        theHeight = (100 * tempBitmap.Height) / tempBitmap.Width
                        g.DrawImage(tempBitmap, 0, (100 - theHeight) \ 2, 100, theHeight)
                    Else
                        theWidth = (100 * tempBitmap.Width) / tempBitmap.Height
                        g.DrawImage(tempBitmap, (100 - theWidth) \ 2, 0, theWidth, 100)
                    End If


                    g.Dispose()
                    Dim hIcon As IntPtr = thumbnail.GetHicon
                    ' A clone of the icon is stored, so the handle from GetHicon can be passed to
                    ' DestroyIconHandle right afterwards.
                    iconArray.Add(CType(Icon.FromHandle(hIcon).Clone(), Icon))
                    Common.GlobalFunction.DestroyIconHandle(hIcon)
                    thumbnail.Dispose()
                    Me.Items.Add(System.IO.Path.GetFileName(currentfile))

                End If
                tempBitmap.Dispose()
            End If
        Next i

    End Sub

    Private Sub ListBox_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem

        ' A negative index means there is no item to draw, so only the background is painted.
        If e.Index < 0 Then

            e.DrawBackground()
            Return
        End If

        anIcon = CType(iconArray(e.Index), Icon)

        Dim i As Integer
        i = anIcon.Width
        i = anIcon.Height


        e.DrawBackground()
        e.Graphics.DrawIcon(anIcon, e.Bounds.Left + 5, e.Bounds.Top + 5)

    End Sub

    Private iconArray As New ArrayList()

    Private anIcon As Icon

    Private Const ThumbnailW As Integer = 100
    Private Const ThumbnailH As Integer = 100

    Private components As System.ComponentModel.IContainer

    Dim theSelectedIndex As Integer

End Class
End Namespace

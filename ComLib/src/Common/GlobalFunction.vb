Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Common

    ''' <summary>
    ''' Shared helpers for a Windows Forms photo program: path shortening and splitting, file-type
    ''' checks by extension, binary-serialized object files, JPEG/BMP/TIFF saving with EXIF carried
    ''' over, message boxes, an HTTP POST client and a small text-file store. Module fields hold
    ''' state for the whole process: the proxy settings written by SetProxy and read by
    ''' HTTP_POST_Request, and the form stored by LibraryInitialization. Both SaveImageToFile
    ''' overloads follow one pipeline. They gather property items from a source bitmap, open the
    ''' output with CreateNew and fall back to a prompted or forced overwrite, stamp tags 270, 305
    ''' and 306, then pick the encoder from the file extension. IsPhotoFixedBeforeByEXIF reads back
    ''' the tag-270 marker that the save methods write.
    ''' </summary>
    Public Module GlobalFunction
        Private SYSTEM_FOLDER As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
        ''' <summary>
        ''' Proxy settings written by SetProxy and read again by HTTP_POST_Request on every call;
        ''' the port stays a string until that method parses it.
        ''' </summary>
        Private proxyAddress As String
        Private proxyPort As String
        Private proxyUsername As String
        Private proxyPassword As String
        Private useProxy As Boolean
        Private parentForm As System.Windows.Forms.Form
        ''' <summary>
        ''' Stores the given form in the module-wide parentForm field, which, like every module
        ''' field, is shared across the process.
        ''' </summary>
        Public Sub LibraryInitialization(ByRef parent As System.Windows.Forms.Form)
            parentForm = parent
        End Sub

        ''' <summary>
        ''' Declare resolves the user32 export only when first called, so the platform check in
        ''' DestroyIconHandle keeps it from being loaded elsewhere.
        ''' </summary>
        Private Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As IntPtr) As Boolean

        ''' <summary>
        ''' Frees an icon handle made by Bitmap.GetHicon, which Icon.FromHandle does not own. user32
        ''' exists only on Windows; elsewhere nothing is freed.
        ''' </summary>
        Friend Sub DestroyIconHandle(ByVal hIcon As IntPtr)
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then DestroyIcon(hIcon)
        End Sub

        ''' <summary>
        ''' Returns True only when tag 270 of b, decoded as ASCII and trimmed, equals the trimmed
        ''' autoFixFlag, the value both SaveImageToFile overloads write for auto-fixed images.
        ''' Nothing, a missing tag or any exception while reading gives False.
        ''' </summary>
        Public Function IsPhotoFixedBeforeByEXIF(ByRef b As System.Drawing.Bitmap) As Boolean
            Dim enc As System.Text.ASCIIEncoding
            Dim pItem As System.Drawing.Imaging.PropertyItem
            Dim pValue As Object
            Dim str As String
            If b Is Nothing Then Return False
            Try
                Dim arrProp() As System.Drawing.Imaging.PropertyItem

                arrProp = b.PropertyItems
                For Each pt As System.Drawing.Imaging.PropertyItem In arrProp
                    If Not pt Is Nothing Then
                        Try
                            If pt.Id = 270 Then
                                enc = New System.Text.ASCIIEncoding
                                pItem = b.GetPropertyItem(pt.Id)
                                pValue = pItem.Value
                                ' Decodes pItem.Len - 1 bytes, dropping the last byte, which ends
                                ' an EXIF ASCII value with a null; a zero-length item makes the
                                ' count -1, which throws and is caught as False.
                                str = enc.GetString(pValue, 0, pItem.Len - 1)
                                If str.Trim.Equals(autoFixFlag.Trim) Then Return True
                            End If
                        Catch
                            Return False
                        End Try
                    End If
                Next
            Catch
                Return False
            End Try
            Return False
        End Function

        ''' <summary>
        ''' Shortens a backslash path for prompts. When there are four or more segments it keeps the
        ''' first two and the last, with .. between them. Example: C:\a\b\c\d.jpg splits into 5
        ''' parts and becomes C:\a\..\d.jpg, while C:\a\b.jpg has 3 parts and is rebuilt unchanged.
        ''' Forward slashes are not split on, so such a path comes back whole.
        ''' </summary>
        Public Function ShortenedFileDisplayString(ByVal filepath As String) As String
            Dim paths As String
            Dim splited() As String
            Dim nPath As Integer
            Dim outString As String

            paths = filepath
            splited = paths.Split("\")
            nPath = splited.Length

            If nPath >= 4 Then
                outString = splited(0) + "\" + splited(1) + "\..\" + splited(nPath - 1)
            ElseIf nPath >= 3 Then
                outString = splited(0) + "\" + splited(1) + "\" + splited(2)
            ElseIf nPath >= 2 Then
                outString = splited(0) + "\" + splited(1)
            Else
                outString = splited(0)
            End If
            Return outString
        End Function

        ''' <summary>
        ''' Splits inStr on the whole string sp, not on single characters. Empty pieces between
        ''' adjacent separators are kept, but a trailing separator adds no empty piece: a,,b, with
        ''' sp , gives a, an empty string, and b. With no separator present, the result is a
        ''' one-element array holding inStr.
        ''' </summary>
        Public Function StringSplitter(ByVal inStr As String, ByVal sp As String) As String()
            Dim idx As Integer
            Dim res As New ArrayList

            idx = inStr.IndexOf(sp)
            If idx < 0 Then
                res.Add(inStr)
                Return res.ToArray(GetType(String))
            End If

            res.Add(inStr.Substring(0, idx))
            inStr = inStr.Substring(idx + sp.Length)
            ' The loop ends either when the remainder after a separator is empty or, via Exit
            ' While, after the last piece with no further separator is added.
            While inStr.Length > 0
                idx = inStr.IndexOf(sp)
                If idx >= 0 Then
                    res.Add(inStr.Substring(0, idx))
                    inStr = inStr.Substring(idx + sp.Length)
                ElseIf inStr.Length > 0 Then
                    res.Add(inStr)
                    Exit While
                End If
            End While
            Return res.ToArray(GetType(String))
        End Function

        ''' <summary>
        ''' Makes a new bitmap with the same size and pixel format and draws o into it, so the copy
        ''' has no tie to o's source; SaveImageToFile uses it to free a loaded file.
        ''' Graphics.FromImage throws for indexed pixel formats, and o's property items are not
        ''' carried into the copy.
        ''' </summary>
        Public Function CopyBitmapByGraphics(ByRef o As Bitmap) As Bitmap
            Dim n As Bitmap = New Bitmap(o.Width, o.Height, o.PixelFormat)
            Dim g As Graphics = Graphics.FromImage(n)
            g.DrawImage(o, 0, 0, o.Width, o.Height)
            g.Dispose()
            Return n
        End Function

#Region " File IO "
        ''' <summary>
        ''' Opens the file read-only and returns whatever BinaryFormatter deserializes from it, or
        ''' Nothing. Only an IOException on open, such as a missing file, becomes Nothing; other
        ''' open failures such as UnauthorizedAccessException reach the caller. A deserialization
        ''' failure closes the stream and returns Nothing, so a bad file and a missing one look
        ''' alike.
        ''' </summary>
        Public Function ReadObjectFromFile(ByVal inputFilename As String) As Object
            Dim fstream As System.IO.FileStream = Nothing
            Try
                fstream = New System.IO.FileStream(inputFilename, System.IO.FileMode.Open, IO.FileAccess.Read)
            Catch ex As System.IO.IOException
                Return Nothing
            End Try

            Dim BinaryFileObject As New BinaryFormatter
            Dim obj As Object
            Try
                obj = CType(BinaryFileObject.Deserialize(fstream), Object)
            Catch
                Try
                    fstream.Close()
                Catch
                    Return Nothing
                End Try
                Return Nothing
            End Try
            ' A failure while closing discards the object already read and returns Nothing.
            Try
                fstream.Close()
            Catch
                Return Nothing
            End Try
            Return obj
        End Function

        ''' <summary>
        ''' Serializes obj with BinaryFormatter into outputFilename and reports the outcome as a
        ''' FileAccessResponse. CreateNew is tried first so an existing file is not replaced
        ''' unasked, and any IOException from it is handled as file-exists. With promptOverwrite
        ''' True the user is asked and No gives NothingIsDone; with False the file is replaced
        ''' directly. The flag's sense is the reverse of overwrite in SaveImageToFile.
        ''' </summary>
        Public Function WriteObjectToFile(ByVal outputFilename As String, ByRef obj As Object, ByVal promptOverwrite As Boolean) As FileAccessResponse
            Dim fstream As System.IO.FileStream = Nothing
            Try
                ' UnauthorizedAccessException is not an IOException, so on this first open it is
                ' not caught and propagates to the caller.
                fstream = New System.IO.FileStream(outputFilename, System.IO.FileMode.CreateNew, IO.FileAccess.Write)
            Catch ex As System.IO.IOException
                If promptOverwrite Then
                    Dim response As MsgBoxResult = MsgBox(GetResourcesString("ML_Save_Overwrite") + " " + ShortenedFileDisplayString(outputFilename) + "?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, GetResourcesString("ML_Save_SaveTitle"))
                    If response = MsgBoxResult.Yes Then
                        Try
                            ' FileMode.Create truncates the existing file; a read-only file raises
                            ' UnauthorizedAccessException, mapped to FileIsReadOnly.
                            fstream = New System.IO.FileStream(outputFilename, System.IO.FileMode.Create, IO.FileAccess.Write)
                        Catch exReadOnly As UnauthorizedAccessException
                            Return FileAccessResponse.FileIsReadOnly
                        Catch
                            Return FileAccessResponse.CannotGetFileStream
                        End Try
                    Else
                        Return FileAccessResponse.NothingIsDone
                    End If
                Else
                    Try
                        fstream = New System.IO.FileStream(outputFilename, System.IO.FileMode.Create, IO.FileAccess.Write)
                    Catch exReadOnly As UnauthorizedAccessException
                        Return FileAccessResponse.FileIsReadOnly
                    Catch
                        Return FileAccessResponse.CannotGetFileStream
                    End Try
                End If
            End Try

            Dim BinaryFileObj As New BinaryFormatter
            ' A serialization failure, for example from a non-serializable member of obj, closes
            ' the stream and reports UnknownError; whatever was written stays on disk.
            Try
                BinaryFileObj.Serialize(fstream, obj)
            Catch
                Try
                    fstream.Close()
                Catch
                    Return FileAccessResponse.UnknownError
                End Try
                Return FileAccessResponse.UnknownError
            End Try

            Try
                fstream.Close()
            Catch
                Return FileAccessResponse.UnknownError
            End Try

            Return FileAccessResponse.Success
        End Function
#End Region

#Region " Image IO "
        ''' <summary>
        ''' Writes the bitmap at currentHistoryIndex of theImageInfo to outputFilename, carrying
        ''' EXIF and resolution from history entry 1. Property items are gathered first. The source
        ''' file lock is released when saving over it, then the output stream is opened and the tags
        ''' are set just before encoding. The bitmap saved is the history bitmap itself, so the tags
        ''' and resolution set here stay on it after the call.
        ''' </summary>
        Public Function SaveImageToFile(ByRef theImageInfo As Toolkit.ImageInfo, ByVal currentHistoryIndex As Integer, ByVal outputFilename As String, ByVal imageQuality As Integer, ByVal overwrite As Boolean, ByRef pipImagePanel As CustomControl.PCImagePanel) As FileAccessResponse
            Dim fstream As System.IO.FileStream
            Dim imageEncoders() As System.Drawing.Imaging.ImageCodecInfo
            Dim params As System.Drawing.Imaging.EncoderParameters
            Dim param As System.Drawing.Imaging.EncoderParameter
            Dim dateTime As String
            Dim exifBitmap As System.Drawing.Bitmap
            Dim bitmapToSave As System.Drawing.Bitmap
            Dim localExifInfo As System.Drawing.Imaging.PropertyItem
            Dim firmwareItem As System.Drawing.Imaging.PropertyItem
            Dim arrProp() As System.Drawing.Imaging.PropertyItem
            Dim exifInfo As System.Drawing.Imaging.PropertyItem

            ' get bitmap source
            Dim srcBitmap As Bitmap = theImageInfo.GetHistory(currentHistoryIndex).ImageBitmap

            'reserve exif imformation to exifBitmap
            exifBitmap = New Bitmap(10, 10)
            ' Any failure here, such as a missing history entry 1, leaves the scratch bitmap with
            ' whatever items were set so far, and saving continues.
            Try
                Dim oriBitmap As Bitmap = theImageInfo.GetHistory(1).ImageBitmap
                'transfer resolution from original
                srcBitmap.SetResolution(oriBitmap.HorizontalResolution, oriBitmap.VerticalResolution)

                For Each exifItem As System.Drawing.Imaging.PropertyItem In oriBitmap.PropertyItems
                    If Not exifItem Is Nothing Then
                        Try
                            ' These five ids are left out of the copy and never reach the output
                            ' file.
                            If exifItem.Id = &H501B Or exifItem.Id = &H5023 Or exifItem.Id = &H502D Or exifItem.Id = &H502E Or exifItem.Id = &H5030 Then
                                Continue For
                            End If

                            ' When this history step is already rotated, tag &H112 is rewritten to
                            ' a two-byte value of 1. BitConverter gives four bytes for the Int32
                            ' 1, and Len 2 limits the entry to the first two, 01 00.
                            If exifItem.Id = &H112 AndAlso theImageInfo.IsAlreadyRotated(currentHistoryIndex) Then
                                exifItem.Len = 2
                                exifItem.Value = BitConverter.GetBytes(1)
                            End If
                            exifBitmap.SetPropertyItem(exifItem)
                        Catch

                        End Try
                    End If
                Next
            Catch

            End Try

            ' The array is read before Dispose so the items sit in managed objects once the
            ' scratch bitmap is freed.
            arrProp = exifBitmap.PropertyItems
            exifBitmap.Dispose()

            ' if the image file is already locked, set unlock it so that we could save file to the same filename
            If outputFilename.ToLower.Equals(theImageInfo.ImageFilePath.ToLower) Then
                ' A bitmap loaded from a file keeps that file open, which would make opening the
                ' same path for writing fail. Entry 1 is therefore replaced with a drawn copy and
                ' the old bitmap is disposed to release the file.
                If theImageInfo.CurrentListViewItem.FileLocked Then
                    Dim bitmapForSave As Bitmap
                    Dim od As Toolkit.ImageData
                    od = theImageInfo.GetHistory(1)
                    bitmapForSave = od.ImageBitmap
                    Dim bitmapToDispose As Bitmap = CopyBitmapByGraphics(bitmapForSave)
                    od.ImageBitmap = bitmapForSave
                    ' When entry 1 is also the image being shown and saved, the panel and
                    ' srcBitmap switch to the copy before the old bitmap is disposed, so neither
                    ' draws nor saves a disposed bitmap.
                    If currentHistoryIndex = 1 Then
                        pipImagePanel.SetDisplayImage(bitmapToDispose)
                        srcBitmap = bitmapToDispose
                    End If
                    theImageInfo.GetHistory(1).ImageBitmap.Dispose()
                    theImageInfo.GetHistory(1).ImageBitmap = bitmapToDispose
                    ' Clearing FileLocked stops a later save to the same path from copying again.
                    theImageInfo.CurrentListViewItem.FileLocked = False
                End If
            End If

            ' get image encoder
            imageEncoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
            ' A single Quality parameter, used only by the JPEG branch; the BMP and TIFF saves do
            ' not take params.
            params = New System.Drawing.Imaging.EncoderParameters(1)
            param = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, imageQuality)
            params.Param(0) = param

            fstream = Nothing

            Try
                ' CreateNew fails when the file exists. UnauthorizedAccessException maps to
                ' NoAccessRight, and any other exception is handled as an existing file.
                fstream = New System.IO.FileStream(outputFilename, System.IO.FileMode.CreateNew, IO.FileAccess.Write)
            Catch exNoRight As UnauthorizedAccessException
                Return FileAccessResponse.NoAccessRight
            Catch ex As Exception
                ' Here overwrite True replaces the file without asking, and False asks first.
                ' MessageBox.Show returns a DialogResult stored as MsgBoxResult; Yes is 6 in both
                ' enums, so the comparison holds.
                If Not overwrite Then
                    Dim response As MsgBoxResult = MessageBox.Show(GetResourcesString("ML_Save_Overwrite") + " " + ShortenedFileDisplayString(outputFilename) + "?", GetResourcesString("ML_Save_SaveTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

                    If response = MsgBoxResult.Yes Then
                        Try
                            fstream = New IO.FileStream(outputFilename, FileMode.Create, FileAccess.Write)
                        Catch exReadOnly As UnauthorizedAccessException
                            Return FileAccessResponse.FileIsReadOnly
                        Catch
                            Return FileAccessResponse.CannotGetFileStream
                        End Try
                    Else
                        Return FileAccessResponse.NothingIsDone
                    End If
                Else
                    Try
                        fstream = New IO.FileStream(outputFilename, FileMode.Create, FileAccess.Write)
                    Catch exReadOnly As UnauthorizedAccessException
                        Return FileAccessResponse.FileIsReadOnly
                    Catch
                        Return FileAccessResponse.CannotGetFileStream
                    End Try
                End If
            End Try

            bitmapToSave = srcBitmap

            ' Builds a 24-hour timestamp as year:MM:dd HH:mm:ss with zero padding. For example,
            ' month 3, day 5, hour 9, minute 7 and second 42 give :03:05 09:07:42 after the year.
            Dim date_year As String = Date.Now.Year & ":"
            Dim date_month As String = IIf(Date.Now.Month >= 10, Date.Now.Month, "0" & Date.Now.Month) & ":"
            Dim date_day As String = IIf(Date.Now.Day >= 10, Date.Now.Day, "0" & Date.Now.Day) & " "
            Dim date_hour As String = IIf(Date.Now.Hour >= 10, Date.Now.Hour, "0" & Date.Now.Hour) & ":"
            Dim date_minute As String = IIf(Date.Now.Minute >= 10, Date.Now.Minute, "0" & Date.Now.Minute) & ":"
            Dim date_second As String = IIf(Date.Now.Second >= 10, Date.Now.Second, "0" & Date.Now.Second)
            dateTime = date_year & date_month & date_day & date_hour & date_minute & date_second

            Try
                ' Each gathered item is set on the bitmap being saved; an item the bitmap rejects
                ' is skipped without stopping the rest.
                For Each pt As System.Drawing.Imaging.PropertyItem In arrProp
                    Try
                        bitmapToSave.SetPropertyItem(pt)
                    Catch

                    End Try
                Next

            Catch

            End Try

            Try
                ' Items fetched from exifSrc are reused as containers, and only Len and Value are
                ' replaced, so each keeps the source item's type. Tag 270 gets autoFixFlag, the
                ' value IsPhotoFixedBeforeByEXIF looks for. All tag writes share one Try, so a tag
                ' missing from exifSrc skips every later write in this block.
                If theImageInfo.IsAlreadyAutoFixed(currentHistoryIndex) Then
                    exifInfo = Nothing
                    exifInfo = exifSrc.GetPropertyItem(270)
                    exifInfo.Len = System.Text.Encoding.ASCII.GetBytes(autoFixFlag).Length
                    exifInfo.Value = System.Text.Encoding.ASCII.GetBytes(autoFixFlag)

                    bitmapToSave.SetPropertyItem(exifInfo)
                End If

                ' Tag 305 receives firmwareName and tag 306 the timestamp built above; both are
                ' set on the bitmap only after both items are prepared.
                firmwareItem = Nothing
                firmwareItem = exifSrc.GetPropertyItem(305)
                firmwareItem.Len = System.Text.Encoding.ASCII.GetBytes(firmwareName).Length
                firmwareItem.Value = System.Text.Encoding.ASCII.GetBytes(firmwareName)

                localExifInfo = Nothing
                localExifInfo = exifSrc.GetPropertyItem(306)
                localExifInfo.Len = System.Text.Encoding.ASCII.GetBytes(dateTime).Length
                localExifInfo.Value = System.Text.Encoding.ASCII.GetBytes(dateTime)

                bitmapToSave.SetPropertyItem(firmwareItem)
                bitmapToSave.SetPropertyItem(localExifInfo)
            Catch ex As Exception
            End Try

            'save to stream
            Dim ext As String
            ' The extension without its dot selects the format, and for JPEG the encoder at index
            ' 1 of the GDI+ encoder list is used with the quality parameter. An output name with
            ' no extension makes Remove throw, which closes the stream and returns UnknownError.
            Try
                ext = System.IO.Path.GetExtension(outputFilename).Remove(0, 1)
                If IsAcceptableJPEG_byExtension(ext) Then
                    bitmapToSave.Save(fstream, imageEncoders(1), params)
                ElseIf IsAcceptableBMP_byExtension(ext) Then
                    bitmapToSave.Save(fstream, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf IsAcceptableTIFF_byExtension(ext) Then
                    bitmapToSave.Save(fstream, System.Drawing.Imaging.ImageFormat.Tiff)
                End If
            Catch ex As Exception
                Try
                    If fstream IsNot Nothing Then fstream.Close()
                Catch
                    Return FileAccessResponse.UnknownError
                End Try
                Return FileAccessResponse.UnknownError
            End Try

            ' Close flushes the encoded bytes, so a failure here reports UnknownError even though
            ' encoding itself finished.
            Try
                If fstream IsNot Nothing Then fstream.Close()
            Catch
                Return FileAccessResponse.UnknownError
            End Try

            Return FileAccessResponse.Success
        End Function

        ''' <summary>
        ''' Runs the same save pipeline for a bitmap the caller supplies, with property items taken
        ''' from exifBitmap. The same five ids are skipped while items are being set, not
        ''' beforehand. There is no history lookup, orientation reset, resolution copy or file-lock
        ''' release, and forceEXIFtoAutoFixed decides whether tag 270 gets autoFixFlag. exifBitmap
        ''' is only read and is not disposed here, while srcBitmap itself receives the tags.
        ''' </summary>
        Public Function SaveImageToFile(ByRef srcBitmap As System.Drawing.Bitmap, ByVal outputFilename As String, ByVal imageQuality As Integer, ByVal overwrite As Boolean, ByRef exifBitmap As System.Drawing.Bitmap, ByVal forceEXIFtoAutoFixed As Boolean) As FileAccessResponse
            Dim fstream As System.IO.FileStream
            Dim imageEncoders() As System.Drawing.Imaging.ImageCodecInfo
            Dim params As System.Drawing.Imaging.EncoderParameters
            Dim param As System.Drawing.Imaging.EncoderParameter
            Dim dateTime As String
            Dim bitmapToSave As System.Drawing.Bitmap
            Dim localExifInfo As System.Drawing.Imaging.PropertyItem
            Dim firmwareItem As System.Drawing.Imaging.PropertyItem
            Dim DateTimeItem As System.Drawing.Imaging.PropertyItem

            ' The array is taken before any tag is set on srcBitmap, so later SetPropertyItem
            ' calls do not change what is copied.
            Dim arrProp() As System.Drawing.Imaging.PropertyItem = exifBitmap.PropertyItems

            ' get image encoder
            imageEncoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
            params = New System.Drawing.Imaging.EncoderParameters(1)
            param = New System.Drawing.Imaging.EncoderParameter(System.Drawing.Imaging.Encoder.Quality, imageQuality)
            params.Param(0) = param

            fstream = Nothing

            ' Same open sequence as the other overload: NoAccessRight for permission errors,
            ' otherwise a prompted or direct overwrite depending on overwrite.
            Try
                fstream = New System.IO.FileStream(outputFilename, System.IO.FileMode.CreateNew, IO.FileAccess.Write)
            Catch ex As UnauthorizedAccessException
                Return FileAccessResponse.NoAccessRight
            Catch
                If Not overwrite Then
                    Dim response As MsgBoxResult = MessageBox.Show(GetResourcesString("ML_Save_Overwrite") + " " + ShortenedFileDisplayString(outputFilename) + "?", GetResourcesString("ML_Save_SaveTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
                    If response = MsgBoxResult.Yes Then
                        Try
                            fstream = New IO.FileStream(outputFilename, FileMode.Create, FileAccess.Write)
                        Catch exReadOnly As UnauthorizedAccessException
                            Return FileAccessResponse.FileIsReadOnly
                        Catch
                            Return FileAccessResponse.CannotGetFileStream
                        End Try
                    Else
                        Return FileAccessResponse.NothingIsDone
                    End If
                Else
                    Try
                        fstream = New IO.FileStream(outputFilename, FileMode.Create, FileAccess.Write)
                    Catch exReadOnly As UnauthorizedAccessException
                        Return FileAccessResponse.FileIsReadOnly
                    Catch
                        Return FileAccessResponse.CannotGetFileStream
                    End Try
                End If
            End Try

            bitmapToSave = srcBitmap

            ' generate date time for zalbum
            Dim date_year As String = Date.Now.Year & ":"
            Dim date_month As String = IIf(Date.Now.Month >= 10, Date.Now.Month, "0" & Date.Now.Month) & ":"
            Dim date_day As String = IIf(Date.Now.Day >= 10, Date.Now.Day, "0" & Date.Now.Day) & " "
            Dim date_hour As String = IIf(Date.Now.Hour >= 10, Date.Now.Hour, "0" & Date.Now.Hour) & ":"
            Dim date_minute As String = IIf(Date.Now.Minute >= 10, Date.Now.Minute, "0" & Date.Now.Minute) & ":"
            Dim date_second As String = IIf(Date.Now.Second >= 10, Date.Now.Second, "0" & Date.Now.Second)
            dateTime = date_year & date_month & date_day & date_hour & date_minute & date_second

            Try
                For Each pt As System.Drawing.Imaging.PropertyItem In arrProp
                    Try
                        If pt.Id = &H501B Or pt.Id = &H5023 Or pt.Id = &H502D Or pt.Id = &H502E Or pt.Id = &H5030 Then
                            Continue For
                        End If
                        bitmapToSave.SetPropertyItem(pt)
                    Catch

                    End Try
                Next

            Catch

            End Try

            Try
                ' Despite its name, DateTimeItem carries tag 270 with autoFixFlag; the timestamp
                ' goes into tag 306 further down.
                If forceEXIFtoAutoFixed Then
                    DateTimeItem = Nothing
                    DateTimeItem = exifSrc.GetPropertyItem(270)
                    DateTimeItem.Len = System.Text.Encoding.ASCII.GetBytes(autoFixFlag).Length
                    DateTimeItem.Value = System.Text.Encoding.ASCII.GetBytes(autoFixFlag)

                    bitmapToSave.SetPropertyItem(DateTimeItem)
                End If

                firmwareItem = Nothing
                firmwareItem = exifSrc.GetPropertyItem(305)
                firmwareItem.Len = System.Text.Encoding.ASCII.GetBytes(firmwareName).Length
                firmwareItem.Value = System.Text.Encoding.ASCII.GetBytes(firmwareName)

                localExifInfo = Nothing
                localExifInfo = exifSrc.GetPropertyItem(306)
                localExifInfo.Len = System.Text.Encoding.ASCII.GetBytes(dateTime).Length
                localExifInfo.Value = System.Text.Encoding.ASCII.GetBytes(dateTime)

                bitmapToSave.SetPropertyItem(firmwareItem)
                bitmapToSave.SetPropertyItem(localExifInfo)
            Catch
            End Try

            'save to stream
            Dim ext As String
            ' Extension dispatch as in the other overload; an extension matching none of the three
            ' branches writes nothing before the stream is closed.
            Try
                ext = System.IO.Path.GetExtension(outputFilename).Remove(0, 1)
                If IsAcceptableJPEG_byExtension(ext) Then
                    bitmapToSave.Save(fstream, imageEncoders(1), params)
                ElseIf IsAcceptableBMP_byExtension(ext) Then
                    bitmapToSave.Save(fstream, System.Drawing.Imaging.ImageFormat.Bmp)
                ElseIf IsAcceptableTIFF_byExtension(ext) Then
                    bitmapToSave.Save(fstream, System.Drawing.Imaging.ImageFormat.Tiff)
                End If
            Catch
                Try
                    If fstream IsNot Nothing Then fstream.Close()
                Catch
                    Return FileAccessResponse.UnknownError
                End Try
                Return FileAccessResponse.UnknownError
            End Try

            Try
                If fstream IsNot Nothing Then fstream.Close()
            Catch
                Return FileAccessResponse.UnknownError
            End Try

            Return FileAccessResponse.Success
        End Function

        ''' <summary>
        ''' Only Format24bppRgb counts as acceptable; 32-bit and indexed formats return False.
        ''' </summary>
        Public Function AcceptableJPEGPixelFormat(ByVal pf As System.Drawing.Imaging.PixelFormat) As Boolean
            Return (pf = System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        End Function

        ''' <summary>
        ''' Case-insensitive match against jpg, jpe, jpeg, bmp, tif and tiff. The argument is the
        ''' extension without its dot, so .jpg returns False.
        ''' </summary>
        Public Function IsAcceptableImage_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("jpg") Or extensionName.ToLower.Equals("jpe") Or extensionName.ToLower.Equals("jpeg") Or extensionName.ToLower.Equals("bmp") Or extensionName.ToLower.Equals("tif") Or extensionName.ToLower.Equals("tiff"))
        End Function

        ''' <summary>
        ''' photo.JPG yields JPG and passes. A name with no extension yields an empty string, so
        ''' Remove(0, 1) throws and the Catch returns False.
        ''' </summary>
        Public Function IsAcceptableImage_byFilename(ByVal filename As String) As Boolean
            Try
                Return IsAcceptableImage_byExtension(System.IO.Path.GetExtension(filename).Remove(0, 1))
            Catch
                Return False
            End Try

        End Function

        Public Function IsAcceptableJPEG_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("jpg") Or extensionName.ToLower.Equals("jpe") Or extensionName.ToLower.Equals("jpeg"))
        End Function

        Public Function IsAcceptableBMP_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("bmp"))
        End Function

        Public Function IsAcceptableTIFF_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("tif") Or extensionName.ToLower.Equals("tiff"))
        End Function
#End Region

#Region " Media IO "
        ''' <summary>
        ''' Case-insensitive match against avi, mpg, mpeg and wav, with the extension given without
        ''' its dot.
        ''' </summary>
        Public Function IsAcceptableMedia_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("avi") Or extensionName.ToLower.Equals("mpg") Or extensionName.ToLower.Equals("mpeg") Or extensionName.ToLower.Equals("wav"))
        End Function

        ''' <summary>
        ''' Same extraction as IsAcceptableImage_byFilename: a name with no extension makes Remove
        ''' throw and returns False.
        ''' </summary>
        Public Function IsAcceptableMedia_byFilename(ByVal filename As String) As Boolean
            Try
                Return IsAcceptableMedia_byExtension(System.IO.Path.GetExtension(filename).Remove(0, 1))
            Catch
                Return False
            End Try
        End Function

        ''' <summary>
        ''' This check and the two below each test one subset of the media list, ignoring case.
        ''' </summary>
        Public Function IsAcceptableAVIMedia_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("avi"))
        End Function
        Public Function IsAcceptableMPEGMedia_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("mpeg") Or extensionName.ToLower.Equals("mpg"))
        End Function
        Public Function IsAcceptableWAVEMedia_byExtension(ByVal extensionName As String) As Boolean
            Return (extensionName.ToLower.Equals("wav"))
        End Function
#End Region

#Region " Date, Time Utility "
        ''' <summary>
        ''' Returns the local date as yyyyMMdd with no separators; month 3 and day 5 give the year
        ''' followed by 0305. Each IIf pads single digits by choosing between the number and a
        ''' string with a leading 0.
        ''' </summary>
        Public Function GetTodayDate() As String
            Dim d As Date = Date.Today
            Return d.Year & IIf(d.Month < 10, "0" & d.Month, d.Month) & IIf(d.Day < 10, "0" & d.Day, d.Day)
        End Function
#End Region

#Region " Message Box "
        ''' <summary>
        ''' Shows a modal OK box owned by parent, with the caption taken from the ML_Global_Warning
        ''' resource string.
        ''' </summary>
        Public Sub WarningMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String)
            MessageBox.Show(parent, msg, GetResourcesString("ML_Global_Warning"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub

        ''' <summary>
        ''' Same warning box with a caption from the caller instead of the resource string.
        ''' </summary>
        Public Sub WarningMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String, ByVal title As String)
            MessageBox.Show(parent, msg, title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub

        ''' <summary>
        ''' Error box captioned by the ML_Global_Error resource string; the overload below takes the
        ''' caption from the caller.
        ''' </summary>
        Public Sub ErrorMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String)
            MessageBox.Show(parent, msg, GetResourcesString("ML_Global_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        Public Sub ErrorMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String, ByVal title As String)
            MessageBox.Show(parent, msg, title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' Information box captioned by the ML_Global_Info resource string; the overload below
        ''' takes the caption from the caller.
        ''' </summary>
        Public Sub InformationMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String)
            MessageBox.Show(parent, msg, GetResourcesString("ML_Global_Info"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Sub InformationMessage(ByVal parent As Windows.Forms.Form, ByVal msg As String, ByVal title As String)
            MessageBox.Show(parent, msg, title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub
#End Region

#Region " HTTP "
        ''' <summary>
        ''' Stores the settings for later HTTP_POST_Request calls without checking them, so a
        ''' non-numeric port fails only when a request parses it, and that failure returns the
        ''' connection error string.
        ''' </summary>
        Public Sub SetProxy(ByVal m_useProxy As Boolean, ByVal m_proxyAddress As String, ByVal m_proxyPort As String, ByVal m_proxyUsername As String, ByVal m_proxyPassword As String)
            useProxy = m_useProxy
            proxyAddress = m_proxyAddress
            proxyPort = m_proxyPort
            proxyUsername = m_proxyUsername
            proxyPassword = m_proxyPassword
        End Sub
        ''' <summary>
        ''' Posts inputData as a UTF-8 form-encoded body to the GalleryServiceURL app setting, or to
        ''' the built-in address when that setting is absent, and returns the response body decoded
        ''' as UTF-8. Cookies go through the caller's container, so a session set by one call is
        ''' sent on later calls that share it. Any exception, including HTTP error statuses that
        ''' make GetResponse throw, returns the fixed text Cannot connect to server.
        ''' </summary>
        Public Function HTTP_POST_Request(ByVal inputData As String, ByRef cookies As System.Net.CookieContainer) As String
            Try
                Dim serverURL As String = If(System.Configuration.ConfigurationManager.AppSettings("GalleryServiceURL"), "https://www.photoalbum-service.example/album_remote.php")
                Dim request As HttpWebRequest = CType(HttpWebRequest.Create(serverURL), HttpWebRequest)
                request.Method = "POST"
                ' The 30000 ms timeout applies to GetRequestStream and GetResponse.
                request.Timeout = 30000
                If useProxy Then
                    request.Proxy = New System.Net.WebProxy(proxyAddress, Int32.Parse(proxyPort))
                    ' An empty username sends no proxy credentials; the proxy applies to every
                    ' request while useProxy is True.
                    If proxyUsername.Length > 0 Then
                        request.Proxy.Credentials = New System.Net.NetworkCredential(proxyUsername, proxyPassword)
                    End If
                End If

                Dim requestStream As Stream
                Dim PostData As String

                PostData = inputData
                Dim encoder As New UTF8Encoding
                Dim DataStream As Byte() = encoder.GetBytes(PostData)
                request.ContentType = "application/x-www-form-urlencoded"
                request.CookieContainer = cookies
                ' ContentLength is the byte count after UTF-8 encoding, not the character count: a
                ' two-byte character such as é adds 2.
                request.ContentLength = DataStream.Length

                requestStream = request.GetRequestStream()
                Try
                    requestStream.Write(DataStream, 0, DataStream.Length)
                Finally
                    ' The request stream is closed before GetResponse so the server receives the
                    ' complete body.
                    requestStream.Close()
                End Try

                Dim response As HttpWebResponse
                response = CType(request.GetResponse(), HttpWebResponse)
                Try
                    Dim streamIn As New StreamReader(response.GetResponseStream(), encoder)
                    Try
                        Dim strResponse As String = streamIn.ReadToEnd()

                        Return strResponse
                    Finally
                        streamIn.Close()
                    End Try
                Finally
                    ' These Finally blocks close the reader and the response even though Return
                    ' runs inside them.
                    response.Close()
                End Try
            Catch ex As Exception
                Return "Cannot connect to server"
            End Try
        End Function
#End Region

        ''' <summary>
        ''' Reads or writes small text files in a fixed two-level subfolder of the common
        ''' application data folder, chosen by the case-sensitive type Read, Write or CheckWrite.
        ''' Read returns the whole text of filename.DAT. Write creates the folders and replaces
        ''' filename.DAT with str. CheckWrite creates the folders and creates SysCtrl.DAT, emptying
        ''' it if it exists. Only Read returns a value; the other types and any unrecognized type
        ''' return Nothing, and every failure is rethrown to the caller.
        ''' </summary>
        Public Function AccessRegistryDataFile(ByVal type As String, ByVal filename As String, ByVal str As String) As String
            Dim dirPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft"
            Dim dirPath2 As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\SysCtrl"
            Dim filePath As String = dirPath2 & "\" + filename & ".DAT"
            Dim filePath2 As String = dirPath2 & "\" + "SysCtrl.DAT"

            If type.Equals("Read") Then
                Try
                    Dim fsr As New StreamReader(filePath)
                    Dim readStr As String = fsr.ReadToEnd
                    fsr.Close()
                    Return readStr
                Catch ex As Exception
                    Throw ex
                End Try
            ElseIf type.Equals("Write") Then
                Try
                    If Not IO.Directory.Exists(dirPath) Then
                        IO.Directory.CreateDirectory(dirPath)
                    End If

                    If Not IO.Directory.Exists(dirPath2) Then
                        IO.Directory.CreateDirectory(dirPath2)
                    End If
                Catch ex As Exception
                    Throw ex
                End Try

                Try
                    ' StreamWriter opened on a path overwrites, so afterwards the file holds only
                    ' str, encoded as UTF-8.
                    Dim sw As New StreamWriter(filePath)
                    sw.Write(str)
                    sw.Close()
                Catch ex As Exception
                    Throw ex
                End Try
            ElseIf type.Equals("CheckWrite") Then
                Try
                    If Not IO.Directory.Exists(dirPath) Then
                        IO.Directory.CreateDirectory(dirPath)
                    End If

                    If Not IO.Directory.Exists(dirPath2) Then
                        IO.Directory.CreateDirectory(dirPath2)
                    End If
                Catch ex As Exception
                    Throw ex
                End Try

                Try
                    ' Opening and closing the writer shows the folder is writable and leaves
                    ' SysCtrl.DAT empty.
                    Dim sw As New StreamWriter(filePath2)
                    sw.Close()
                Catch ex As Exception
                    Throw ex
                End Try
            End If
        End Function
    End Module
End Namespace

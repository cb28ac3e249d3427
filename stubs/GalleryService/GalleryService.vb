' Stand-in for the vendor's online gallery service (album_remote.php), which cannot be had here.
' It answers what PhotoRite sends there (form posts of ComLib's HTTP_POST_Request and the
' multipart add-item of HTTPFileUpload.UploadFileEx) from plain files in a data folder:
'   accounts.txt           one account a line: name <TAB> password <TAB> quota in bytes
'   <name>\albums.txt      one album a line: name <TAB> title <TAB> summary <TAB> parent (0 = top) <TAB> max photo size
'   <name>\<album>\        the photos uploaded into that album
' Replies are "key=value" lines; status=0 is success, 201 a refused login, 202 no session,
' 301 an unknown command, 403 a failed upload, 701 a full quota.
' Start: GalleryService.exe <port> [data folder]; it listens on http://127.0.0.1:<port>/.
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Namespace GalleryService

    Public Module Program
        Public Sub Main(ByVal args() As String)
            Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8765)
            Dim dataDir As String = If(args.Length > 1, args(1), Path.Combine(Directory.GetCurrentDirectory(), "gallery-data"))
            If Not File.Exists(Path.Combine(dataDir, "accounts.txt")) Then
                ' A fresh data folder gets one account with one album to log in to.
                Directory.CreateDirectory(Path.Combine(dataDir, "demo"))
                File.WriteAllText(Path.Combine(dataDir, "accounts.txt"), "demo" & vbTab & "demo" & vbTab & "10485760" & vbLf)
                File.WriteAllText(Path.Combine(dataDir, "demo", "albums.txt"), "photos" & vbTab & "My Photos" & vbTab & "Photos uploaded from PhotoRite" & vbTab & "0" & vbTab & "800" & vbLf)
            End If
            Dim server As New GalleryServer(dataDir)
            server.Start(port)
            Console.WriteLine("Gallery stand-in on http://127.0.0.1:" & port & "/album_remote.php, data in " & Path.GetFullPath(dataDir))
            Thread.Sleep(Timeout.Infinite)
        End Sub
    End Module

    Public Class GalleryServer
        Private ReadOnly dataDir As String
        Private ReadOnly sessions As New Dictionary(Of String, String)
        Private listener As HttpListener

        Public Sub New(ByVal dataDir As String)
            Me.dataDir = dataDir
        End Sub

        Public Sub Start(ByVal port As Integer)
            listener = New HttpListener()
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            Dim t As New Thread(AddressOf Listen)
            t.IsBackground = True
            t.Start()
        End Sub

        Public Sub [Stop]()
            listener.Close()
        End Sub

        Private Sub Listen()
            While listener.IsListening
                Try
                    Dim context As HttpListenerContext = listener.GetContext()
                    ThreadPool.QueueUserWorkItem(AddressOf Answer, context)
                Catch
                    Return
                End Try
            End While
        End Sub

        Private Sub Answer(ByVal state As Object)
            Dim context As HttpListenerContext = CType(state, HttpListenerContext)
            Dim reply As String
            Try
                reply = Handle(context)
            Catch ex As Exception
                reply = "status=803" & vbLf & "status_text=" & ex.Message & vbLf
            End Try
            Dim bytes() As Byte = Encoding.UTF8.GetBytes("#__GR2PROTO__" & vbLf & reply)
            context.Response.ContentType = "text/plain; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End Sub

        Private Function Handle(ByVal context As HttpListenerContext) As String
            Dim body() As Byte
            Using ms As New MemoryStream()
                context.Request.InputStream.CopyTo(ms)
                body = ms.ToArray()
            End Using
            Dim fields As New Dictionary(Of String, String)
            Dim upload() As Byte = Nothing
            Dim uploadName As String = Nothing
            Dim contentType As String = If(context.Request.ContentType, "")
            If contentType.StartsWith("multipart/form-data") Then
                ReadMultipart(body, contentType.Substring(contentType.IndexOf("boundary=") + 9).Trim(""""c), fields, upload, uploadName)
            Else
                For Each pair As String In Encoding.UTF8.GetString(body).Split("&"c)
                    Dim eq As Integer = pair.IndexOf("="c)
                    If eq > 0 Then fields(Unescape(pair.Substring(0, eq))) = Unescape(pair.Substring(eq + 1))
                Next
            End If

            Dim cmd As String = Field(fields, "cmd")
            If cmd = "login" Then Return Login(context, Field(fields, "uname"), Field(fields, "password"))

            Dim account As String = Nothing
            Dim cookie As Cookie = context.Request.Cookies("GALLERYSID")
            SyncLock sessions
                If cookie IsNot Nothing AndAlso sessions.ContainsKey(cookie.Value) Then account = sessions(cookie.Value)
            End SyncLock
            If account Is Nothing Then Return Status(202, "Login missing or session expired.")

            Select Case cmd
                ' Both album commands get the same list: only the logged-in account's own albums,
                ' with five fields each. The Gallery remote protocol's prune variant and its
                ' per-album permission fields (album.perms.*) are not imitated here.
                Case "fetch-albums", "fetch-albums-prune"
                    Dim sb As New StringBuilder()
                    Dim albums As List(Of String()) = ReadAlbums(account)
                    For i As Integer = 0 To albums.Count - 1
                        Dim n As Integer = i + 1
                        sb.Append("album.name." & n & "=" & albums(i)(0) & vbLf)
                        sb.Append("album.title." & n & "=" & albums(i)(1) & vbLf)
                        sb.Append("album.summary." & n & "=" & albums(i)(2) & vbLf)
                        sb.Append("album.parent." & n & "=" & albums(i)(3) & vbLf)
                        sb.Append("album.resize_size." & n & "=" & albums(i)(4) & vbLf)
                    Next
                    sb.Append("album_count=" & albums.Count & vbLf)
                    Return sb.ToString() & Status(0, "Fetch albums successful.")
                Case "fetch-quota"
                    Return "quota_total=" & Quota(account) & vbLf & "quota_used=" & UsedSpace(account) & vbLf & Status(0, "Fetch quota successful.")
                Case "add-item"
                    Dim albumName As String = Field(fields, "set_albumName")
                    If upload Is Nothing OrElse Not ReadAlbums(account).Exists(Function(a) a(0) = albumName) Then
                        Return Status(403, "Upload failed: no file or no such album.")
                    End If
                    If UsedSpace(account) + upload.Length > Quota(account) Then Return Status(701, "Quota full.")
                    Dim dir As String = Path.Combine(dataDir, account, albumName)
                    Directory.CreateDirectory(dir)
                    Dim name As String = Path.GetFileName(uploadName.Replace("\"c, "/"c))
                    Dim target As String = Path.Combine(dir, name)
                    Dim j As Integer = 1
                    While File.Exists(target)
                        target = Path.Combine(dir, Path.GetFileNameWithoutExtension(name) & "-" & j & Path.GetExtension(name))
                        j += 1
                    End While
                    File.WriteAllBytes(target, upload)
                    Return "item_name=" & Path.GetFileName(target) & vbLf & Status(0, "Add photo successful.")
                Case Else
                    Return Status(301, "Unknown command '" & cmd & "'.")
            End Select
        End Function

        Private Function Login(ByVal context As HttpListenerContext, ByVal uname As String, ByVal password As String) As String
            For Each line As String In File.ReadAllLines(Path.Combine(dataDir, "accounts.txt"))
                Dim parts() As String = line.Split(vbTab)
                If parts.Length >= 3 AndAlso parts(0) = uname AndAlso parts(1) = password Then
                    ' Sessions here live only in memory and never expire. They are lost when the
                    ' process stops, so status 202 comes only for a missing cookie or one this run
                    ' did not issue.
                    Dim token As String = Guid.NewGuid().ToString("N")
                    SyncLock sessions
                        sessions(token) = uname
                    End SyncLock
                    context.Response.Headers.Add("Set-Cookie", "GALLERYSID=" & token & "; path=/")
                    Return "server_version=2.0" & vbLf & Status(0, "Login successful.")
                End If
            Next
            Return Status(201, "Login name or password incorrect.")
        End Function

        Private Function ReadAlbums(ByVal account As String) As List(Of String())
            Dim albums As New List(Of String())
            Dim file As String = Path.Combine(dataDir, account, "albums.txt")
            If IO.File.Exists(file) Then
                For Each line As String In IO.File.ReadAllLines(file)
                    Dim parts() As String = line.Split(vbTab)
                    If parts.Length >= 5 Then albums.Add(parts)
                Next
            End If
            Return albums
        End Function

        Private Function Quota(ByVal account As String) As Long
            For Each line As String In File.ReadAllLines(Path.Combine(dataDir, "accounts.txt"))
                Dim parts() As String = line.Split(vbTab)
                If parts.Length >= 3 AndAlso parts(0) = account Then Return CLng(parts(2))
            Next
            Return 0
        End Function

        Private Function UsedSpace(ByVal account As String) As Long
            Dim used As Long = 0
            For Each dir As String In Directory.GetDirectories(Path.Combine(dataDir, account))
                For Each f As String In Directory.GetFiles(dir, "*", SearchOption.AllDirectories)
                    used += New FileInfo(f).Length
                Next
            Next
            Return used
        End Function

        Private Shared Function Status(ByVal code As Integer, ByVal text As String) As String
            Return "status=" & code & vbLf & "status_text=" & text & vbLf
        End Function

        Private Shared Function Field(ByVal fields As Dictionary(Of String, String), ByVal name As String) As String
            Return If(fields.ContainsKey(name), fields(name), "")
        End Function

        Private Shared Function Unescape(ByVal s As String) As String
            Return Uri.UnescapeDataString(s.Replace("+", " "))
        End Function

        ''' <summary>
        ''' Splits a multipart/form-data body into its text fields and its one file part.
        ''' </summary>
        Private Shared Sub ReadMultipart(ByVal body() As Byte, ByVal boundary As String, ByVal fields As Dictionary(Of String, String), ByRef upload() As Byte, ByRef uploadName As String)
            Dim latin As Encoding = Encoding.GetEncoding(28591)
            ' Latin-1 maps each byte to one char, so positions in the text are positions in the bytes.
            Dim text As String = latin.GetString(body)
            Dim marker As String = "--" & boundary
            Dim pos As Integer = text.IndexOf(marker)
            While pos >= 0
                Dim start As Integer = pos + marker.Length
                If text.Substring(start).StartsWith("--") Then Exit While
                Dim nextPos As Integer = text.IndexOf(vbCrLf & marker, start)
                If nextPos < 0 Then Exit While
                Dim part As String = text.Substring(start + 2, nextPos - start - 2)
                Dim headerEnd As Integer = part.IndexOf(vbCrLf & vbCrLf)
                Dim headers As String = part.Substring(0, headerEnd)
                Dim content As String = part.Substring(headerEnd + 4)
                Dim name As String = HeaderValue(headers, "name")
                Dim filename As String = HeaderValue(headers, "filename")
                If filename IsNot Nothing Then
                    upload = latin.GetBytes(content)
                    uploadName = filename
                ElseIf name IsNot Nothing Then
                    fields(name) = Encoding.UTF8.GetString(latin.GetBytes(content))
                End If
                pos = nextPos + 2
            End While
        End Sub

        Private Shared Function HeaderValue(ByVal headers As String, ByVal key As String) As String
            Dim i As Integer = headers.IndexOf(" " & key & "=""")
            If i < 0 Then i = headers.IndexOf(";" & key & "=""")
            If i < 0 Then Return Nothing
            Dim start As Integer = i + key.Length + 3
            Return headers.Substring(start, headers.IndexOf(""""c, start) - start)
        End Function
    End Class

End Namespace

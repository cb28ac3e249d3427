Imports System.IO
Imports System.Net
Imports System.Text

''' <summary>
''' Sends one file with name/value fields as a multipart/form-data POST.
''' </summary>
Public Class HTTPFileUpload

    ''' <summary>
    ''' The fields go first, then the file under fileFormName. The request carries the cookies of
    ''' the container, so a session set up by an earlier request goes with it. Returns the reply's
    ''' text, "Time Out" when the server does not answer in time, or the error's message.
    ''' </summary>
    Public Shared Function UploadFileEx(ByVal uploadfile As String, ByVal url As String, ByVal fileFormName As String, ByVal contenttype As String, ByVal querystring As System.Collections.Specialized.NameValueCollection, ByVal cookies As CookieContainer) As String
        Try
            Dim boundary As String = "----------" & DateTime.Now.Ticks.ToString("x")
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Method = "POST"
            request.Timeout = 120000
            request.CookieContainer = cookies
            request.ContentType = "multipart/form-data; boundary=" & boundary

            Dim head As New StringBuilder()
            For Each key As String In querystring.Keys
                head.Append("--" & boundary & vbCrLf)
                head.Append("Content-Disposition: form-data; name=""" & key & """" & vbCrLf & vbCrLf)
                head.Append(querystring(key) & vbCrLf)
            Next
            head.Append("--" & boundary & vbCrLf)
            head.Append("Content-Disposition: form-data; name=""" & fileFormName & """; filename=""" & Path.GetFileName(uploadfile) & """" & vbCrLf)
            head.Append("Content-Type: " & contenttype & vbCrLf & vbCrLf)
            Dim headBytes() As Byte = Encoding.UTF8.GetBytes(head.ToString())
            Dim tailBytes() As Byte = Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary & "--" & vbCrLf)
            Dim fileBytes() As Byte = File.ReadAllBytes(uploadfile)
            request.ContentLength = headBytes.Length + fileBytes.Length + tailBytes.Length

            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(headBytes, 0, headBytes.Length)
                requestStream.Write(fileBytes, 0, fileBytes.Length)
                requestStream.Write(tailBytes, 0, tailBytes.Length)
            End Using
            Using response As WebResponse = request.GetResponse()
                Using reader As New StreamReader(response.GetResponseStream(), Encoding.UTF8)
                    Return reader.ReadToEnd()
                End Using
            End Using
        Catch ex As WebException When ex.Status = WebExceptionStatus.Timeout
            Return "Time Out"
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Class

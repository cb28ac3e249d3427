' Stand-in for the vendor's referral and online-registration web service
' (registration/PhotoRiteFXReferral.aspx and the registration address), which cannot be had here.
' It keeps the referrals it is sent (type=PhotoRiteFXReferral), answers status queries from them
' (type=PhotoRiteFXReferralQuery) in the reply format ReferralStatusDialog reads, and, being a
' licence server, refuses every online registration (type=PhotoRiteFXRegistration).
' Start: ReferralService.exe <port> [separator]   listens on http://127.0.0.1:<port>/ ; the separator
' (default "|") is the program's "stringSeperator" string, which joins the send list and the records.
Imports System.Collections.Specialized
Imports System.Net
Imports System.Threading

Public Module StandIn

    ' One entry per referred address: referrer ID, address, date sent.
    Private ReadOnly referrals As New List(Of String())
    Private separator As String = "|"

    Public Sub Main(ByVal args() As String)
        Start(Integer.Parse(args(0)), If(args.Length > 1, args(1), "|"))
        Console.WriteLine("Referral and registration service stand-in on http://127.0.0.1:" & args(0) & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Function Start(ByVal port As Integer, Optional ByVal sep As String = "|") As HttpListener
        separator = sep
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim worker As New Thread(Sub() Serve(listener))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal listener As HttpListener)
        While listener.IsListening
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As HttpListenerException
                Return
            End Try
            Dim body() As Byte = Text.Encoding.UTF8.GetBytes(Answer(context.Request.QueryString) & vbCrLf)
            context.Response.ContentType = "text/plain; charset=utf-8"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        End While
    End Sub

    Private Function Answer(ByVal query As NameValueCollection) As String
        Dim refererID As String = query("refererID")
        SyncLock referrals
            Select Case query("type")
                Case "PhotoRiteFXReferral"
                    If refererID Is Nothing OrElse query("sendList") Is Nothing Then Return "Error"
                    For Each address As String In query("sendList").Split(New String() {separator}, StringSplitOptions.RemoveEmptyEntries)
                        referrals.Add(New String() {refererID, address.Trim(), Date.Today.ToString("yyyy-MM-dd")})
                    Next
                    Return "Referral Sent"
                Case "PhotoRiteFXReferralQuery"
                    If refererID Is Nothing Then Return "Error"
                    ' Nobody referred has bought yet here: no name, price 0, no rebate paid.
                    Dim found As New List(Of String)
                    For i As Integer = 0 To referrals.Count - 1
                        If referrals(i)(0) = refererID Then
                            found.Add("ReferredID=" & (i + 1) & "_stSep2_Name=_stSep2_Email=" & referrals(i)(1) & _
                                      "_stSep2_Date=" & referrals(i)(2) & "_stSep2_Price=0.00_stSep2_Paid=0")
                        End If
                    Next
                    Return If(found.Count = 0, "No Record", String.Join(separator, found))
                Case "PhotoRiteFXRegistration"
                    Return "The registration service refused serial number " & query("serialNo") & _
                           ": this stand-in registers no copy."
                Case Else
                    Return "Error"
            End Select
        End SyncLock
    End Function

End Module

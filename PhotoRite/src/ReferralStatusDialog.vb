Imports ComLib.Common.GlobalFunction
Imports System.Net
Imports System.IO
Imports System.Threading

''' <summary>
''' Dialog that reads the stored registration record to get a referer ID, then asks a web service on
''' a worker thread which referrals belong to that ID and lists them in the status box.
''' </summary>
Public Class ReferralStatusDialog
    ''' <summary>
    ''' Taken from the second field of the decrypted registration record in Init, then sent as the
    ''' refererID query value of every request.
    ''' </summary>
    Private refererID As String
    ''' <summary>
    ''' Read from resources once in Init; it splits both the registration record and the service
    ''' reply.
    ''' </summary>
    Private stringSeperator As String
    Private parentRef As Form
    ''' <summary>
    ''' The first query is not run here but on the timer's first tick.
    ''' </summary>
    Private Sub ReferralStatusDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Callers use Init rather than Show: it validates the registration and opens the dialog
    ''' modally only when a non-empty referer ID is found; every other path shows a message and
    ''' returns without showing the dialog.
    ''' </summary>
    Public Sub Init(ByRef parent As Object)
        parentRef = parent
        Dim currentVersion As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        Dim regField As String = Multilingual.GetResourcesString("dataFieldName") + currentVersion.Substring(0, currentVersion.IndexOf("."))
        Dim myPrivateKey As String = Multilingual.GetResourcesString("dataSign")
        Dim encrypt As New ComLib.Crypto.SymmCrypto
        ' Declared as Object so the catch below can set it to False before the comparison that
        ' follows.
        Dim myQueryStatus As Object = True
        Dim valueData As String
        Try
            valueData = AccessRegistryDataFile("Read", regField, Nothing)
        Catch ex As Exception
            myQueryStatus = False
        End Try
        ' A failed read and a missing value both end in the invalid-registration message.
        If myQueryStatus = False Or valueData Is Nothing Then
            Call ErrorMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_InvalidReg"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
            Exit Sub
        Else
            Try
                valueData = encrypt.Decrypting(valueData, myPrivateKey)
            Catch ex As Exception
                Call ErrorMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_InvalidReg"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
                Exit Sub
            End Try
        End If

        stringSeperator = Multilingual.GetResourcesString("stringSeperator")
        ' CType turns the separator string into a Char, so only its first character is used for
        ' this split.
        Dim seperator() As String = valueData.Split(CType(stringSeperator, Char))
        Dim versionPrefix As String = ""
        If seperator.Length >= 1 Then
            versionPrefix = seperator(0).Trim
        End If
        ' Only records whose first field equals the RIM_001 resource are accepted, and they need
        ' at least four fields even though just field 1 is used here.
        If versionPrefix.Equals(Multilingual.GetResourcesString("RIM_001")) Then
            If seperator.Length < 4 Then
                Call ErrorMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_InvalidReg"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
                Exit Sub
            End If
            refererID = seperator(1).Trim
            txtRefererID.Text = refererID

        Else
            ' A different non-empty prefix is reported as a trial version; an empty one counts as
            ' an invalid registration.
            If versionPrefix.Trim.Length > 0 Then
                Call InformationMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_TrialVersion"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
                Exit Sub
            Else
                Call ErrorMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_InvalidReg"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
                Exit Sub
            End If
        End If
        ' An ID field holding only spaces passes the field-count check above but is rejected here.
        If refererID.Trim.Length = 0 Then
            Call ErrorMessage(Me, Multilingual.GetResourcesString("ML_ReferralResult_InvalidReg"), Multilingual.GetResourcesString("ML_ReferralResult_Title"))
            Exit Sub
        End If
        ' Blocks until the dialog closes; its Load event starts the timer that runs the first
        ' query.
        Me.ShowDialog(parentRef)
    End Sub


    ''' <summary>
    ''' Runs on the worker thread started by RetrieveFromInternet, so it reaches controls only
    ''' through SystemBusy, SystemFree and SetStatus. Each return path calls SystemFree, so the OK
    ''' button is enabled again.
    ''' </summary>
    Private Sub RetrieveFromInternet_Action()
        SystemBusy()
        Dim nameStart, nameEnd, emailEnd, dateStart, dateEnd, priceStart, priceEnd, paidStart As Integer
        Dim accessDate, lstrResultCode, lstrResultData, email, name, paid, price, seperator, referredID As String
        ' The AppSettings value, if present, replaces the default address.
        lstrResultCode = If(ConfigurationManager.AppSettings("ReferralServiceURL"), "http://www.vendor.example/registration/PhotoRiteFXReferral.aspx") & "?type=PhotoRiteFXReferralQuery&refererID=" & refererID

        Dim loWebRequest As System.Net.WebRequest = Net.WebRequest.Create(lstrResultCode)
        loWebRequest.Proxy = Net.WebProxy.GetDefaultProxy()
        Dim loResponseStream As Stream = Nothing
        Dim loResponseStreamReader As StreamReader = Nothing
        lstrResultData = ""
        Try
            loResponseStream = loWebRequest.GetResponse().GetResponseStream()
            loResponseStreamReader = New StreamReader(loResponseStream)
            ' Only the first line of the reply is read, so the whole result must arrive on one
            ' line.
            lstrResultData = loResponseStreamReader.ReadLine()
        Catch ex As Exception
            SystemFree()
            SetStatus(Multilingual.GetResourcesString("ML_Gallery_CannotConnectInternet"))
            Exit Sub
        Finally
            If loResponseStreamReader IsNot Nothing Then loResponseStreamReader.Close()
            If loResponseStream IsNot Nothing Then loResponseStream.Close()
        End Try


        ' Besides an empty reply, the service's literal answers "No Record" and "Error" end the
        ' query with a message.
        If lstrResultData Is Nothing OrElse lstrResultData.Trim.Length = 0 Then
            SystemFree()
            SetStatus(Multilingual.GetResourcesString("ML_ReferralResult_FailRetrieve"))
            Exit Sub
        ElseIf lstrResultData.Trim.Equals("No Record") Then
            SystemFree()
            SetStatus(Multilingual.GetResourcesString("ML_ReferralResult_NoRecord"))
            Exit Sub
        ElseIf lstrResultData.Trim.Equals("Error") Then
            SystemFree()
            SetStatus(Multilingual.GetResourcesString("ML_ReferralResult_FailRetrieve"))
            Exit Sub
        End If

        ' Pieces that equal the separator itself or are blank are skipped in the loop.
        Dim seperatorSplit() As String = StringSplitter(lstrResultData, stringSeperator)
        Dim resultData As String = ""
        Dim x As Integer = 1
        seperator = ""
        For Each seperator In seperatorSplit
            If Not (seperator.Equals(stringSeperator)) And seperator.Trim.Length > 0 Then
                ' Each value is the text between one marker and the next, so the markers must come
                ' in this order. For
                ' "ReferredID=A1_stSep2_Name=Bo_stSep2_Email=e_stSep2_Date=d_stSep2_Price=9_stSep2_Paid=1",
                ' nameStart is 11 and nameEnd is 13, giving "A1"; Paid takes the rest of the
                ' piece, "1".
                If seperator.StartsWith("ReferredID=") Then
                    nameStart = "ReferredID=".Length
                    nameEnd = seperator.IndexOf("_stSep2_Name=")
                    emailEnd = seperator.IndexOf("_stSep2_Email=")
                    dateEnd = seperator.IndexOf("_stSep2_Date=")
                    priceEnd = seperator.IndexOf("_stSep2_Price=")
                    paidStart = seperator.IndexOf("_stSep2_Paid=")
                    referredID = seperator.Substring(nameStart, nameEnd - nameStart)
                    nameStart = nameEnd + "_stSep2_Name=".Length
                    name = seperator.Substring(nameStart, emailEnd - nameStart)
                    emailEnd = emailEnd + "_stSep2_Email=".Length
                    email = seperator.Substring(emailEnd, dateEnd - emailEnd)
                    dateEnd = dateEnd + "_stSep2_Date=".Length
                    accessDate = seperator.Substring(dateEnd, priceEnd - dateEnd)
                    priceEnd = priceEnd + "_stSep2_Price=".Length
                    price = seperator.Substring(priceEnd, paidStart - priceEnd)
                    paidStart = paidStart + "_stSep2_Paid=".Length
                    paid = seperator.Substring(paidStart, seperator.Length - paidStart)
                    ' Only the value "1" adds the rebated note to the headline; any other value
                    ' adds nothing.
                    If paid.Equals("1") Then paid = " (" & Multilingual.GetResourcesString("ML_ReferralResult_ReferredRebated") & ")" Else paid = ""
                    ' x numbers the entries from 1 in reply order and counts only pieces starting
                    ' with ReferredID=.
                    resultData &= Multilingual.GetResourcesString("ML_ReferralResult_ResultHeadline") & " " & x.ToString & paid & vbNewLine + "====================" + vbNewLine & Multilingual.GetResourcesString("ML_ReferralResult_ReferredName") + ": " + name + vbNewLine + Multilingual.GetResourcesString("ML_ReferralResult_ReferredEmail") + ": " + email + vbNewLine + Multilingual.GetResourcesString("ML_ReferralResult_ReferredID") + ": " + referredID + vbNewLine + Multilingual.GetResourcesString("ML_ReferralResult_ReferredPrice") + ": US$" + price + vbNewLine + Multilingual.GetResourcesString("ML_ReferralResult_ReferredDate") & ": " & accessDate & vbNewLine + vbNewLine
                    x += 1
                End If
            End If
        Next
        ' If no piece matched, resultData is still empty and the status box is cleared.
        SetStatus(resultData)

        SystemFree()
    End Sub

    ''' <summary>
    ''' Called from the worker, this runs itself again on the UI thread through the blocking Invoke
    ''' and returns. Disabling OK stops a second query from starting while one is running.
    ''' </summary>
    Private Sub SystemBusy()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf SystemBusy))
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        btnOK.Enabled = False
    End Sub
    ''' <summary>
    ''' Mirror of SystemBusy; restores the cursor and the OK button on the UI thread.
    ''' </summary>
    Private Sub SystemFree()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf SystemFree))
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        btnOK.Enabled = True
    End Sub
    ''' <summary>
    ''' Uses Action(Of String) so the text travels with the marshalled call.
    ''' </summary>
    Private Sub SetStatus(ByVal text As String)
        If txtstatus.InvokeRequired Then
            txtstatus.Invoke(New Action(Of String)(AddressOf SetStatus), text)
            Exit Sub
        End If
        txtstatus.Text = text
    End Sub

    ''' <summary>
    ''' The timer is stopped after its first tick, so only one query runs automatically; later
    ''' queries come from the OK button.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        RetrieveFromInternet()
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        RetrieveFromInternet()
    End Sub
    ''' <summary>
    ''' Each query gets a new thread, which copies the caller's UI culture so resource lookups made
    ''' on it use the same culture as the UI thread.
    ''' </summary>
    Private Sub RetrieveFromInternet()
        Dim myThread As New Thread(AddressOf RetrieveFromInternet_Action)
        myThread.Name = "Retrieve Retferral Status"
        myThread.CurrentUICulture = Thread.CurrentThread.CurrentUICulture
        myThread.Start()
    End Sub
End Class

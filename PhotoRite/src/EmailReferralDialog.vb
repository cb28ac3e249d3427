' Collects up to five referral email addresses, reads and decrypts the local registration record
' to identify the sender, and submits both to a web service from a background thread. The Refer
' Now handler builds the address list and fills the referrer fields, then starts a worker thread
' that runs SendReferral_Action. That method reads those form fields, so they are state shared
' across threads. The worker locks the form through SystemBusy, and every outcome ends in
' FinishReferral, which moves back to the UI thread, unlocks the controls and shows the result.
Imports ComLib.Common
Imports ComLib.Common.GlobalFunction
Imports ComLib.Crypto
Imports System.IO
Imports System.Reflection.Assembly
Imports System.Threading

Public Class EmailReferralDialog

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The referrer fields are set by btnReferNow_Click on the UI thread before the worker starts,
    ''' and SendReferral_Action only reads them afterward.
    ''' </summary>
    Private refererID As String = ""
    Private refererName As String = ""
    Private refererEmail As String = ""
    ''' <summary>
    ''' Holds the valid addresses, each followed by the localized separator string, so a non-empty
    ''' list always ends with a separator.
    ''' </summary>
    Private sendList As String = ""

    ''' <summary>
    ''' Checks the input and the registration before any network work; each failure shows a warning
    ''' and returns without starting the worker.
    ''' </summary>
    Private Sub btnReferNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReferNow.Click
        Dim myRegInfo As String
        Dim versionString As String
        Dim appName As String
        Dim myKey As String
        Dim regOK As Boolean
        Dim regContent As String = Multilingual.GetResourcesString("stringSeperator")

        ' Clearing here keeps addresses from a previous click from being sent again.
        Me.sendList = ""

        If ValidateEmail(Me.txtEmail1.Text) = True Then
            Me.sendList = Me.sendList & Me.txtEmail1.Text & regContent
        End If

        If ValidateEmail(Me.txtEmail2.Text) = True Then
            Me.sendList = Me.sendList & Me.txtEmail2.Text & regContent
        End If

        If ValidateEmail(Me.txtEmail3.Text) = True Then
            Me.sendList = Me.sendList & Me.txtEmail3.Text & regContent
        End If

        If ValidateEmail(Me.txtEmail4.Text) = True Then
            Me.sendList = Me.sendList & Me.txtEmail4.Text & regContent
        End If

        If ValidateEmail(Me.txtEmail5.Text) = True Then
            Me.sendList = Me.sendList & Me.txtEmail5.Text & regContent
        End If

        ' The list is only empty here when all five boxes failed validation.
        If Me.sendList.Trim.Length = 0 Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_EnterEmail"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
            Exit Sub
        End If

        versionString = GetExecutingAssembly.GetName.Version.ToString()
        appName = Multilingual.GetResourcesString("dataFieldName")
        myKey = appName & versionString.Substring(0, versionString.IndexOf("."))
        Dim mySign As String = Multilingual.GetResourcesString("dataSign")

        Dim sc As New SymmCrypto()
        regOK = True

        ' A read exception is folded into regOK so that both failure paths show the same warning.
        Try
            myRegInfo = AccessRegistryDataFile("Read", myKey, Nothing)
        Catch loadEx As Exception
            regOK = False
        End Try

        If regOK = False Or myRegInfo Is Nothing Then
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_InvalidReg"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
            Exit Sub
        End If

        Try
            ' The resource signature is the decryption key; a corrupt or mismatched record throws
            ' and is reported as an invalid registration.
            myRegInfo = sc.Decrypting(myRegInfo, mySign)
        Catch readRegEx As Exception
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_InvalidReg"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
            Exit Sub
        End Try

        ' The record uses the same separator as the address list, and field 0 holds the
        ' registration kind.
        Dim content() As String = GlobalFunction.StringSplitter(myRegInfo, regContent)
        Dim regName As String = ""

        If content.Length >= 1 Then
            regName = content(0).Trim
        End If

        ' The matching kind needs at least four fields (kind, ID, name, email), so a record with
        ' exactly three fields is rejected.
        If regName.Equals(Multilingual.GetResourcesString("RIM_001")) Then
            If content.Length <= 3 Then
                WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_InvalidReg"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
                Exit Sub
            End If

            Me.refererID = content(1).Trim
            Me.refererName = content(2).Trim
            Me.refererEmail = content(3).Trim
        ElseIf regName.Trim.Length > 0 Then
            Dim tempResult As System.Windows.Forms.DialogResult = MessageBox.Show(Me, Multilingual.GetResourcesString("ML_SendReferral_TrialVersion"), Multilingual.GetResourcesString("ML_SendReferral_Title"), MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            If tempResult = System.Windows.Forms.DialogResult.Yes Then
                Me.refererID = "xxxx-xxxx-xxxx-xxxx"
                Me.refererName = Multilingual.GetResourcesString("ML_SendReferral_TempSenderName")
                Me.refererEmail = "service@vendor.example"
            Else
                WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_SendCanceled"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
                Exit Sub
            End If
        Else
            ' An empty first field means nothing usable was decrypted.
            WarningMessage(Me, Multilingual.GetResourcesString("ML_SendReferral_InvalidReg"), Multilingual.GetResourcesString("ML_SendReferral_Title"))
            Exit Sub
        End If

        ' Runs asynchronously; this handler returns at once and the result arrives through
        ' FinishReferral.
        SendReferral()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread; UI changes go only through SystemBusy and FinishReferral, which
    ''' marshal to the UI thread themselves.
    ''' </summary>
    Private Sub SendReferral_Action()
        SystemBusy()

        ' The service URL comes from config when the ReferralServiceURL setting exists, and
        ' otherwise from the built-in address; the user values are escaped, while lang is appended
        ' as it is.
        Dim activateURL As String = If(ConfigurationManager.AppSettings("ReferralServiceURL"), "http://www.vendor.example/registration/PhotoRiteFXReferral.aspx") & _
                                    "?type=PhotoRiteFXReferral" & _
                                    "&refererID=" & Uri.EscapeDataString(Me.refererID) & _
                                    "&refererEmail=" & Uri.EscapeDataString(Me.refererEmail) & _
                                    "&refererName=" & Uri.EscapeDataString(Me.refererName) & _
                                    "&lang=" & Multilingual.GetResourcesString("ML_Reg_Lang") & _
                                    "&sendList=" & Uri.EscapeDataString(Me.sendList)

        Dim myWebRequest As System.Net.WebRequest = System.Net.WebRequest.Create(activateURL)
        myWebRequest.Proxy = System.Net.WebProxy.GetDefaultProxy()
        Dim myResult As String = ""

        Try
            Dim myWebResponse As System.Net.WebResponse = myWebRequest.GetResponse()
            Try
                Dim responseStream As Stream = myWebResponse.GetResponseStream()
                Dim sr As New StreamReader(responseStream)
                ' Only the first line of the response body is read, and it is taken as the whole
                ' status.
                myResult = sr.ReadLine()
                sr.Close()
            Finally
                myWebResponse.Close()
            End Try
        Catch ex As Exception
            ' Any failure to connect, request or read ends here with the connection error message.
            FinishReferral("ML_SendReferral_CannotConnectInternet", True)
            Exit Sub
        End Try

        ' Success needs the exact text "Referral Sent"; any other reply, including an empty one or
        ' Nothing, reports that the email could not be sent.
        If "Referral Sent".Equals(myResult) Then
            FinishReferral("ML_SendReferral_ReferralSent", False)
            Exit Sub
        End If

        FinishReferral("ML_SendReferral_CannotSendEmail", True)
        Exit Sub
    End Sub

    Private Delegate Sub FinishReferralCallback(ByVal messageKey As String, ByVal isError As Boolean)

    ''' <summary>
    ''' When called from the worker, it re-invokes itself synchronously on the UI thread with an
    ''' object array that matches the delegate. It then re-enables the form and shows the message as
    ''' an error or as information, depending on isError.
    ''' </summary>
    Private Sub FinishReferral(ByVal messageKey As String, ByVal isError As Boolean)
        If Me.InvokeRequired Then
            Me.Invoke(New FinishReferralCallback(AddressOf FinishReferral), New Object() {messageKey, isError})
            Exit Sub
        End If

        SystemFree()
        If isError Then
            ErrorMessage(Me, Multilingual.GetResourcesString(messageKey), Multilingual.GetResourcesString("ML_SendReferral_Title"))
        Else
            InformationMessage(Me, Multilingual.GetResourcesString(messageKey), Multilingual.GetResourcesString("ML_SendReferral_Title"))
        End If
    End Sub


    ''' <summary>
    ''' Needs non-blank text in which "@" and the first "." are both present and not at position 0,
    ''' and "@" is not the last character; for example, "a@b" fails for lack of a dot, and ".a@b"
    ''' fails because its first dot is at position 0.
    ''' </summary>
    Private Function ValidateEmail(ByVal email As String) As Boolean
        If email Is Nothing Or _
            email.Trim.Length = 0 Or _
            email.IndexOf("@") <= 0 Or _
            email.IndexOf(".") <= 0 Or _
            (email.IndexOf("@") + 1) = email.Length Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Invoke keeps this on the UI thread and waits, so the controls are locked before the worker
    ''' sends its request.
    ''' </summary>
    Private Sub SystemBusy()
        If Me.InvokeRequired Then
            Me.Invoke(New MethodInvoker(AddressOf SystemBusy))
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Me.btnReset.Enabled = False
        Me.btnReferNow.Enabled = False

        Me.grbList.Enabled = False
    End Sub


    ''' <summary>
    ''' Has no thread check of its own; it is only called from FinishReferral after that method has
    ''' moved to the UI thread.
    ''' </summary>
    Private Sub SystemFree()
        Me.Cursor = Cursors.Default

        Me.btnReset.Enabled = True
        Me.btnReferNow.Enabled = True

        Me.grbList.Enabled = True
    End Sub

    Private Sub SendReferral()
        ' The new thread copies the UI culture, so the lang value looked up on the worker matches
        ' the form's language.
        Dim newThread As Thread = New Thread(New ThreadStart(AddressOf SendReferral_Action))
        newThread.Name = "SendReferral"
        newThread.CurrentUICulture = Thread.CurrentThread.CurrentUICulture
        newThread.Start()
    End Sub

    ''' <summary>
    ''' Clears the boxes only; the referrer fields and sendList stay as they are until the next
    ''' click rebuilds them.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Me.txtEmail1.Text = ""
        Me.txtEmail2.Text = ""
        Me.txtEmail3.Text = ""
        Me.txtEmail4.Text = ""
        Me.txtEmail5.Text = ""
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Opens the referral information page in the default browser; if launching fails, a
            ' warning is shown instead.
            Process.Start("http://www.vendor.example/photorite_fx/referral.html")

        Catch ex As Exception
            MessageBox.Show(Me, Multilingual.GetResourcesString("ML_SendReferral_WebLinkMsg") & "    ", "PhotoRite FX", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
End Class

Imports System.Configuration
Imports System.Reflection
Imports ComLib.Crypto
Imports PhotoRite

' Answers every MessageBox the code shows (on any thread) and keeps its text.
Friend Class MessageBoxWatcher
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answer As DialogResult
    ''' <summary>
    ''' Keeps the boxes already answered; a box stays open until its BeginInvoke runs, so without
    ''' this list a later tick would record its text again.
    ''' </summary>
    Private ReadOnly seen As New List(Of Form)
    ''' <summary>
    ''' This is a Windows Forms timer, so it ticks only while this thread pumps messages, as WaitFor
    ''' does.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 50}

    Public Sub New(ByVal answer As DialogResult)
        Me.answer = answer
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' Message boxes are found by the name of their form type, and their text is taken from
            ' a private field.
            If box.GetType().Name = "MessageBoxForm" AndAlso Not seen.Contains(box) Then
                seen.Add(box)
                Texts.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                ' The result is set through BeginInvoke so that it runs on the thread that owns
                ' the box.
                box.BeginInvoke(New MethodInvoker(Sub() box.DialogResult = answer))
            End If
        Next
    End Sub

    ' Pumps messages until count boxes were seen (work on other threads reports back meanwhile).
    Public Function WaitFor(ByVal count As Integer) As List(Of String)
        Dim deadline As Date = Date.Now.AddSeconds(20)
        ' Stops after 20 seconds even if fewer boxes came, returning what was seen so the caller's
        ' assertion shows the shortfall.
        While Texts.Count < count AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Texts
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class

Friend Module Licence
    ''' <summary>
    ''' The major version is part of each licence data file's name.
    ''' </summary>
    Public ReadOnly Major As String = GetType(RegistrationDlg).Assembly.GetName().Version.Major.ToString()
    Public ReadOnly ServiceURL As String = ConfigurationManager.AppSettings("ReferralServiceURL")
    ' The stand-in for the vendor's services, started once in this process on the tests' port.
    Public ReadOnly Service As Net.HttpListener = ReferralService.StandIn.Start(New Uri(ServiceURL).Port)

    ' The state the first start leaves: a fresh key and an unregistered record.
    Public Sub FreshStart()
        For Each name As String In {"SysCodeCon", Multilingual.GetResourcesString("dataFieldName")}
            IO.File.Delete(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "Microsoft", "SysCtrl", name & Major & ".DAT"))
        Next
        ' With both files deleted, this writes a new key and a new record.
        RegistrationDlg.InitializeLicenceData()
    End Sub

    Public Function RecordFields() As String()
        Dim stored As String = ComLib.Common.GlobalFunction.AccessRegistryDataFile("Read", Multilingual.GetResourcesString("dataFieldName") & Major, Nothing)
        ' The stored record is decrypted and split into fields; IsRegistered compares field 0.
        Return New SymmCrypto().Decrypting(stored, Multilingual.GetResourcesString("dataSign")).Split(Multilingual.GetResourcesString("stringSeperator"))
    End Function

    Public Function IsRegistered() As Boolean
        Return RecordFields()(0) = Multilingual.GetResourcesString("RIM_001")
    End Function
End Module

Public Class RegistrationTests

    <Fact>
    Public Sub FirstStartWritesKeyAndRecordTheDialogReads()
        Licence.FreshStart()
        Dim key As String
        Using dlg As New RegistrationDlg()
            key = dlg.lblRandomKey.Text
        End Using
        ' The key must be ten upper-case hex digits.
        Assert.Matches("^[0-9A-F]{10}$", key)
        Assert.NotEqual("", RecordFields()(0))
        Assert.False(IsRegistered())
        ' A later start keeps what is there.
        RegistrationDlg.InitializeLicenceData()
        Using dlg As New RegistrationDlg()
            Assert.Equal(key, dlg.lblRandomKey.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WrongSerialEmailOrCodeIsRefusedWithItsMessage()
        Licence.FreshStart()
        Using dlg As New RegistrationDlg(), watcher As New MessageBoxWatcher(DialogResult.OK)
            dlg.Show()
            ' Three refusals come in order: a serial with a non-digit, an e-mail without "@", and
            ' an activation code on the Hotline tab; each box is answered OK.
            dlg.SetSerialNo("1234-5678-12x4-5678")
            dlg.SetName("Ann Example")
            dlg.SetEmail("ann@example.com")
            dlg.btnRegister.PerformClick()
            dlg.SetSerialNo("1234-5678-1234-5678")
            dlg.SetEmail("ann.example.com")
            dlg.btnRegister.PerformClick()
            dlg.TabControl1.SelectedTab = dlg.Hotline
            dlg.SetEmail("ann@example.com")
            dlg.SetRegCode("AAAAAA")
            dlg.btnRegisterh.PerformClick()
            Assert.Equal({"ML_Reg_InvalidSN", "ML_Reg_InvalidEmail", "ML_Reg_InvalidActCode"}.Select(AddressOf Multilingual.GetResourcesString), watcher.WaitFor(3))
            dlg.Close()
            ' Closing without a successful registration leaves Cancel as the result.
            Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
        End Using
        Assert.False(IsRegistered())
    End Sub

    <Fact>
    Public Sub OnlineRequestReachesTheServiceAndItsRefusalLeavesTheCopyUnregistered()
        Licence.FreshStart()
        Dim service As Net.HttpListener = Licence.Service
        Using dlg As New RegistrationDlg(), watcher As New MessageBoxWatcher(DialogResult.OK)
            dlg.Show()
            dlg.SetSerialNo("1234-5678-8765-4321")
            dlg.SetName("Ann Example")
            dlg.SetEmail("ann@example.com")
            dlg.btnRegister.PerformClick()
            ' The refusal shown is the service's own answer to this serial number.
            Assert.Contains("1234-5678-8765-4321", watcher.WaitFor(1).Single())
            ' The tabs are enabled again once the refused request has finished.
            Assert.True(dlg.TabControl1.Enabled)
            dlg.Close()
            Assert.Equal(DialogResult.Cancel, dlg.DialogResult)
        End Using
        Assert.False(IsRegistered())
    End Sub

    <Fact>
    Public Sub ReferralFromTheUnregisteredCopyReachesTheServiceAndIsListedForItsSender()
        Licence.FreshStart()
        Dim service As Net.HttpListener = Licence.Service
        ' A fresh friend address each run keeps an entry from an earlier run from matching.
        Dim friendAddress As String = "friend" & Guid.NewGuid().ToString("N").Substring(0, 8) & "@example.com"
        ' Yes answers the trial-version question, so the referral is sent.
        Using dlg As New EmailReferralDialog(), watcher As New MessageBoxWatcher(DialogResult.Yes)
            dlg.Show()
            dlg.txtEmail2.Text = friendAddress
            dlg.btnReferNow.PerformClick()
            Assert.Equal({"ML_SendReferral_TrialVersion", "ML_SendReferral_ReferralSent"}.Select(AddressOf Multilingual.GetResourcesString), watcher.WaitFor(2))
        End Using
        ' The service is then asked for the referrals listed for the sender, and the friend's
        ' address must appear between its separators.
        Dim status As String = New Net.WebClient().DownloadString(ServiceURL & "?type=PhotoRiteFXReferralQuery&refererID=xxxx-xxxx-xxxx-xxxx")
        Assert.Contains("_stSep2_Email=" & friendAddress & "_stSep2_", status)
    End Sub

End Class

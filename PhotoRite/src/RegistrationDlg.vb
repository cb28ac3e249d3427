Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Web.Mail

Imports ComLib.Crypto
Imports ComLib.Common

Imports Toolkit
Imports Toolkit.Common
Imports Toolkit.SecurityManagement


Partial Public Class RegistrationDlg
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MyBase.Dispose runs whether or not disposing is True, so the base form always releases
    ''' its own resources; components is disposed only on the explicit path.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents txtRefID4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtRefID3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRefID2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRefID1 As System.Windows.Forms.TextBox
    Friend WithEvents lblRefererID As System.Windows.Forms.Label
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s3 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s2 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_s1 As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialNo As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblRandomKey As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtRegCode As System.Windows.Forms.TextBox
    Friend WithEvents lblRegCode As System.Windows.Forms.Label
    Friend WithEvents txtSerialNo2h As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialNo1h As System.Windows.Forms.TextBox
    Friend WithEvents txtNameh As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailh As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialNo4h As System.Windows.Forms.TextBox
    Friend WithEvents txtSerialNo3h As System.Windows.Forms.TextBox
    Friend WithEvents btnRegisterh As System.Windows.Forms.Button
    Friend WithEvents lblIdCode As System.Windows.Forms.Label
    Friend WithEvents lblNameh As System.Windows.Forms.Label
    Friend WithEvents lblEmailh As System.Windows.Forms.Label
    Friend WithEvents lblSerialNoh As System.Windows.Forms.Label
    Friend WithEvents Online As System.Windows.Forms.TabPage
    Friend WithEvents Hotline As System.Windows.Forms.TabPage
    Friend WithEvents lblRegGuide As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' Set on the worker thread by Register_Action from the result of SetRegistered. The Closing
    ''' handler reads it together with registrationResulth, so a success on either tab counts.
    ''' </summary>
    Private registrationResult As Boolean = False

    ''' <summary>
    ''' False only while an online request is running, between btnRegister_Click and the Invoke of
    ''' EC in Register_Action. It is passed to ApplyClosingRule when the form closes.
    ''' </summary>
    Private controlEnabled As Boolean = True

    Private parentReference As Form

    ''' <summary>
    ''' Holds the code the service returned on the second line of its reply. It is kept after that
    ''' reply is handled.
    ''' </summary>
    Private gRegCode As String

    ''' <summary>
    ''' These three delegates wrap the *_Action methods so that Register_Action can marshal them
    ''' onto the UI thread with Me.Invoke. UI-thread code calls them directly.
    ''' </summary>
    Private MBE As New MessageBoxExclamation(AddressOf MessageBoxExclamation_Action)

    Private MBI As New MessageBoxInformation(AddressOf MessageBoxInformation_Action)

    Private EC As New EnableControl(AddressOf EnableControl_Action)

    Private registrationResulth As Boolean = False

    Private controlEnabledh As Boolean = True

    Private parentReferenceh As Form

    ''' <summary>
    ''' Holds the decrypted per-install key. It is shown in lblRandomKey, and btnRegisterh_Click
    ''' passes that label's text to CheckRegCode, so the phone code is checked against this value.
    ''' </summary>
    Private randomKey As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim version As String = Reflection.Assembly. _
                                GetExecutingAssembly().GetName.Version.ToString
        Dim signature As String = Multilingual.GetResourcesString("dataSign")
        Dim sc As SymmCrypto = New SymmCrypto()
        Dim str As String = GlobalFunction.AccessRegistryDataFile("Read", _
                                                   "SysCodeCon" & _
                                                   version.Substring(0, version.IndexOf(".")), _
                                                   Nothing)
        ' The stored value is decrypted with the "dataSign" resource string as the key, so
        ' changing that resource changes the key shown to the customer.
        Me.randomKey = sc.Decrypting(str, signature)
        ' lblRandomKey exists only after InitializeComponent, so this assignment must stay
        ' after that call.
        Me.lblRandomKey.Text = Me.randomKey
        ' The Online handler runs once at startup with sender and event args both Nothing, so
        ' it must not rely on either argument.
        Me.Online_Click(Nothing, Nothing)
    End Sub

    Private Delegate Sub MessageBoxExclamation(ByVal msg As String)
    Private Delegate Sub MessageBoxInformation(ByVal msg As String)
    Private Delegate Sub EnableControl(ByVal enable As Boolean)

    ''' <summary>
    ''' First start (an installer's job): writes the per-install key SysCodeCon&lt;major&gt; (ten random
    ''' characters) and an unregistered licence record &lt;dataFieldName&gt;&lt;major&gt; (first field "Trial",
    ''' then the date), each encrypted with "dataSign" and only where its file is missing.
    ''' </summary>
    Public Shared Sub InitializeLicenceData()
        ' This repeats the constructor's major-version derivation, so the key written here is the
        ' one the dialog later reads and decrypts.
        Dim version As String = Reflection.Assembly.GetExecutingAssembly().GetName.Version.ToString
        Dim major As String = version.Substring(0, version.IndexOf("."))
        ' The "N" format gives 32 hex digits without dashes; the first ten, upper-cased, become
        ' the key, so it is always ten hexadecimal characters.
        WriteIfMissing("SysCodeCon" & major, Guid.NewGuid().ToString("N").Substring(0, 10).ToUpper())
        WriteIfMissing(Multilingual.GetResourcesString("dataFieldName") & major, _
                       "Trial" & Multilingual.GetResourcesString("stringSeperator") & Date.Today.ToString("yyyy-MM-dd"))
    End Sub

    ''' <summary>
    ''' A Read attempt serves as the existence test, and only an IOException leads to a write. Any
    ''' other exception propagates, and an existing entry is never overwritten, so running the
    ''' initialisation again keeps the original key and trial date.
    ''' </summary>
    Private Shared Sub WriteIfMissing(ByVal name As String, ByVal value As String)
        Try
            GlobalFunction.AccessRegistryDataFile("Read", name, Nothing)
        Catch ex As IO.IOException
            GlobalFunction.AccessRegistryDataFile("Write", name, New SymmCrypto().Encrypting(value, Multilingual.GetResourcesString("dataSign")))
        End Try
    End Sub

    Public Sub SetParentReference(ByRef parent As Form)
        parentReference = parent
    End Sub

    ''' <summary>
    ''' The serial, name and e-mail go into both tabs; the getters read the tab in front.
    ''' </summary>
    Public Sub SetSerialNo(ByVal sn As String)
        ' Both tabs receive the serial, so whichever tab the user opens already shows it.
        RegistrationphoneDlg.SetParts(sn, txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4)
        RegistrationphoneDlg.SetParts(sn, txtSerialNo1h, txtSerialNo2h, txtSerialNo3h, txtSerialNo4h)
    End Sub

    ''' <summary>
    ''' The referrer ID has boxes only on the Online tab, so only one set is filled.
    ''' </summary>
    Public Sub SetRefererID(ByVal id As String)
        RegistrationphoneDlg.SetParts(id, txtRefID1, txtRefID2, txtRefID3, txtRefID4)
    End Sub

    Public Sub SetName(ByVal n As String)
        txtName.Text = n
        txtNameh.Text = n
    End Sub

    Public Sub SetEmail(ByVal e As String)
        txtEmail.Text = e
        txtEmailh.Text = e
    End Sub

    Public Sub SetRegCode(ByVal r As String)
        txtRegCode.Text = r
    End Sub

    Public Function GetSerialNo() As String
        ' The Hotline boxes are the ones ending in "h"; which set is read depends only on the
        ' selected tab, not on which button was pressed.
        If TabControl1.SelectedTab Is Hotline Then Return Dashed(txtSerialNo1h, txtSerialNo2h, txtSerialNo3h, txtSerialNo4h)
        Return Dashed(txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4)
    End Function

    Public Function GetRefererID() As String
        Return Dashed(txtRefID1, txtRefID2, txtRefID3, txtRefID4)
    End Function

    Public Function GetName() As String
        ' IIf evaluates both texts and returns Object; the result is converted to String on
        ' return.
        Return IIf(TabControl1.SelectedTab Is Hotline, txtNameh.Text, txtName.Text)
    End Function

    Public Function GetEmail() As String
        Return IIf(TabControl1.SelectedTab Is Hotline, txtEmailh.Text, txtEmail.Text)
    End Function

    ''' <summary>
    ''' The registration code box exists only on the Hotline tab, so no tab test is needed.
    ''' </summary>
    Public Function GetRegCode() As String
        Return txtRegCode.Text
    End Function

    ''' <summary>
    ''' The parts are joined in argument order; "AB12", "CD34", "EF56", "GH78" give
    ''' "AB12-CD34-EF56-GH78", and four empty boxes give "---".
    ''' </summary>
    Private Shared Function Dashed(ByVal ParamArray boxes() As TextBox) As String
        Return String.Join("-", Array.ConvertAll(boxes, Function(b As TextBox) b.Text))
    End Function

    Private Sub Online_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Online.Click
        ' Enter registers on the tab in front.
        Me.AcceptButton = btnRegister
    End Sub

    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' TabControl1.Click fires when a tab header is clicked; any tab other than Hotline
        ' restores the Online button as the Enter target.
        If TabControl1.SelectedTab Is Hotline Then Me.AcceptButton = btnRegisterh Else Online_Click(sender, e)
    End Sub

    Private Sub txtSerialNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            txtSerialNo1.TextChanged, txtSerialNo2.TextChanged, txtSerialNo3.TextChanged, txtSerialNo4.TextChanged, _
            txtRefID1.TextChanged, txtRefID2.TextChanged, txtRefID3.TextChanged, txtRefID4.TextChanged, _
            txtSerialNo1h.TextChanged, txtSerialNo2h.TextChanged, txtSerialNo3h.TextChanged, txtSerialNo4h.TextChanged
        ' Each four-character part hands the focus on to the control after it in this list.
        Dim order() As Control = {txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4, txtName, _
                                  txtRefID1, txtRefID2, txtRefID3, txtRefID4, btnRegister, _
                                  txtSerialNo1h, txtSerialNo2h, txtSerialNo3h, txtSerialNo4h, txtNameh}
        ' Every handled box appears in order before its successor, and the last entry, txtNameh,
        ' is not handled, so index + 1 is always in range. If a new box is handled without being
        ' added here, IndexOf returns -1 and the focus target becomes txtSerialNo1.
        RegistrationphoneDlg.MoveOnWhenFull(sender, order(Array.IndexOf(order, sender) + 1))
    End Sub

    Private Sub RegistrationDlg_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' A success on either tab is reported, and controlEnabled tells the rule whether a request
        ' is still running; e is passed on so the rule can cancel the close.
        RegistrationphoneDlg.ApplyClosingRule(Me, controlEnabled, registrationResult Or registrationResulth, e)
    End Sub

    ''' <summary>
    ''' Online tab: checks the entries, then asks the vendor's registration service on a worker thread.
    ''' </summary>
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Dim serialNo As String = GetSerialNo()
        ' The checks run in order and only the first failure is shown. Nothing is sent until all
        ' of them pass.
        If Not RegistrationphoneDlg.ValidateSerialNo(txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidSN"))
        ElseIf Not RegistrationphoneDlg.ValidateName(txtName.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidName"))
        ElseIf Not RegistrationphoneDlg.ValidateEmail(txtEmail.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidEmail"))
        ElseIf (txtRefID1.Text & txtRefID2.Text & txtRefID3.Text & txtRefID4.Text).Length > 0 AndAlso Not RegistrationphoneDlg.ValidateSerialNo(txtRefID1, txtRefID2, txtRefID3, txtRefID4) Then
            ' The referrer ID is optional; given, it has the serial's form.
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidRefererID"))
        Else
            ' If() replaces the setting only when the key is absent, that is, when it is Nothing;
            ' an empty setting is kept. Each user-entered field is escaped, so a name such as "A &
            ' B" cannot split the query string.
            Dim url As String = If(ConfigurationManager.AppSettings("RegistrationServiceURL"), _
                                   "http://www.vendor.example/registration/PhotoRiteFXRegistration.aspx") & _
                                "?type=PhotoRiteFXRegistration&serialNo=" & Uri.EscapeDataString(serialNo) & _
                                "&refererID=" & Uri.EscapeDataString(GetRefererID()) & _
                                "&name=" & Uri.EscapeDataString(txtName.Text) & _
                                "&email=" & Uri.EscapeDataString(txtEmail.Text) & _
                                "&lang=" & Multilingual.GetResourcesString("ML_Reg_Lang")
            ' The texts are copied into locals before the thread starts, so the worker never reads
            ' the form's controls from outside the UI thread.
            Dim name As String = txtName.Text, email As String = txtEmail.Text
            ' Controls are disabled before the thread starts, which blocks a second click and lets
            ' the Closing rule see that a request is in flight.
            EnableControl_Action(False)
            Dim worker As New Threading.Thread(Sub() Register_Action(url, serialNo, name, email))
            ' The worker copies the UI culture, so the resource strings it fetches use the same
            ' language as the form.
            worker.CurrentUICulture = Threading.Thread.CurrentThread.CurrentUICulture
            worker.Start()
        End If
    End Sub

    ''' <summary>
    ''' Worker thread: the service answers "Registration OK" and the code it issues on its second line;
    ''' any other first line is its refusal and is shown. Only the yes writes the registered record.
    ''' </summary>
    Private Sub Register_Action(ByVal url As String, ByVal serialNo As String, ByVal name As String, ByVal email As String)
        ' The default reply is the no-connection message. Because the Catch is empty, any failure
        ' in the request or the read leaves this text to be shown.
        Dim reply() As String = {Multilingual.GetResourcesString("ML_Gallery_CannotConnectInternet")}
        Try
            Dim sr As New IO.StreamReader(Net.WebRequest.Create(url).GetResponse().GetResponseStream())
            ' The reply is split on CRLF or LF; for example, "Registration OK" CRLF "ABCD" CRLF
            ' gives {"Registration OK", "ABCD", ""}, so the code is found at index 1.
            reply = sr.ReadToEnd().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            sr.Close()
        Catch ex As Exception
        End Try
        If reply(0) = "Registration OK" AndAlso reply.Length > 1 Then
            gRegCode = reply(1).Trim
            registrationResult = RegistrationphoneDlg.SetRegistered(serialNo, email, name, gRegCode)
            ' When saving fails locally, the message shown changes from the service text to the
            ' local-failure text.
            If Not registrationResult Then reply(0) = Multilingual.GetResourcesString("ML_Reg_RegLocalFail")
        End If
        ' Controls are re-enabled, setting controlEnabled to True, before Close is invoked, so the
        ' Closing rule no longer sees a request in progress.
        Me.Invoke(EC, True)
        If registrationResult Then
            Me.Invoke(MBI, Multilingual.GetResourcesString("ML_Reg_RegComplete"))
            ' Close is marshalled with Invoke because a form must be closed on its UI thread.
            Me.Invoke(New MethodInvoker(AddressOf Me.Close))
        Else
            Me.Invoke(MBE, reply(0))
        End If
    End Sub

    ''' <summary>
    ''' Phone tab: the code given by phone must fit the serial and the key shown in lblRandomKey.
    ''' </summary>
    Private Sub btnRegisterh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegisterh.Click
        ' The serial is read straight from the Hotline boxes rather than through GetSerialNo, so
        ' it does not depend on the selected tab.
        Dim serialNo As String = Dashed(txtSerialNo1h, txtSerialNo2h, txtSerialNo3h, txtSerialNo4h)
        If Not RegistrationphoneDlg.ValidateSerialNo(txtSerialNo1h, txtSerialNo2h, txtSerialNo3h, txtSerialNo4h) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidSN"))
        ElseIf Not RegistrationphoneDlg.ValidateName(txtNameh.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidName"))
        ElseIf Not RegistrationphoneDlg.ValidateEmail(txtEmailh.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidEmail"))
        ElseIf Not RegistrationphoneDlg.ValidateRegCode(txtRegCode.Text) OrElse _
               Not RegistrationphoneDlg.CheckRegCode(serialNo, lblRandomKey.Text, txtRegCode.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_InvalidActCode"))
        ElseIf Not RegistrationphoneDlg.SetRegistered(serialNo, txtEmailh.Text, txtNameh.Text, txtRegCode.Text) Then
            MBE(Multilingual.GetResourcesString("ML_Reg_RegLocalFail"))
        Else
            ' The flag is set before Close so that the Closing handler sees the success.
            registrationResulth = True
            MBI(Multilingual.GetResourcesString("ML_Reg_RegComplete"))
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Me is passed as the owner so the box stays in front of this dialog. The worker reaches this
    ''' method only through Invoke.
    ''' </summary>
    Private Sub MessageBoxExclamation_Action(ByVal msg As String)
        MessageBox.Show(Me, msg, Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub MessageBoxInformation_Action(ByVal msg As String)
        MessageBox.Show(Me, msg, Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Also updates controlEnabled, which the Closing handler checks.
    ''' </summary>
    Private Sub EnableControl_Action(ByVal enable As Boolean)
        ' Disabling TabControl1 disables every control on both tabs, including both register
        ' buttons.
        TabControl1.Enabled = enable
        controlEnabled = enable
        ' IIf returns Object, which is converted to a Cursor on assignment.
        Me.Cursor = IIf(enable, Cursors.Default, Cursors.WaitCursor)
    End Sub

End Class

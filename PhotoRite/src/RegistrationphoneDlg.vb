' Lets a user register the program by entering a four-box serial number, a name, an email and a
' six-character activation code. The constructor reads and decrypts a stored random key, keyed by
' the assembly's major version, and shows it on the form. Clicking Register runs the field
' validators in order, then CheckRegCode, which derives six expected codes from the dashed serial
' and the random key. SetRegistered then stores the encrypted registration record. The closing
' handler turns the outcome into the dialog result, and it blocks closing while the controls are
' disabled.
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.ComponentModel

Imports ComLib.Common
Imports ComLib.Crypto


Public Class RegistrationphoneDlg

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        ' Get the version for initializecode file
        Dim AsmVer As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        ' Get the secret sign in the resource file
        Dim Sign As String = Multilingual.GetResourcesString("dataSign")

        ' Decrypt the random code
        Dim symc As SymmCrypto
        symc = New SymmCrypto

        Dim d_code As String = GlobalFunction.AccessRegistryDataFile("Read", "SysCodeCon" & AsmVer.Substring(0, AsmVer.IndexOf(".")), Nothing)
        Me.randomKey = symc.Decrypting(d_code, Sign)
        Me.lblRandomKey.Text = Me.randomKey
    End Sub

    ''' <summary>
    ''' Set True only after the code matches and the record is stored; ApplyClosingRule maps it to
    ''' DialogResult.OK.
    ''' </summary>
    Private registrationResult As Boolean = False
    ''' <summary>
    ''' Cleared by EnableControl_Action(False); while False, the Closing handler cancels every close
    ''' attempt.
    ''' </summary>
    Private controlEnabled As Boolean = True
    Private parentReference As Form
    Private randomKey As String
    ''' <summary>
    ''' These delegate fields bind the message box and enable actions to instances that can be
    ''' invoked later.
    ''' </summary>
    Private MBE As New MessageBoxExclamation(AddressOf MessageBoxExclamation_Action)
    Private MBI As New MessageBoxInformation(AddressOf MessageBoxInformation_Action)
    Private EC As New EnableControl(AddressOf EnableControl_Action)

    Private Delegate Sub MessageBoxExclamation(ByVal msg As String)
    Private Delegate Sub MessageBoxInformation(ByVal msg As String)
    Private Delegate Sub EnableControl(ByVal enable As Boolean)

    Public Sub SetParentReference(ByRef parent As Form)
        parentReference = parent
    End Sub

    ''' <summary>
    ''' Boxes 1+2 and boxes 3+4 are each joined, must trim to exactly 8 characters, and must parse
    ''' as Integer. So "1234"+"5678" passes, and "123"+"45678" also passes because only the combined
    ''' length is checked. Any parse exception returns False.
    ''' </summary>
    Friend Shared Function ValidateSerialNo(ByVal s1 As TextBox, ByVal s2 As TextBox, ByVal s3 As TextBox, ByVal s4 As TextBox) As Boolean
        Try
            Dim strS1S2 As String = s1.Text + s2.Text
            Dim strS3S4 As String = s3.Text + s4.Text
            If strS1S2 Is Nothing Or strS3S4 Is Nothing Or strS1S2.Trim.Length <> 8 Or strS3S4.Trim.Length <> 8 Then
                Return False
            End If
            Dim dummy As Integer = Integer.Parse(strS1S2)
            dummy = Integer.Parse(strS3S4)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Rejects blank input, an '@' missing or at index 0, an '@' as the last character, and a '.'
    ''' missing or at index 0. For example "a.b@c" passes, but "a@b" fails because it has no '.'.
    ''' </summary>
    Friend Shared Function ValidateEmail(ByVal email As String) As Boolean
        If email Is Nothing Or email.Trim.Length = 0 Or email.IndexOf("@") <= 0 Or email.IndexOf(".") <= 0 Or (email.IndexOf("@") + 1) = email.Length Then
            Return False
        End If
        Return True
    End Function

    Friend Shared Function ValidateName(ByVal name As String) As Boolean
        If name Is Nothing Or name.Trim.Length = 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only a trimmed length of at least six is required; CheckRegCode reads exactly the first six
    ''' characters.
    ''' </summary>
    Friend Shared Function ValidateRegCode(ByVal regcode As String) As Boolean
        If regcode Is Nothing Or regcode.Trim.Length < 6 Then
            Return False
        End If
        Return True
    End Function

    Private Sub MessageBoxExclamation_Action(ByVal msg As String)
        MessageBox.Show(Me, msg, Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub MessageBoxInformation_Action(ByVal msg As String)
        MessageBox.Show(Me, msg, Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' The validators run in a fixed order (serial, email, name, code), and the first failure shows
    ''' its message and stops. The check uses the dashed serial, whose character positions
    ''' CheckRegCode indexes. A failed check or a failed local store leaves the dialog open for
    ''' another try.
    ''' </summary>
    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Dim Email As String
        Dim Name As String
        Dim RegCode As String
        Dim SerialNo As String
        Dim RawSerialNo As String

        RawSerialNo = txtSerialNo1.Text & txtSerialNo2.Text & txtSerialNo3.Text & txtSerialNo4.Text
        SerialNo = txtSerialNo1.Text & "-" & txtSerialNo2.Text & "-" & txtSerialNo3.Text & "-" & txtSerialNo4.Text
        Email = txtEmail.Text
        Name = txtName.Text

        If Not ValidateSerialNo(txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4) Then
            MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_InvalidSN"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not ValidateEmail(Email) Then
            MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_InvalidEmail"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not ValidateName(Name) Then
            MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_InvalidName"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        If Not ValidateRegCode(txtRegCode.Text) Then
            MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_InvalidActCode"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        RegCode = txtRegCode.Text

        If CheckRegCode(SerialNo, randomKey, RegCode) Then
            If SetRegistered(SerialNo, Email, Name, RegCode) Then
                MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_RegComplete"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                registrationResult = True
                ' Close raises Closing, where registrationResult True becomes DialogResult.OK.
                Me.Close()
            Else
                registrationResult = False
                MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_RegLocalFail"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            registrationResult = False
            MessageBox.Show(Multilingual.GetResourcesString("ML_Reg_InvalidActCode"), Multilingual.GetResourcesString("ML_Reg_Title"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Each input character is taken as its character code. The first 10 codes of randomKey, 19 of
    ''' serialNo and 6 of regcode are used, so shorter strings raise an index exception. The indices
    ''' refer to the dashed form, so with four characters per box, positions 4, 9 and 14 are the
    ''' dashes, and the formulas do not read them.
    ''' </summary>
    Friend Shared Function CheckRegCode(ByVal serialNo As String, ByVal randomKey As String, ByVal regcode As String) As Boolean

        ' Convert Random Code to Char array
        Dim rkeyChar() As Char
        rkeyChar = randomKey.ToCharArray()

        ' Convert the Random Code into 10 digits
        Dim rkey(9) As Integer
        For i1 = 0 To 9
            rkey(i1) = Convert.ToInt32(rkeyChar(i1))
        Next

        ' Convert Serial No to Char array
        Dim snoChar() As Char
        snoChar = serialNo.ToCharArray()

        ' Convert Serial No into 19 digits
        Dim sno(18) As Integer
        For i = 0 To 18
            sno(i) = Convert.ToInt32(snoChar(i))
        Next

        ' Convert the Registration Code to Char array
        Dim regCodeChar() As Char
        regCodeChar = regcode.ToCharArray()

        ' Convert the Registration code to 6 digits
        Dim regCodeDigits(5) As Integer
        For j = 0 To 5
            regCodeDigits(j) = Convert.ToInt32(regCodeChar(j))
            ' Entered characters with codes at or below 57 are raised by 43 before comparison. For
            ' example, '5' (53) becomes 96, while a letter such as 'K' (75) stays 75.
            If regCodeDigits(j) <= 57 Then
                regCodeDigits(j) += 43
            End If
        Next

        ' Algorithm to generate the Registration code
        Dim newCode As Integer

        ' Set of data to test the Registration code whether is matched
        Dim serialCode(5) As Integer

        ' In VB, * binds tighter than Mod, so sno(12) * rkey(0) Mod 4 means (sno(12) * rkey(0))
        ' Mod 4. VB's Mod keeps the sign of the dividend, so a negative newCode stays negative
        ' after Mod 1296.
        newCode = (sno(3) * sno(6) * 5) - (sno(12) * rkey(0) Mod 4) + (sno(0) * sno(17) * 27) - (rkey(6) * 18) - rkey(3)
        newCode = (newCode + (rkey(9) * 8)) Mod 1296

        ' Each of the three rounds fills two of the six slots: one from newCode Mod 35 + 65, and
        ' the other from newCode / 36. That division is floating-point, so the Mod 35 is taken on
        ' a Double. CInt then rounds to the nearest integer, with halves going to the even value.
        serialCode(4) = newCode Mod 35 + 65
        serialCode(2) = CInt(((newCode / 36) + sno(15)) Mod 35 + 65)

        ' This round repeats the first with different serial and key positions, and it fills slots
        ' 5 and 1.
        newCode = (sno(2) * sno(5) * 5) - (sno(11) * rkey(1) Mod 4) + (sno(0) * sno(8) * 27) - (rkey(5) * 18) - rkey(2)
        newCode = (newCode + (rkey(8) * 8)) Mod 1296

        serialCode(5) = newCode Mod 35 + 65
        serialCode(1) = CInt(((newCode / 36) + sno(16)) Mod 35 + 65)

        ' The third round fills slots 0 and 3, which completes all six expected codes.
        newCode = (sno(2) * sno(18) * 5) - (sno(10) * rkey(2) Mod 4) + (sno(0) * sno(7) * 27) - (rkey(4) * 18) - rkey(1)
        newCode = (newCode + (rkey(7) * 8)) Mod 1296

        serialCode(0) = newCode Mod 35 + 65
        serialCode(3) = CInt(((newCode / 36) + sno(13)) Mod 35 + 65)

        ' Intial the testCodeResult variable
        Dim testCodeResult As Boolean
        testCodeResult = True

        ' Compare the input Registration code with the new data
        For j = 0 To 5
            If Not serialCode(j) = regCodeDigits(j) Then
                testCodeResult = False
            End If
        Next

        Return testCodeResult
    End Function

    ''' <summary>
    ''' The record is written only if a value already exists under dataFieldName plus the major
    ''' version. A failed read, or Nothing, returns False without writing.
    ''' </summary>
    Friend Shared Function SetRegistered(ByVal serialNo As String, ByVal email As String, ByVal name As String, ByVal regCode As String) As Boolean
        ' Get the version for initializecode file
        Dim AsmVer As String = System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()

        ' Get the secret sign in the resource file
        Dim field As String = Multilingual.GetResourcesString("dataFieldName")
        Dim Sign As String = Multilingual.GetResourcesString("dataSign")
        Dim cfgSel As String = field & AsmVer.Substring(0, AsmVer.IndexOf("."))

        ' Crypto used to encrypt the registration data
        Dim symc As SymmCrypto
        symc = New SymmCrypto

        Dim vResult As Object
        Dim d_result As String = Nothing

        vResult = True

        Try
            d_result = GlobalFunction.AccessRegistryDataFile("Read", cfgSel, Nothing)
        Catch ex As Exception
            vResult = False
        End Try

        If vResult = False Or d_result Is Nothing Then
            Return False
        End If

        Dim sep As String = Multilingual.GetResourcesString("stringSeperator")

        Dim aa As String = Multilingual.GetResourcesString("RIM_001")

        ' The fields are joined with the resource separator in this order: resource prefix,
        ' serial, name, email, code, and the current time. The time is converted to text by the &
        ' operator using the current culture, and the whole string is encrypted with the same sign
        ' the constructor uses.
        Dim RegData As String = aa + sep + serialNo + sep + name + sep + email + sep + regCode + sep & Date.Now

        Try
            ' A write exception is reported as False, and btnRegister shows it as a local failure.
            GlobalFunction.AccessRegistryDataFile("Write", cfgSel, symc.Encrypting(RegData, Sign))
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Private Sub RegistrationDlg_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ApplyClosingRule(Me, controlEnabled, registrationResult, e)
    End Sub

    ''' <summary>
    ''' Shared so it can be called without a form instance. Disabled controls cancel the close;
    ''' otherwise the result is OK only after a successful registration, and Cancel in every other
    ''' case.
    ''' </summary>
    Friend Shared Sub ApplyClosingRule(ByVal dlg As Form, ByVal controlEnabled As Boolean, ByVal registrationResult As Boolean, ByVal e As CancelEventArgs)
        If controlEnabled = False Then
            e.Cancel = True
        Else
            If registrationResult = True Then
                dlg.DialogResult = DialogResult.OK
            Else
                dlg.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub

    ''' <summary>
    ''' The function disables the whole input group box and records the state that the Closing rule
    ''' checks. It also shows a wait cursor while the controls are disabled.
    ''' </summary>
    Private Sub EnableControl_Action(ByVal enable As Boolean)
        grbReg.Enabled = enable
        controlEnabled = enable
        If Not enable Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Four or more characters move the focus on, so typing or pasting a full group advances
    ''' automatically. Each box hands off to the next one, and the last box hands off to the name
    ''' field.
    ''' </summary>
    Friend Shared Sub MoveOnWhenFull(ByVal box As TextBox, ByVal nextControl As Control)
        If box.Text.Length >= 4 Then
            nextControl.Focus()
        End If
    End Sub

    Private Sub txtSerialNo1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNo1.TextChanged
        MoveOnWhenFull(txtSerialNo1, txtSerialNo2)
    End Sub

    Private Sub txtSerialNo2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNo2.TextChanged
        MoveOnWhenFull(txtSerialNo2, txtSerialNo3)
    End Sub

    Private Sub txtSerialNo3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNo3.TextChanged
        MoveOnWhenFull(txtSerialNo3, txtSerialNo4)
    End Sub

    Private Sub txtSerialNo4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSerialNo4.TextChanged
        MoveOnWhenFull(txtSerialNo4, txtName)
    End Sub

    ''' <summary>
    ''' Returns the same dashed format that CheckRegCode indexes and that SetSerialNo splits.
    ''' </summary>
    Public Function GetSerialNo() As String
        Return txtSerialNo1.Text & "-" & txtSerialNo2.Text & "-" & txtSerialNo3.Text & "-" & txtSerialNo4.Text
    End Function

    Public Function GetName() As String
        Return txtName.Text
    End Function

    Public Function GetEmail() As String
        Return txtEmail.Text
    End Function

    Public Function GetRegCode() As String
        Return txtRegCode.Text
    End Function

    Public Sub SetSerialNo(ByVal sn As String)
        SetParts(sn, txtSerialNo1, txtSerialNo2, txtSerialNo3, txtSerialNo4)
    End Sub

    ''' <summary>
    ''' Nothing or an empty string leaves the boxes unchanged. The text is split on '-' and the
    ''' first four parts are read. A part that is empty, as in "1234--9012-3456", keeps that box's
    ''' current text.
    ''' </summary>
    Friend Shared Sub SetParts(ByVal sn As String, ByVal s1 As TextBox, ByVal s2 As TextBox, ByVal s3 As TextBox, ByVal s4 As TextBox)
        If sn Is Nothing Then
            Return
        End If
        If sn.Length = 0 Then
            Return
        End If

        Dim SNs() As String
        Dim SNParts As String = sn
        SNs = SNParts.Split("-"c)
        If SNs(0).Length > 0 Then
            s1.Text = SNs(0)
        End If
        If SNs(1).Length > 0 Then
            s2.Text = SNs(1)
        End If
        If SNs(2).Length > 0 Then
            s3.Text = SNs(2)
        End If
        If SNs(3).Length > 0 Then
            s4.Text = SNs(3)
        End If
    End Sub

    Public Sub SetName(ByVal n As String)
        txtName.Text = n
    End Sub

    Public Sub SetEmail(ByVal e As String)
        txtEmail.Text = e
    End Sub

    Public Sub SetRegCode(ByVal r As String)
        txtRegCode.Text = r
    End Sub
End Class

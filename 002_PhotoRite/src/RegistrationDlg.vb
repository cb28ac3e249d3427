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

    Private registrationResult As Boolean = False

    Private controlEnabled As Boolean = True

    Private parentReference As Form

    Private gRegCode As String

    Private MBE As New MessageBoxExclamation(AddressOf MessageBoxExclamation_Action)

    Private MBI As New MessageBoxInformation(AddressOf MessageBoxInformation_Action)

    Private EC As New EnableControl(AddressOf EnableControl_Action)

    Private registrationResulth As Boolean = False

    Private controlEnabledh As Boolean = True

    Private parentReferenceh As Form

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

End Class

Imports ComLib.Common

''' <summary>
''' The program's name and version, and whether this copy is registered or a trial.
''' </summary>
Public Class About

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        lblVersion.Text = "Version " & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
    End Sub

    ''' <summary>
    ''' Reads the licence record as the registration code writes it (the data field of this major
    ''' version, encrypted with the data sign): a first field equal to RIM_001 is a registered copy.
    ''' No record, or one that does not decrypt, is a trial.
    ''' </summary>
    Public Sub UpdateStatus()
        Dim version As String = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        Dim registered As Boolean = False
        Try
            Dim record As String = GlobalFunction.AccessRegistryDataFile("Read", Multilingual.GetResourcesString("dataFieldName") & version.Substring(0, version.IndexOf(".")), Nothing)
            record = New ComLib.Crypto.SymmCrypto().Decrypting(record, Multilingual.GetResourcesString("dataSign"))
            registered = record.Split(CChar(Multilingual.GetResourcesString("stringSeperator")))(0).Trim.Equals(Multilingual.GetResourcesString("RIM_001"))
        Catch
        End Try
        If registered Then
            lblStatus.Text = "This copy is registered."
        Else
            lblStatus.Text = "This copy is a trial version."
        End If
    End Sub

End Class

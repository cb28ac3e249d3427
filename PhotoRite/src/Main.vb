Imports ComLib.Common
Imports ComLib.Crypto
Imports PhotoRiteMain.SingleInstance

''' <summary>
''' The program's start: language, one instance, splash, licence, then the main window.
''' </summary>
Module Program

    Public Sub Main(ByVal args As String())
        ' The language chosen in Services > Language, set before any string is read.
        Try
            Dim language As String = CStr(New ComLib.Toolkit.AppSettingReader("PhotoRite_Language.config").GetValue("language"))
            Threading.Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo(language)
        Catch
        End Try

        ' A second start hands its command line to the running program and ends.
        If SingleInstanceApplication.SendToRunningInstance(args) Then Exit Sub

        Application.EnableVisualStyles()
        Dim splash As New ComLib.CustomControl.SplashScreen
        ComLib.Toolkit.SplashScreenManager.Show(splash, 2)
        RegistrationDlg.InitializeLicenceData()

        Dim mainForm As New PhotoRiteMainForm
        SingleInstanceApplication.Listen(mainForm)
        If args.Length > 0 Then
            AddHandler mainForm.Load, Sub() mainForm.HandleCommand(args)
        End If
        CloseSplash(splash)
        Try
            If IsRegisteredCopy() Then
                mainForm.SetFormTrial(False)
                Application.Run(mainForm)
            Else
                mainForm.SetFormTrial(True)
                mainForm.ForceToShowRegistrationDialog(False)
            End If
        Finally
            SingleInstanceApplication.StopListening()
        End Try
    End Sub

    ''' <summary>
    ''' The window is ready, so the splash goes, whether or not its own timer has run out (under
    ''' Mono a timer on the splash's thread never fires).
    ''' </summary>
    Private Sub CloseSplash(ByVal splash As ComLib.CustomControl.SplashScreen)
        For i As Integer = 1 To 50
            If splash.IsHandleCreated Or splash.IsDisposed Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Try
            splash.Invoke(New MethodInvoker(AddressOf splash.HideSplashScreen))
        Catch
            ' Already closed.
        End Try
    End Sub

    ''' <summary>
    ''' True when the licence record's first field is the registered marker, read the way the
    ''' registration dialogs read it.
    ''' </summary>
    Public Function IsRegisteredCopy() As Boolean
        Try
            Dim version As String = Reflection.Assembly.GetExecutingAssembly().GetName.Version.ToString
            Dim record As String = GlobalFunction.AccessRegistryDataFile("Read", Multilingual.GetResourcesString("dataFieldName") & version.Substring(0, version.IndexOf(".")), Nothing)
            record = New SymmCrypto().Decrypting(record, Multilingual.GetResourcesString("dataSign"))
            Dim fields() As String = GlobalFunction.StringSplitter(record, Multilingual.GetResourcesString("stringSeperator"))
            Return fields.Length > 0 AndAlso fields(0).Trim.Equals(Multilingual.GetResourcesString("RIM_001"))
        Catch
            Return False
        End Try
    End Function

End Module

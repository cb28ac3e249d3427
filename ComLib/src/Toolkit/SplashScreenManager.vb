' Shows a SplashScreen modally on its own background thread, so the caller's thread keeps running
' and the splash thread cannot keep the process alive.
Namespace Toolkit
Public Class SplashScreenManager

    Private Shared splashThread As System.Threading.Thread

#Region " External Interfaces "

    ' Shows the Splash Screen (using a new thread).
    ' Make sure it is only done once.

    Private Shared mySplashScreen As ComLib.CustomControl.SplashScreen
    Private Shared displayTime As Integer

    Private Shared Sub ShowForm()
        mySplashScreen.MaxDisplayTime = displayTime
        mySplashScreen.ShowDialog()
    End Sub

    Public Shared Sub Show(ByRef aSplashScreen As ComLib.CustomControl.SplashScreen, ByVal MaxSecondsToDisplaySplash As Integer)

        ' The shared fields are assigned before Start, so ShowForm reads the form and time from
        ' this call; a later call overwrites them.
        splashThread = New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf ShowForm))
        splashThread.Name = "Splash Screen Thread"
        splashThread.IsBackground = True
        mySplashScreen = aSplashScreen
        displayTime = MaxSecondsToDisplaySplash
        splashThread.Start()
    End Sub

#End Region

    Private Sub New()
    End Sub

End Class
End Namespace

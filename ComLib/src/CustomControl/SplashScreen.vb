' A splash form that closes itself when clicked, or after the number of seconds set through
' MaxDisplayTime, counted by a one-second timer.
Namespace CustomControl
    Public Class SplashScreen
        Inherits System.Windows.Forms.Form

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        Dim timeCount As Integer = 1
        Dim displayTime As Integer = 0

        Public Sub HideSplashScreen()
            Me.Close()
        End Sub

        Private Sub SplashScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
            HideSplashScreen()
        End Sub

        Public WriteOnly Property MaxDisplayTime() As Integer
            Set(ByVal Value As Integer)
                displayTime = Value
                Timer.Interval = 1000
                ' A value of zero or less leaves the timer stopped, so the form stays open until
                ' it is clicked or closed some other way.
                If (Value > 0) Then
                    Timer.Start()
                End If
            End Set
        End Property

        Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
            timeCount = timeCount + 1
            ' timeCount starts at 1, so with MaxDisplayTime 3 the ticks at 1, 2 and 3 seconds
            ' raise it to 2, 3 and 4, and the form closes on the third tick.
            If timeCount > displayTime Then
                HideSplashScreen()
            End If
        End Sub

        Private Sub SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            BringToFront()
            Activate()
        End Sub

    End Class
End Namespace

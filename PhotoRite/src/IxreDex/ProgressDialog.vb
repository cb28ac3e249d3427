' Shows a message and progress bar while work supplied by the caller runs: a timer starts the work
' once the form is visible, the button asks it to stop, and Finish reports the outcome. The form
' refuses to close until Finish has run.
Imports PhotoRite
Namespace Global.IxreDex
Public Class ProgressDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Delegate Sub StartWorking()
    Delegate Sub StopWorking()

    Dim sw As StartWorking
    Dim stopw As StopWorking

    Public Sub SetMessage(ByVal str As String)
        lblMessage.Text = str
    End Sub
    Public Sub SetProgressValue(ByVal val As Integer)
        prbMain.Value = val
    End Sub

    ''' <summary>
    ''' Set these before showing the dialog, because the first visible timer tick invokes the start
    ''' callback.
    ''' </summary>
    Public Sub SetCallBack(ByRef sw As StartWorking, ByRef stopw As StopWorking)
        Me.sw = sw
        Me.stopw = stopw
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Until Finish passes True, the button only asks the work to stop and leaves the dialog
        ' open.
        If Finished Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            stopw.Invoke()
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Visible = True Then
            ' Disabling the timer first makes the start callback run only once.
            Timer1.Enabled = False
            sw.Invoke()
        End If
    End Sub

    Dim formCanClose As Boolean = False
    Dim Finished As Boolean = False

    Public Sub Finish(ByVal str As String, ByVal finish As Boolean)
        formCanClose = True
        lblMessage.Text = str
        btnCancel.Text = Multilingual.GetResourcesString("ML_ProgressDialog_Close")
        Me.Finished = finish
        ' False closes at once with Cancel, while True keeps the message visible until the user
        ' closes with OK.
        If Not Me.Finished Then
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End If

    End Sub

    Private Sub ProgressDialog_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Blocks every close, including the title-bar button, until Finish sets formCanClose.
        If Not formCanClose Then
            e.Cancel = True
        End If
    End Sub

End Class
End Namespace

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
    ''' Shows whether the licence record says this copy is registered or a trial.
    ''' </summary>
    Public Sub UpdateStatus()
        Dim registered As Boolean = Program.IsRegisteredCopy()
        If registered Then
            lblStatus.Text = "This copy is registered."
        Else
            lblStatus.Text = "This copy is a trial version."
        End If
    End Sub

End Class

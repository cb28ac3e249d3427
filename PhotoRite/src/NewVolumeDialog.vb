''' <summary>
''' Copy-and-open answers DialogResult.Retry; pressing Enter answers Yes.
''' </summary>
Public Class NewVolumeDialog

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


    Public Sub SetText(ByVal str As String)
        Me.lblText.Text = str
    End Sub
End Class

''' <summary>
''' Asks for the gallery login name and password before photos are uploaded.
''' </summary>
Public Class WebAlbumLoginDialog
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub txtLoginName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLoginName.TextChanged
        btnOK.Enabled = txtLoginName.Text.Trim().Length > 0
    End Sub

End Class

Partial Public Class PhotoRiteMainForm

    Private Sub meiService_ReferFriends_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles meiService_ReferFriends.Click
        Dim dlgRefer As New EmailReferralDialog
        ' Shown modally, then disposed at once, since a new dialog is made on each click.
        dlgRefer.ShowDialog(Me)
        dlgRefer.Dispose()
    End Sub

End Class

Public Class login
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' pc builds its connection from these three boxes when it is first shown.
        Me.Hide()
        pc.Show()
    End Sub
End Class

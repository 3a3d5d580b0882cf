Imports MySql.Data.MySqlClient

''' <summary>
''' Form for setting the mall coins of an account, kept in the point column of its store row.
''' </summary>
Public Class shop
    Dim objclass As New SealGMtool
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtID.Text = "" Then
            MessageBox.Show("填写账号")
            Exit Sub
        End If
        Dim intRows As Integer
        Dim objCommand As New MySqlCommand("UPDATE store SET point = @point WHERE user_id = @user_id", objclass.objConnection)
        objCommand.Parameters.AddWithValue("@point", Me.txtPoint.Text)
        objCommand.Parameters.AddWithValue("@user_id", Me.txtID.Text)
        Try
            objclass.objConnection.Open()
            intRows = objCommand.ExecuteNonQuery()
        Catch exp As Exception
            objclass.objConnection.Close()
            MessageBox.Show(exp.Message) : Exit Sub
        End Try
        objclass.objConnection.Close()
        ' ExecuteNonQuery counts the rows the account matched, so 0 means no such account.
        If intRows = 0 Then
            MessageBox.Show("未找到该账号")
        Else
            MessageBox.Show("设置成功")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class

Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the characters at or above the level in txtLevel and rebirths the chosen one to level 1.
''' </summary>
Public Class zhuansheng
    Dim objclass As New SealGMtool

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        objclass.连接数据库转生()
        objclass.填充数据源()
        DataGridView1.DataSource = objclass.objDataView
    End Sub

    Private Sub btn转生_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn转生.Click
        If DataGridView1.CurrentRow Is Nothing Then
            MessageBox.Show("请选择角色")
            Exit Sub
        End If
        Dim objCommand As New MySqlCommand("UPDATE pc SET level = 1 WHERE char_name = @char_name", objclass.objConnection)
        objCommand.Parameters.AddWithValue("@char_name", DataGridView1.CurrentRow.Cells("char_name").Value.ToString)
        Try
            objclass.objConnection.Open()
            objCommand.ExecuteNonQuery()
        Catch exp As Exception
            MessageBox.Show(exp.Message)
        End Try
        objclass.objConnection.Close()
        ' Queries again, so the reborn character leaves the list.
        Call btnOK_Click(Nothing, Nothing)
        MessageBox.Show("转生成功")
    End Sub
End Class

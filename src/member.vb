' Registers a game account from the form's name and password, storing the password through MySQL's
' PASSWORD() function. The first character of the name picks one of five member tables, and the
' insert runs on the connection supplied by the SealGMtool instance, opened and closed within one
' click.
Imports MySql.Data.MySqlClient

Public Class member
    Dim objclass As New SealGMtool
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Comparing a String to Nothing with = also matches an empty string, so Substring(0, 1)
        ' below always has a character.
        If Me.txtName.Text = Nothing Or Me.txtPW.Text = Nothing Then MessageBox.Show("输入登陆游戏的账户和密码(不能为空)", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information) : Exit Sub
        Dim strsql As String
        ' For example, "kevin" starts with "k", matches [j-n] and goes to idtable3; a leading
        ' digit falls to Else.
        If Me.txtName.Text.Substring(0, 1) Like "[a-d]" Then
            strsql = "INSERT INTO seal_member.idtable1 (id,passwd) VALUES (@id,PASSWORD(@pw))"
        ElseIf Me.txtName.Text.Substring(0, 1) Like "[e-i]" Then
            strsql = "INSERT INTO seal_member.idtable2 (id,passwd) VALUES (@id,PASSWORD(@pw))"
        ElseIf Me.txtName.Text.Substring(0, 1) Like "[j-n]" Then
            strsql = "INSERT INTO seal_member.idtable3 (id,passwd) VALUES (@id,PASSWORD(@pw))"
        ElseIf Me.txtName.Text.Substring(0, 1) Like "[o-s]" Then
            strsql = "INSERT INTO seal_member.idtable4 (id,passwd) VALUES (@id,PASSWORD(@pw))"
        ElseIf Me.txtName.Text.Substring(0, 1) Like "[t-z]" Then
            strsql = "INSERT INTO seal_member.idtable5 (id,passwd) VALUES (@id,PASSWORD(@pw))"
        Else
            MessageBox.Show("账号必须以字母开头") : Exit Sub
        End If

        Dim objCmd As New MySqlCommand '实例化一个command
        objCmd.Connection = objclass.objConnection '指定Command的连接名
        objCmd.CommandText = strsql '把SQL语句写入到Command中
        objCmd.CommandType = System.Data.CommandType.Text  '指定SQL 语句的类型,一般为表名或SQL语句
        objCmd.Parameters.AddWithValue("@id", Me.txtName.Text)
        objCmd.Parameters.AddWithValue("@pw", Me.txtPW.Text)
        Try
            objclass.objConnection.Open()
            objCmd.ExecuteNonQuery() '执行一个SQL语句
        Catch ex As Exception
            objclass.objConnection.Close()
            MessageBox.Show("可能存在相同账户名而无法注册,尝试更换用户名") : Exit Sub
        End Try

        objclass.objConnection.Close()

        MessageBox.Show("注册成功")

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel closes the form without writing anything.
        Me.Close()


    End Sub
End Class

Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' Hands a character a task: bring a random count of one item of 任务设置\任务物品.txt to inventory
''' slot 39. The task is kept in Task\<character>.dat as "name|code|count"; handing it in takes
''' the items and gives one of SealGMtool's ten rewards at random.
''' </summary>
Public Class randomer
    Public objRam As New Random
    Dim objclass As New SealGMtool

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        objclass.连接数据库任务()
        objclass.填充数据源()
        cboMember.DisplayMember = "char_name"
        cboMember.ValueMember = "char_name"
        cboMember.DataSource = objclass.objDataView
    End Sub

    Private Sub cboMember_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMember.SelectedIndexChanged
        If cboMember.SelectedValue IsNot Nothing Then 显示任务()
    End Sub

    ''' <summary>
    ''' Shows the selected character's task, if it has one, and how many of its item slot 39 holds.
    ''' </summary>
    Private Sub 显示任务()
        Dim strFile As String = "Task\" & cboMember.SelectedValue.ToString & ".dat"
        Dim blnTask As Boolean = My.Computer.FileSystem.FileExists(strFile)
        btnOK.Enabled = Not blnTask
        btn提交任务.Enabled = blnTask
        Label12.Text = ""
        lblRealNumber.Text = "0"
        lbl背包物品数量.Text = "0"
        If Not blnTask Then
            Label7.Text = "未领取任务"
            Exit Sub
        End If

        Dim myArray As String() = Split(File.ReadAllText(strFile), "|")
        Label7.Text = myArray(0)
        lblRealNumber.Text = myArray(2)
        btn提交任务.Text = "提交任务"
        Dim objCmd As New MySqlCommand("SELECT io39 FROM inventory WHERE char_name = @name AND it39 = @code", objclass.objConnection)
        objCmd.Parameters.AddWithValue("@name", cboMember.SelectedValue.ToString)
        objCmd.Parameters.AddWithValue("@code", myArray(1))
        Try
            objclass.objConnection.Open()
            Dim objCount As Object = objCmd.ExecuteScalar()
            If objCount IsNot Nothing Then lbl背包物品数量.Text = objCount.ToString
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objclass.objConnection.Close()
    End Sub

    '领取任务
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        objclass.读取奖励("任务设置\任务物品.txt")
        Dim intCount As Integer = objRam.Next(1, 11)
        Directory.CreateDirectory("Task")
        File.WriteAllText("Task\" & cboMember.SelectedValue.ToString & ".dat", objclass.str随机物品 & "|" & objclass.int随机物品代码 & "|" & intCount)
        显示任务()
    End Sub

    '提交任务
    Private Sub btn提交任务_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn提交任务.Click
        显示任务()
        objclass.清除任务物品()
        ' 清除任务物品 disables the button only when the task is done.
        If btn提交任务.Enabled Then Exit Sub
        Select Case objRam.Next(0, 10)
            Case 0
                objclass.普通奖励()
            Case 1
                objclass.普通奖励a()
            Case 2
                objclass.普通奖励b()
            Case 3
                objclass.普通奖励c()
            Case 4
                objclass.普通奖励d()
            Case 5
                objclass.较好奖励()
            Case 6
                objclass.较好奖励a()
            Case 7
                objclass.较好奖励b()
            Case 8
                objclass.高级奖励()
            Case 9
                objclass.高级奖励a()
        End Select
    End Sub
End Class

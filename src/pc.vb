' Shows rows of the pc table one at a time in bound text boxes and writes edits back with a
' parameterized UPDATE. Loading runs in a fixed order: FillDataSetAndView fills the view held by
' the shared objclass and takes its CurrencyManager, BindFields ties each box to a column, and
' ShowPosition reports the current row. The navigation buttons only move the manager's Position.
' Sorting, searching and saving change or rebuild the view and then rebind. The other buttons open
' further forms.
Imports MySql.Data.MySqlClient
Public Class pc
    ''' <summary>
    ''' Holds the connection and the DataView that every handler here reads, so a reload through it
    ''' changes what all bound boxes show.
    ''' </summary>
    Dim objclass As New SealGMtool()
    Public objCurrentManager As CurrencyManager

    ''' <summary>
    ''' Loads the rows and takes the CurrencyManager for the same DataView the text boxes bind to,
    ''' so moving its Position moves every bound field together. Must run before BindFields. When
    ''' the first load cannot log in there is no view, and the manager stays Nothing.
    ''' </summary>
    Public Sub FillDataSetAndView()
        objclass.连接数据库pc()
        objclass.填充数据源()
        If objclass.objDataView IsNot Nothing Then objCurrentManager = Me.BindingContext(objclass.objDataView)
    End Sub

    ''' <summary>
    ''' Called again after each reload, from btnUpdate and from cboSort through pc_Load.
    ''' </summary>
    Private Sub BindFields()

        '绑定字段
        txtName.DataBindings.Clear()
        ' Clearing first is needed because Windows Forms throws if a second binding is added for
        ' the same Text property of a control.
        txtID.DataBindings.Clear()
        txtLVUP.DataBindings.Clear()
        txtSTR.DataBindings.Clear()
        txtDEX.DataBindings.Clear()
        txtINT.DataBindings.Clear()
        txtCON.DataBindings.Clear()
        txtMEN.DataBindings.Clear()
        txtSEN.DataBindings.Clear()
        txtLV.DataBindings.Clear()
        txtFAME.DataBindings.Clear()
        txtJOB.DataBindings.Clear()
        txtSKILLUP.DataBindings.Clear()
        txtESKILLUP.DataBindings.Clear()
        txtMONEY.DataBindings.Clear()
        txtMAP.DataBindings.Clear()
        txtMAPX.DataBindings.Clear()
        txtMAPY.DataBindings.Clear()


        txtName.DataBindings.Add("Text", objclass.objDataView, "char_name")
        txtID.DataBindings.Add("Text", objclass.objDataView, "user_id")
        txtLVUP.DataBindings.Add("Text", objclass.objDataView, "levelup_point")
        txtSTR.DataBindings.Add("Text", objclass.objDataView, "strength")
        txtDEX.DataBindings.Add("Text", objclass.objDataView, "dexterity")
        txtINT.DataBindings.Add("Text", objclass.objDataView, "intelligence")
        txtCON.DataBindings.Add("Text", objclass.objDataView, "constitution")
        txtMEN.DataBindings.Add("Text", objclass.objDataView, "mentality")
        txtSEN.DataBindings.Add("Text", objclass.objDataView, "sense")
        txtLV.DataBindings.Add("Text", objclass.objDataView, "level")
        txtFAME.DataBindings.Add("Text", objclass.objDataView, "fame")
        txtJOB.DataBindings.Add("Text", objclass.objDataView, "job")
        txtSKILLUP.DataBindings.Add("Text", objclass.objDataView, "skillup_point")
        txtESKILLUP.DataBindings.Add("Text", objclass.objDataView, "expert_skillup_point")
        txtMONEY.DataBindings.Add("Text", objclass.objDataView, "money")
        txtMAP.DataBindings.Add("Text", objclass.objDataView, "map_num")
        txtMAPX.DataBindings.Add("Text", objclass.objDataView, "x")
        txtMAPY.DataBindings.Add("Text", objclass.objDataView, "y")
        ToolStripStatusLabel1.Text = "数据读取完毕"
    End Sub

    '位置显示
    Private Sub ShowPosition()
        ' Position is zero-based, so it gets 1 added before being joined to the text; with the
        ' third of 20 rows current, this shows "3 / 20".
        txtRecordPosition.Text = objCurrentManager.Position + 1 & " / " & objCurrentManager.Count
    End Sub

    Private Sub pc_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        objclass.清理所有数据()
        ' Closing this form also closes the login form, once the data in objclass has been
        ' cleared.
        login.Close()
    End Sub

    Private Sub pc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillDataSetAndView()
        ' With no manager there is no view, so binding and the position label are skipped and the
        ' boxes stay empty.
        If objCurrentManager Is Nothing Then Exit Sub
        BindFields()
        ShowPosition()

    End Sub

    '第一个按钮：首行
    Private Sub btnMoveFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveFirst.Click
        objCurrentManager.Position = 0
        ShowPosition()
    End Sub

    '第二个按钮：向前移动一行
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' CurrencyManager keeps Position within the list, so pressing this on the first row leaves
        ' it at 0.
        objCurrentManager.Position -= 1
        ShowPosition()
    End Sub

    '第三个按钮：向后移动一行
    Private Sub btnMoveNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveNext.Click
        ' On the last row the manager keeps the position in range, so the label does not go past
        ' the count.
        objCurrentManager.Position += 1
        ShowPosition()
    End Sub

    '第四个按钮：末行
    Private Sub btnMoveLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveLast.Click
        objCurrentManager.Position = objCurrentManager.Count - 1
        ShowPosition()
    End Sub

    '保存
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click


        Dim command As New MySqlCommand
        Dim myposition As Integer
        ' Ends the edit that the typed value opened in the bound row, so the rebuild below does not
        ' bring it back over the next row shown.
        objCurrentManager.EndCurrentEdit()
        ' The position, sort and filter are saved here because the reload below rebuilds the view
        ' unsorted and unfiltered, and rebinding starts again at the first row.
        myposition = objCurrentManager.Position
        Dim strSort As String = objclass.objDataView.Sort
        Dim strFilter As String = objclass.objDataView.RowFilter

        ' The connection is opened only around this one command. It is closed after the Try
        ' whether or not the update succeeded.
        command.Connection = objclass.objConnection
        command.CommandText = "UPDATE pc SET levelup_point = @levelup_point,strength = @strength,dexterity = @dexterity,intelligence = @intelligence,constitution = @constitution,mentality = @mentality,sense = @sense,level = @level,fame = @fame,job = @job,skillup_point = @skillup_point,expert_skillup_point = @expert_skillup_point,money = @money,map_num = @map_num,x = @x,y = @y WHERE char_name = @char_name"
        command.Parameters.AddWithValue("@levelup_point", txtLVUP.Text)
        command.Parameters.AddWithValue("@strength", txtSTR.Text)
        command.Parameters.AddWithValue("@dexterity", txtDEX.Text)
        command.Parameters.AddWithValue("@intelligence", txtINT.Text)
        command.Parameters.AddWithValue("@constitution", txtCON.Text)
        command.Parameters.AddWithValue("@mentality", txtMEN.Text)
        command.Parameters.AddWithValue("@sense", txtSEN.Text)
        command.Parameters.AddWithValue("@level", txtLV.Text)
        command.Parameters.AddWithValue("@fame", txtFAME.Text)
        command.Parameters.AddWithValue("@job", txtJOB.Text)
        command.Parameters.AddWithValue("@skillup_point", txtSKILLUP.Text)
        command.Parameters.AddWithValue("@expert_skillup_point", txtESKILLUP.Text)
        command.Parameters.AddWithValue("@money", txtMONEY.Text)
        command.Parameters.AddWithValue("@map_num", txtMAP.Text)
        command.Parameters.AddWithValue("@x", txtMAPX.Text)
        command.Parameters.AddWithValue("@y", txtMAPY.Text)
        ' char_name and user_id are not in the SET list, so changing txtName does not rename the
        ' character. It changes which rows the WHERE matches, and every row with that name is
        ' updated.
        command.Parameters.AddWithValue("@char_name", txtName.Text)
        command.CommandType = CommandType.Text

        Try
            objclass.objConnection.Open()
            command.ExecuteNonQuery()
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.Message)
        End Try

        objclass.objConnection.Close()
        ' The reload runs even after a failed update, so the boxes then show what the database
        ' holds.
        FillDataSetAndView()
        objclass.objDataView.Sort = strSort
        objclass.objDataView.RowFilter = strFilter
        BindFields()
        ' The saved index refers to the same sort and filter that were restored, so it returns to
        ' the same row if the reload brings back the same rows. If there are fewer rows, the
        ' manager keeps it within the new count.
        objCurrentManager.Position = myposition
        ShowPosition()
        ToolStripStatusLabel1.Text = "设置成功"

    End Sub
   
    ''' <summary>
    ''' Like the shop, item, zhuansheng and task buttons, this only shows another form's default
    ''' instance; the current row is not passed.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        member.Show()
    End Sub

    Private Sub btnShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShop.Click
        shop.Show()
    End Sub

    Private Sub btnItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItem.Click
        store.Show()
    End Sub

    ''' <summary>
    ''' Puts back the load message after btnUpdate's success text, once the pointer leaves the
    ''' button.
    ''' </summary>
    Private Sub btnUpdate_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.MouseLeave
        ToolStripStatusLabel1.Text = "数据读取完毕"
    End Sub

    '转生
    Private Sub btnZhuansheng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZhuansheng.Click
        zhuansheng.Show()
    End Sub


    '任务设置
    Private Sub btnTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTask.Click
        randomer.Show()
    End Sub

    Private Sub cboSort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSort.SelectedIndexChanged
        ' Running pc_Load reloads and rebinds, so any search filter from cboSearch is dropped
        ' before the new sort is applied.
        Call pc_Load(sender, e)
        ' Every case sorts high to low. Choosing index 9, for example, puts the row with the most
        ' money first, which btnMoveFirst then shows as "1 / N". An index outside 0 to 9 leaves
        ' the reloaded order as it is.
        Select Case cboSort.SelectedIndex
            Case 0
                objclass.objDataView.Sort = "levelup_point DESC"
            Case 1
                objclass.objDataView.Sort = "strength DESC"
            Case 2
                objclass.objDataView.Sort = "dexterity DESC"
            Case 3
                objclass.objDataView.Sort = "intelligence DESC"
            Case 4
                objclass.objDataView.Sort = "constitution DESC"
            Case 5
                objclass.objDataView.Sort = "mentality DESC"
            Case 6
                objclass.objDataView.Sort = "sense DESC"
            Case 7
                objclass.objDataView.Sort = "level DESC"
            Case 8
                objclass.objDataView.Sort = "fame DESC"
            Case 9
                objclass.objDataView.Sort = "money DESC"

        End Select
        Call btnMoveFirst_Click(Nothing, Nothing)
        ToolStripStatusLabel1.Text = "排序显示"
    End Sub

    Private Sub cboSearch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        ' Back to the first row before filtering: Mono keeps a position past the filtered rows.
        objCurrentManager.Position = 0
        Select Case cboSearch.SelectedIndex
            Case 0
                ' Doubling each quote keeps the search text inside the string literal of the
                ' filter. Searching O'Neil gives the filter user_id like '*O''Neil*', which
                ' matches any id containing that text.
                objclass.objDataView.RowFilter = "user_id like '*" + txtSearch.Text.Replace("'", "''") + "*'"
                ' The view is sorted by the column being searched, so matches are listed in that
                ' column's order.
                objclass.objDataView.Sort = "user_id"
            Case 1
                objclass.objDataView.RowFilter = "char_name like '*" + txtSearch.Text.Replace("'", "''") + "*'"
                objclass.objDataView.Sort = "char_name"

        End Select

        ' The label shows the count after filtering; with no matches it reads "0 / 0".
        ShowPosition()

    End Sub


End Class

' Serves as a GM helper for the MySQL database gdb0101. It builds queries on the pc table for
' other forms, fills a shared DataSet and DataView, and applies random rewards to one character. A
' 连接数据库 method sets objConnection and objDataAdapter, and 填充数据源 then runs that query into table
' "pc". The reward methods take their target from the randomer form (cboMember's selected value as
' char_name, txtID as user_id), update pc, store or inventory, and write the outcome to
' randomer.Label10. 读取奖励 and 奖励物品放入仓库 share str随机物品 and int随机物品代码, so the reader must run first;
' every update opens and closes the one shared objConnection around its command.
Imports MySql.Data.MySqlClient
Imports System.IO

Public Class SealGMtool

    '类属性的定义
    Public strIP As String = login.txtIP.Text
    Public strMysqlID As String = login.txtMysqlName.Text
    Public strMysqlPW As String = login.txtMysqlPW.Text

    ''' <summary>
    ''' This first connection is replaced by each 连接数据库 method. The reward methods use whichever
    ''' instance is current, and each of them opens and closes it around a single command.
    ''' </summary>
    Public objConnection As New MySql.Data.MySqlClient.MySqlConnection("SERVER= '" + strIP + "';" + _
                                                                "DATABASE=gdb0101;" + _
                                                                "USER ID = '" + strMysqlID + "';" + _
                                                                "PASSWORD='" + strMysqlPW + "';" + _
                                                                "CHARSET=gb2312")
    ''' <summary>
    ''' Holds the query that 填充数据源 runs, so a 连接数据库 method must set it first. 高级奖励 also overwrites
    ''' it with its own equipment query.
    ''' </summary>
    Public objDataAdapter As MySql.Data.MySqlClient.MySqlDataAdapter
    Public objDataSet As New System.Data.DataSet()
    ''' <summary>
    ''' After 填充数据源 this wraps table "pc" of objDataSet; it stays Nothing until the first successful
    ''' fill.
    ''' </summary>
    Public objDataView As System.Data.DataView
    '连接数据库pc
    Public Sub 连接数据库pc()
        ' Each call builds a fresh connection, so the adapter below is bound to a new instance and
        ' not to one left over from an earlier query.
        objConnection = New MySqlConnection("SERVER= '" + strIP + "';" + _
                                            "DATABASE=gdb0101;" + _
                                            "USER ID = '" + strMysqlID + "';" + _
                                            "PASSWORD='" + strMysqlPW + "';" + _
                                            "CHARSET=gb2312")
        ' Returns every row of pc with only the listed columns; no filter is applied.
        objDataAdapter = New MySqlDataAdapter("SELECT char_name,user_id,levelup_point,strength,dexterity,intelligence,constitution,mentality,sense,level,fame,job,skillup_point,expert_skillup_point,money,map_num,x,y FROM pc", objConnection)

    End Sub
    '连接数据库转生
    Public Sub 连接数据库转生()
        objConnection = New MySqlConnection("SERVER= '" + strIP + "';" + _
                                            "DATABASE=gdb0101;" + _
                                            "USER ID = '" + strMysqlID + "';" + _
                                            "PASSWORD='" + strMysqlPW + "';" + _
                                            "CHARSET=gb2312")
        ' Keeps only rows whose level is at least the value typed in zhuansheng.txtLevel. The text
        ' is passed as the parameter value as it stands, and MySQL does the comparison.
        objDataAdapter = New MySqlDataAdapter("SELECT * FROM pc WHERE level >= @level", objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@level", zhuansheng.txtLevel.Text)
    End Sub
    '任务设置
    Public Sub 连接数据库任务()
        objConnection = New MySqlConnection("SERVER= '" + strIP + "';" + _
                                            "DATABASE=gdb0101;" + _
                                            "USER ID = '" + strMysqlID + "';" + _
                                            "PASSWORD='" + strMysqlPW + "';" + _
                                            "CHARSET=gb2312")
        ' Keeps only the rows whose user_id equals randomer.txtID, giving the characters of one
        ' account.
        objDataAdapter = New MySqlDataAdapter("SELECT char_name,user_id FROM pc WHERE user_id = @uid", objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@uid", randomer.txtID.Text)
    End Sub

    '数据源的定义
    Public Sub 填充数据源()
        ' A new DataSet on every call keeps rows from an earlier query from piling up in table
        ' "pc" when Fill runs again.
        objDataSet = New System.Data.DataSet()
        Try
            ' Opening before Fill makes a bad login fail here, where it can be reported. Fill
            ' leaves an already open connection open, which is why Close is called explicitly
            ' below.
            objConnection.Open()
        Catch ex As Exception
            MessageBox.Show("使用该用户名、密码登陆失败", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' On failure the login form is closed and objDataView keeps its old value, while
            ' objDataSet has already been replaced by the new empty set.
            login.Close()
            Exit Sub
        End Try

        objDataAdapter.Fill(objDataSet, "pc")
        objConnection.Close()
        ' Callers read the query result through this view.
        objDataView = New System.Data.DataView(objDataSet.Tables("pc"))
    End Sub
    ''' <summary>
    ''' Drops the adapter, data set and view but keeps objConnection. A 连接数据库 method must run again
    ''' before 填充数据源 can work.
    ''' </summary>
    Public Sub 清理所有数据()
        objDataAdapter = Nothing
        objDataSet = Nothing
        objDataView = Nothing
    End Sub

    ''' <summary>
    ''' Both fields are filled by 读取奖励 from the chosen line. The code goes into storage in 奖励物品放入仓库,
    ''' and the name is shown in the reward labels.
    ''' </summary>
    Public str随机物品 As String
    Public int随机物品代码 As Integer = 0
    ''' <summary>
    ''' Picks one random line from the text file at path x, where each line holds a name and a code
    ''' separated by "|". The file is read twice: once to count its lines and once to reach the
    ''' chosen line.
    ''' </summary>
    Public Sub 读取奖励(ByVal x As String)
        Dim blnIsExists As Boolean
        Try
            blnIsExists = My.Computer.FileSystem.FileExists(x)
        Catch err As Exception
            MessageBox.Show("未找到任务物品.txt")
            Exit Sub
        End Try

        ' The fields are reset before the file is read, so values from a previous reward do not
        ' carry over when the file is absent.
        str随机物品 = ""
        int随机物品代码 = 0
        If blnIsExists Then
            Dim intSum As Integer = 0
            Dim intrandom As Integer
            Dim trCount As New StreamReader(x)
            Dim tr As StreamReader
            Dim tempstr As String = String.Empty
            ' The counting pass reads to the end without keeping any lines; intSum ends as the
            ' line count.
            While Not trCount.ReadLine() Is Nothing
                intSum += 1
            End While
            trCount.Close()
            trCount.Dispose()
            tr = New StreamReader(x)
            intrandom = 0
            ' A fresh Random is stored in randomer.objRam, and 高级奖励 later draws its slot from this
            ' same instance.
            randomer.objRam = New Random
            ' Example: a file of 5 lines gives Next(1, 6), which returns a value from 1 to 5. A
            ' draw of 3 makes the loop read three lines, leaving the third line in tempstr.
            intrandom = randomer.objRam.Next(1, intSum + 1) 'Next返回的是一正整数，>=1并且<1+intSum
            For i As Integer = 1 To intrandom
                tempstr = tr.ReadLine()
            Next
            tr.Close()
            Dim myArray As String()
            ' Example: "name|1234" gives myArray(0) = "name" and CInt("1234") = 1234. Each line
            ' therefore needs a "|" followed by a numeric part for these two steps to succeed.
            myArray = Split(tempstr, "|")
            str随机物品 = myArray(0)
            int随机物品代码 = CInt(myArray(1))
        End If
    End Sub
    ''' <summary>
    ''' Writes int随机物品代码 into the first empty slot, in order it0 to it79, of the store row for the
    ''' account in randomer.txtID. A slot counts as empty when its value is 0.
    ''' </summary>
    Private Sub 奖励物品放入仓库()
        Dim c As Integer = -1
        Dim objCmd As New MySql.Data.MySqlClient.MySqlCommand
        ' objConnection is closed at this point, so Fill opens and closes it on its own.
        Dim objDatAdp As New MySql.Data.MySqlClient.MySqlDataAdapter("SELECT * FROM store WHERE user_id = @uid", objConnection)
        objDatAdp.SelectCommand.Parameters.AddWithValue("@uid", randomer.txtID.Text)
        Dim ds As DataSet = New DataSet()
        objDatAdp.Fill(ds, "store")
        Dim dv As DataView = New DataView(ds.Tables("store"))
        dv.Sort = "user_id"
        ' With the view sorted by user_id, Find returns -1 when the account has no store row, and
        ' the method stops before any update.
        Dim index As Integer = dv.Find(randomer.txtID.Text)
        If index = -1 Then
            MessageBox.Show("未找到该账号")
            Exit Sub
        End If

        Dim t As Integer = 0
        Dim s As String
        ' Slots are checked from it0 upward, and re-sorting the view on each column lets Find look
        ' for a 0 in that column. Example: it0 = 5012 and it1 = 0 give c = 1.
        Do While t < 80
            s = "it" & t
            dv.Sort = s
            index = dv.Find(0)
            '在store表中检索物品名称等于0的记录，复制到第一个空的位置
            If index <> -1 Then  '若已有物品名称为0的内容，不为-1
                ' If no slot holds 0, c keeps its starting value of -1 and the Select below
                ' reaches Case Else.
                c = t
                Exit Do
            End If
            t = t + 1
        Loop

        objCmd.Connection = objConnection
        ' The two parameters do not depend on the chosen text; the cases below differ only in the
        ' column name they update.
        objCmd.Parameters.AddWithValue("@code", int随机物品代码)
        objCmd.Parameters.AddWithValue("@uid", randomer.txtID.Text)
        Select Case c
            Case 0
                objCmd.CommandText = "UPDATE store SET it0 = @code WHERE user_id = @uid"
            Case 1
                objCmd.CommandText = "UPDATE store SET it1 = @code WHERE user_id = @uid"
            Case 2
                objCmd.CommandText = "UPDATE store SET it2 = @code WHERE user_id = @uid"
            Case 3
                objCmd.CommandText = "UPDATE store SET it3 = @code WHERE user_id = @uid"
            Case 4
                objCmd.CommandText = "UPDATE store SET it4 = @code WHERE user_id = @uid"
            Case 5
                objCmd.CommandText = "UPDATE store SET it5 = @code WHERE user_id = @uid"
            Case 6
                objCmd.CommandText = "UPDATE store SET it6 = @code WHERE user_id = @uid"
            Case 7
                objCmd.CommandText = "UPDATE store SET it7 = @code WHERE user_id = @uid"
            Case 8
                objCmd.CommandText = "UPDATE store SET it8 = @code WHERE user_id = @uid"
            Case 9
                objCmd.CommandText = "UPDATE store SET it9 = @code WHERE user_id = @uid"
            Case 10
                objCmd.CommandText = "UPDATE store SET it10 = @code WHERE user_id = @uid"
            Case 11
                objCmd.CommandText = "UPDATE store SET it11 = @code WHERE user_id = @uid"
            Case 12
                objCmd.CommandText = "UPDATE store SET it12 = @code WHERE user_id = @uid"
            Case 13
                objCmd.CommandText = "UPDATE store SET it13 = @code WHERE user_id = @uid"
            Case 14
                objCmd.CommandText = "UPDATE store SET it14 = @code WHERE user_id = @uid"
            Case 15
                objCmd.CommandText = "UPDATE store SET it15 = @code WHERE user_id = @uid"
            Case 16
                objCmd.CommandText = "UPDATE store SET it16 = @code WHERE user_id = @uid"
            Case 17
                objCmd.CommandText = "UPDATE store SET it17 = @code WHERE user_id = @uid"
            Case 18
                objCmd.CommandText = "UPDATE store SET it18 = @code WHERE user_id = @uid"
            Case 19
                objCmd.CommandText = "UPDATE store SET it19 = @code WHERE user_id = @uid"
            Case 20
                objCmd.CommandText = "UPDATE store SET it20 = @code WHERE user_id = @uid"
            Case 21
                objCmd.CommandText = "UPDATE store SET it21 = @code WHERE user_id = @uid"
            Case 22
                objCmd.CommandText = "UPDATE store SET it22 = @code WHERE user_id = @uid"
            Case 23
                objCmd.CommandText = "UPDATE store SET it23 = @code WHERE user_id = @uid"
            Case 24
                objCmd.CommandText = "UPDATE store SET it24 = @code WHERE user_id = @uid"
            Case 25
                objCmd.CommandText = "UPDATE store SET it25 = @code WHERE user_id = @uid"
            Case 26
                objCmd.CommandText = "UPDATE store SET it26 = @code WHERE user_id = @uid"
            Case 27
                objCmd.CommandText = "UPDATE store SET it27 = @code WHERE user_id = @uid"
            Case 28
                objCmd.CommandText = "UPDATE store SET it28 = @code WHERE user_id = @uid"
            Case 29
                objCmd.CommandText = "UPDATE store SET it29 = @code WHERE user_id = @uid"
            Case 30
                objCmd.CommandText = "UPDATE store SET it30 = @code WHERE user_id = @uid"
            Case 31
                objCmd.CommandText = "UPDATE store SET it31 = @code WHERE user_id = @uid"
            Case 32
                objCmd.CommandText = "UPDATE store SET it32 = @code WHERE user_id = @uid"
            Case 33
                objCmd.CommandText = "UPDATE store SET it33 = @code WHERE user_id = @uid"
            Case 34
                objCmd.CommandText = "UPDATE store SET it34 = @code WHERE user_id = @uid"
            Case 35
                objCmd.CommandText = "UPDATE store SET it35 = @code WHERE user_id = @uid"
            Case 36
                objCmd.CommandText = "UPDATE store SET it36 = @code WHERE user_id = @uid"
            Case 37
                objCmd.CommandText = "UPDATE store SET it37 = @code WHERE user_id = @uid"
            Case 38
                objCmd.CommandText = "UPDATE store SET it38 = @code WHERE user_id = @uid"
            Case 39
                objCmd.CommandText = "UPDATE store SET it39 = @code WHERE user_id = @uid"
            Case 40
                objCmd.CommandText = "UPDATE store SET it40 = @code WHERE user_id = @uid"
            Case 41
                objCmd.CommandText = "UPDATE store SET it41 = @code WHERE user_id = @uid"
            Case 42
                objCmd.CommandText = "UPDATE store SET it42 = @code WHERE user_id = @uid"
            Case 43
                objCmd.CommandText = "UPDATE store SET it43 = @code WHERE user_id = @uid"
            Case 44
                objCmd.CommandText = "UPDATE store SET it44 = @code WHERE user_id = @uid"
            Case 45
                objCmd.CommandText = "UPDATE store SET it45 = @code WHERE user_id = @uid"
            Case 46
                objCmd.CommandText = "UPDATE store SET it46 = @code WHERE user_id = @uid"
            Case 47
                objCmd.CommandText = "UPDATE store SET it47 = @code WHERE user_id = @uid"
            Case 48
                objCmd.CommandText = "UPDATE store SET it48 = @code WHERE user_id = @uid"
            Case 49
                objCmd.CommandText = "UPDATE store SET it49 = @code WHERE user_id = @uid"
            Case 50
                objCmd.CommandText = "UPDATE store SET it50 = @code WHERE user_id = @uid"
            Case 51
                objCmd.CommandText = "UPDATE store SET it51 = @code WHERE user_id = @uid"
            Case 52
                objCmd.CommandText = "UPDATE store SET it52 = @code WHERE user_id = @uid"
            Case 53
                objCmd.CommandText = "UPDATE store SET it53 = @code WHERE user_id = @uid"
            Case 54
                objCmd.CommandText = "UPDATE store SET it54 = @code WHERE user_id = @uid"
            Case 55
                objCmd.CommandText = "UPDATE store SET it55 = @code WHERE user_id = @uid"
            Case 56
                objCmd.CommandText = "UPDATE store SET it56 = @code WHERE user_id = @uid"
            Case 57
                objCmd.CommandText = "UPDATE store SET it57 = @code WHERE user_id = @uid"
            Case 58
                objCmd.CommandText = "UPDATE store SET it58 = @code WHERE user_id = @uid"
            Case 59
                objCmd.CommandText = "UPDATE store SET it59 = @code WHERE user_id = @uid"
            Case 60
                objCmd.CommandText = "UPDATE store SET it60 = @code WHERE user_id = @uid"
            Case 61
                objCmd.CommandText = "UPDATE store SET it61 = @code WHERE user_id = @uid"
            Case 62
                objCmd.CommandText = "UPDATE store SET it62 = @code WHERE user_id = @uid"
            Case 63
                objCmd.CommandText = "UPDATE store SET it63 = @code WHERE user_id = @uid"
            Case 64
                objCmd.CommandText = "UPDATE store SET it64 = @code WHERE user_id = @uid"
            Case 65
                objCmd.CommandText = "UPDATE store SET it65 = @code WHERE user_id = @uid"
            Case 66
                objCmd.CommandText = "UPDATE store SET it66 = @code WHERE user_id = @uid"
            Case 67
                objCmd.CommandText = "UPDATE store SET it67 = @code WHERE user_id = @uid"
            Case 68
                objCmd.CommandText = "UPDATE store SET it68 = @code WHERE user_id = @uid"
            Case 69
                objCmd.CommandText = "UPDATE store SET it69 = @code WHERE user_id = @uid"
            Case 70
                objCmd.CommandText = "UPDATE store SET it70 = @code WHERE user_id = @uid"
            Case 71
                objCmd.CommandText = "UPDATE store SET it71 = @code WHERE user_id = @uid"
            Case 72
                objCmd.CommandText = "UPDATE store SET it72 = @code WHERE user_id = @uid"
            Case 73
                objCmd.CommandText = "UPDATE store SET it73 = @code WHERE user_id = @uid"
            Case 74
                objCmd.CommandText = "UPDATE store SET it74 = @code WHERE user_id = @uid"
            Case 75
                objCmd.CommandText = "UPDATE store SET it75 = @code WHERE user_id = @uid"
            Case 76
                objCmd.CommandText = "UPDATE store SET it76 = @code WHERE user_id = @uid"
            Case 77
                objCmd.CommandText = "UPDATE store SET it77 = @code WHERE user_id = @uid"
            Case 78
                objCmd.CommandText = "UPDATE store SET it78 = @code WHERE user_id = @uid"
            Case 79
                objCmd.CommandText = "UPDATE store SET it79 = @code WHERE user_id = @uid"
            ' This is reached when c is -1, meaning all 80 slots are occupied.
            Case Else
                MessageBox.Show("仓库已满,无法放入其他物品", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
        End Select
        objCmd.CommandType = CommandType.Text
        Try
        ' The Close on the line after End Try runs after success and after a caught failure alike.
        objConnection.Open()
        objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        objConnection.Close()
    End Sub
    ''' <summary>
    ''' Adds a random amount of money to the character named by randomer.cboMember's selected value.
    ''' Label10 changes only when the update succeeds, because the Catch exits first.
    ''' </summary>
    Public Sub 普通奖励()
        Dim 金钱数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        金钱数量 = 0
        金钱数量 = rndNumber.Next(1000, 5000)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET money = money + @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 金钱数量)
        ' The selected value of the combo box is the char_name key, so a member must be selected
        ' before this runs.
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = "获得金钱" & 金钱数量 & ", " & randomer.cboMember.SelectedValue.ToString & " 撇了撇钱袋，说道;哎,好歹蚂蚱也是肉哇!"
        randomer.Label10.ForeColor = Color.Blue
    End Sub
    ''' <summary>
    ''' Follows the same steps as 普通奖励, but the amount from 1000 to 4999 is subtracted from money
    ''' and the label is shown in red.
    ''' </summary>
    Public Sub 普通奖励a()
        Dim 金钱数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        金钱数量 = 0
        金钱数量 = rndNumber.Next(1000, 5000)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET money = money - @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 金钱数量)
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 摆地摊出售假冒伪劣产品，受到城管查处，罚款 " & 金钱数量 & " 金币!"
        randomer.Label10.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Subtracts a random 1000 to 4999 from exp of the selected character, then reports it in red.
    ''' </summary>
    Public Sub 普通奖励b()
        Dim 经验数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        经验数量 = 0
        经验数量 = rndNumber.Next(1000, 5000)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET exp = exp - @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 经验数量)
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 出门做好事，把不要过马路的老太太愣是扶了过去，经验值 - " & 经验数量 & " ."
        randomer.Label10.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Adds 100 to 199 fame, a narrower range than the other ordinary rewards.
    ''' </summary>
    Public Sub 普通奖励c()
        Dim 声望数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        声望数量 = 0
        声望数量 = rndNumber.Next(100, 200)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET fame = fame + @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 声望数量)
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 打自出生以来，貌美如<如花>，远近闻名，声望值 + " & 声望数量 & " ."
        randomer.Label10.ForeColor = Color.Blue
    End Sub
    ''' <summary>
    ''' Reads the reward file first, because the storage step uses the code it sets. The path is
    ''' relative to the working directory.
    ''' </summary>
    Public Sub 普通奖励d()
        读取奖励("任务设置\普通奖励.txt")
        奖励物品放入仓库()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 走街串巷收旧货，今日竟意外获得   " & str随机物品 & " . "
        randomer.Label10.ForeColor = Color.Blue
    End Sub

    ''' <summary>
    ''' Adds 100000 to 299999 exp, since Next(100000, 300000) excludes its upper bound.
    ''' </summary>
    Public Sub 较好奖励()
        Dim 经验数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        经验数量 = 0
        经验数量 = rndNumber.Next(100000, 300000)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET exp = exp + @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 经验数量)
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 练武多年，某日如厕，突然茅塞顿开，获得经验值 " & 经验数量 & " 点! "
        randomer.Label10.ForeColor = Color.Crimson
    End Sub
    ''' <summary>
    ''' Adds 1000 to 4999 fame, ten times the range used in 普通奖励c.
    ''' </summary>
    Public Sub 较好奖励a()
        Dim 声望数量 As Integer
        Dim objCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim rndNumber As New Random
        声望数量 = 0
        声望数量 = rndNumber.Next(1000, 5000)

        objCmd = New MySql.Data.MySqlClient.MySqlCommand()
        objCmd.Connection = objConnection
        objCmd.CommandText = "UPDATE pc SET fame = fame + @amount WHERE char_name = @name"
        objCmd.Parameters.AddWithValue("@amount", 声望数量)
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 不久前丢失的手机中的艳照被曝光，在网络上一夜爆红，声望 + " & 声望数量 & " 点! "
        randomer.Label10.ForeColor = Color.Crimson
    End Sub
    ''' <summary>
    ''' Does the same as 普通奖励d, but draws from 中级奖励.txt.
    ''' </summary>
    Public Sub 较好奖励b()
        读取奖励("任务设置\中级奖励.txt")
        奖励物品放入仓库()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 平时乐善好施，受人馈赠，获得   " & str随机物品 & " . "
        randomer.Label10.ForeColor = Color.Crimson
    End Sub

    ''' <summary>
    ''' Picks one of seven equipment slots at random and raises its eo level by 1. Nothing is
    ''' changed if the slot's et value is 0 or its level is already 12 or more.
    ''' </summary>
    Public Sub 高级奖励()
        Dim c, d As Integer
        Dim ds As New DataSet
        Dim 装备等级 As Integer = 0
        Dim tempstr, s As String
        Dim tempstr1 As String = String.Empty

        ' The shared objDataAdapter is overwritten here, so a later 填充数据源 would rerun this query
        ' unless a 连接数据库 method is called first.
        objDataAdapter = New MySqlDataAdapter("SELECT et0,eo0,et1,eo1,et2,eo2,et3,eo3,et4,eo4,et5,eo5,et6,eo6 FROM pc WHERE char_name = @name", objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        objDataAdapter.Fill(ds, "pc")
        '得到某个属性等级
        c = randomer.objRam.Next(0, 7)
        tempstr = "et" & c
        ' Rows.Item(0) needs at least one row for the selected name. An et value of 0 is treated
        ' as nothing worn in that slot.
        d = CInt(ds.Tables("pc").Rows.Item(0).Item(tempstr))
        If d = 0 Then
            randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 身上随机物品等级+1，可惜由于该部位没有佩戴装备，奖励作废!"
            randomer.Label10.ForeColor = Color.Maroon
            Exit Sub
        End If
        s = "eo" & c
        装备等级 = CInt(ds.Tables("pc").Rows.Item(0).Item(s))
        ' Example: with c = 4 and eo4 = 11, the update raises eo4 to 12; a later draw of slot 4
        ' then stops here.
        If 装备等级 >= 12 Then
            randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 身上随机物品等级+1，可惜由于该物品已是最高等级，无法再升级!"
            randomer.Label10.ForeColor = Color.Maroon
            Exit Sub
        End If

        Dim objCmd As New MySql.Data.MySqlClient.MySqlCommand
        objCmd.Connection = objConnection
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)
        ' Each case pairs the slot's display word for the label with the UPDATE on its eo column.
        Select Case c
            Case 0
                tempstr1 = "头部"
                objCmd.CommandText = "UPDATE pc SET eo0 = eo0 + 1 WHERE char_name = @name"
            Case 1
                tempstr1 = "上衣"
                objCmd.CommandText = "UPDATE pc SET eo1 = eo1 + 1 WHERE char_name = @name"
            Case 2
                tempstr1 = "裤子"
                objCmd.CommandText = "UPDATE pc SET eo2 = eo2 + 1 WHERE char_name = @name"
            Case 3
                tempstr1 = "鞋子"
                objCmd.CommandText = "UPDATE pc SET eo3 = eo3 + 1 WHERE char_name = @name"
            Case 4
                tempstr1 = "武器"
                objCmd.CommandText = "UPDATE pc SET eo4 = eo4 + 1 WHERE char_name = @name"
            Case 5
                tempstr1 = "盾牌"
                objCmd.CommandText = "UPDATE pc SET eo5 = eo5 + 1 WHERE char_name = @name"
            Case 6
                tempstr1 = "饰品"
                objCmd.CommandText = "UPDATE pc SET eo6 = eo6 + 1 WHERE char_name = @name"
        End Select
        objCmd.CommandType = CommandType.Text
        ' Unlike the other updates in this class, this one catches nothing, so a failure here
        ' reaches the caller; Finally still closes the connection.
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Finally
            objConnection.Close()
        End Try
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " 超级小宇宙大爆发，获得  " & tempstr1 & "  等级 +1 的奖励！"
        randomer.Label10.ForeColor = Color.Maroon
    End Sub
    Public Sub 高级奖励a()
        读取奖励("任务设置\高级奖励.txt")
        奖励物品放入仓库()
        randomer.Label10.Text = randomer.cboMember.SelectedValue.ToString & " ，这种奖励你都能碰上，快去买彩票吧。获得   " & str随机物品 & " . "
        randomer.Label10.ForeColor = Color.Maroon
    End Sub

    ''' <summary>
    ''' Compares the bag count shown in lbl背包物品数量 with the required count in lblRealNumber. It
    ''' reduces or clears inventory slot 39, then deletes the task file and resets the task buttons.
    ''' </summary>
    Public Sub 清除任务物品()
        Dim objCmd As New MySql.Data.MySqlClient.MySqlCommand
        objCmd.Connection = objConnection

        Dim a As Integer
        ' Example: a bag count of 15 and a required count of 10 give a = 5, so io39 is set to 5
        ' and it39 keeps its item. Equal counts zero both it39 and io39.
        a = CInt(randomer.lbl背包物品数量.Text) - CInt(randomer.lblRealNumber.Text)

        ' The three branches cover greater, less and equal, so past this block either a command
        ' text is set or the method has exited.
        If CInt(randomer.lbl背包物品数量.Text) > CInt(randomer.lblRealNumber.Text) Then
            objCmd.CommandText = "UPDATE inventory SET io39 = @count WHERE char_name = @name"
            objCmd.Parameters.AddWithValue("@count", a)
        ElseIf CInt(randomer.lbl背包物品数量.Text) < CInt(randomer.lblRealNumber.Text) Then
            randomer.Label12.Text = "条件不符"
            randomer.Label12.ForeColor = Color.Red
            Exit Sub
        ElseIf CInt(randomer.lbl背包物品数量.Text) = CInt(randomer.lblRealNumber.Text) Then
            objCmd.CommandText = "UPDATE inventory SET it39 = 0,io39 = 0 WHERE char_name = @name"
        End If
        ' @name is added after the branch, so both UPDATE forms share it.
        objCmd.Parameters.AddWithValue("@name", randomer.cboMember.SelectedValue.ToString)

        objCmd.CommandType = CommandType.Text
        Try
            objConnection.Open()
            objCmd.ExecuteNonQuery()
        Catch err As Exception
            MessageBox.Show(err.Message)
            objConnection.Close() : Exit Sub
        End Try
        objConnection.Close()

        Try
            ' The file lives under Task relative to the working directory and is named after the
            ' character. The database change is already saved when this runs, so a failed delete
            ' leaves it in place while the buttons stay unchanged.
            My.Computer.FileSystem.DeleteFile("Task\" & randomer.cboMember.SelectedValue.ToString & ".dat")
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' The buttons change only after both the update and the delete have succeeded.
        randomer.btn提交任务.Enabled = False
        randomer.btn提交任务.Text = "任务完成"
        randomer.Label7.Text = "重新领取任务"
        randomer.btnOK.Enabled = True
    End Sub

End Class

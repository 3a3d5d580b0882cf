' Puts one item into the first empty slot of an account's storage row in a MySQL table, and lets
' the user cancel out. The OK handler reads the account's rows through a data adapter. It then
' scans the 80 slot columns it0 to it79 for the first one holding 0. Finally it writes the three
' text box values into that slot's it, io and ioo columns with a parameterized UPDATE. The read
' and the write both use the connection held by the objclass field, which the handler opens only
' around the UPDATE and closes after both success and failure.
Imports MySql.Data.MySqlClient

Public Class store
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Each form instance creates its own SealGMtool object, and only its objConnection is used
    ''' here, shared by the adapter and the update command.
    ''' </summary>
    Dim objclass As New SealGMtool
    ''' <summary>
    ''' Validates, searches for a slot and writes, in that order. It returns early with a message
    ''' box at each failed step, so no UPDATE is sent unless the query returned a row for the
    ''' account and a free slot was found.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Holds the zero-based index of the chosen slot. The value -1 means no free slot was found
        ' and sends the Select Case below to its Else branch.
        Dim count As Integer = -1
        Dim strColumn As String
        ' Left without text or connection until the slot is known, because the UPDATE statement
        ' depends on which column triplet is free.
        Dim objCommand As New MySqlCommand()
        ' The account ID is bound as a parameter rather than joined into the SELECT text. The
        ' query runs only at Fill, after the empty-ID check below.
        Dim objDataAdapter As New MySqlDataAdapter("SELECT * FROM store WHERE user_id = @user_id", objclass.objConnection)
        objDataAdapter.SelectCommand.Parameters.AddWithValue("@user_id", txtID.Text)
        Dim objDataSet As New DataSet()
        Dim objDataView As DataView
        ' Rejects an empty ID before any database access and asks the user to fill in the account.
        If txtID.Text = "" Then
            MessageBox.Show("填写账号")
            Exit Sub
        End If


        ' Fill opens the closed connection for the query and closes it again, so the connection is
        ' closed when the Try block below opens it.
        objDataAdapter.Fill(objDataSet, "store")
        ' The view is used only for sorting and Find. No rows are edited through it, and the
        ' change is written by the separate UPDATE command instead.
        objDataView = New DataView(objDataSet.Tables("store"))
        ' Find searches on the view's sort key, so the view is sorted by user_id before the ID is
        ' looked up. The SELECT already filtered on that ID, so -1 here means the query returned
        ' no row for it.
        objDataView.Sort = "user_id"
        If objDataView.Find(txtID.Text) = -1 Then
            MessageBox.Show("未找到该账号")
            Exit Sub
        End If
        ' Re-sorts the view on each slot column in turn and asks Find for a row whose value is 0,
        ' which marks the slot as empty. Example: it0 = 12, it1 = 7 and it2 = 0 gives count = 2.
        ' If none of the 80 columns holds 0 in the view, count stays -1.
        For i = 0 To 79 Step 1
            strColumn = "it" & i
            objDataView.Sort = strColumn
            ' Find compares the integer 0 with the column's value, so a slot counts as free only
            ' when its stored value equals 0.
            If objDataView.Find(0) <> -1 Then
                count = i
                Exit For
            End If
        Next i
        ' Set here, after the slot search, because the Else branch below leaves without executing
        ' the command.
        objCommand.Connection = objclass.objConnection
        ' Column names cannot be passed as SQL parameters, so each slot index has its own
        ' statement naming its it, io and ioo columns. The values and the account ID stay
        ' parameters. Adding slots means adding cases and widening the loop range together, or the
        ' loop could pick an index with no matching statement.
        Select Case count
            Case 0
                objCommand.CommandText = "UPDATE store SET it0 = @it,io0 = @io,ioo0 = @ioo WHERE user_id = @user_id"
            Case 1
                objCommand.CommandText = "UPDATE store SET it1 = @it,io1 = @io,ioo1 = @ioo WHERE user_id = @user_id"
            Case 2
                objCommand.CommandText = "UPDATE store SET it2 = @it,io2 = @io,ioo2 = @ioo WHERE user_id = @user_id"
            Case 3
                objCommand.CommandText = "UPDATE store SET it3 = @it,io3 = @io,ioo3 = @ioo WHERE user_id = @user_id"
            Case 4
                objCommand.CommandText = "UPDATE store SET it4 = @it,io4 = @io,ioo4 = @ioo WHERE user_id = @user_id"
            Case 5
                objCommand.CommandText = "UPDATE store SET it5 = @it,io5 = @io,ioo5 = @ioo WHERE user_id = @user_id"
            Case 6
                objCommand.CommandText = "UPDATE store SET it6 = @it,io6 = @io,ioo6 = @ioo WHERE user_id = @user_id"
            Case 7
                objCommand.CommandText = "UPDATE store SET it7 = @it,io7 = @io,ioo7 = @ioo WHERE user_id = @user_id"
            Case 8
                objCommand.CommandText = "UPDATE store SET it8 = @it,io8 = @io,ioo8 = @ioo WHERE user_id = @user_id"
            Case 9
                objCommand.CommandText = "UPDATE store SET it9 = @it,io9 = @io,ioo9 = @ioo WHERE user_id = @user_id"
            Case 10
                objCommand.CommandText = "UPDATE store SET it10 = @it,io10 = @io,ioo10 = @ioo WHERE user_id = @user_id"
            Case 11
                objCommand.CommandText = "UPDATE store SET it11 = @it,io11 = @io,ioo11 = @ioo WHERE user_id = @user_id"
            Case 12
                objCommand.CommandText = "UPDATE store SET it12 = @it,io12 = @io,ioo12 = @ioo WHERE user_id = @user_id"
            Case 13
                objCommand.CommandText = "UPDATE store SET it13 = @it,io13 = @io,ioo13 = @ioo WHERE user_id = @user_id"
            Case 14
                objCommand.CommandText = "UPDATE store SET it14 = @it,io14 = @io,ioo14 = @ioo WHERE user_id = @user_id"
            Case 15
                objCommand.CommandText = "UPDATE store SET it15 = @it,io15 = @io,ioo15 = @ioo WHERE user_id = @user_id"
            Case 16
                objCommand.CommandText = "UPDATE store SET it16 = @it,io16 = @io,ioo16 = @ioo WHERE user_id = @user_id"
            Case 17
                objCommand.CommandText = "UPDATE store SET it17 = @it,io17 = @io,ioo17 = @ioo WHERE user_id = @user_id"
            Case 18
                objCommand.CommandText = "UPDATE store SET it18 = @it,io18 = @io,ioo18 = @ioo WHERE user_id = @user_id"
            Case 19
                objCommand.CommandText = "UPDATE store SET it19 = @it,io19 = @io,ioo19 = @ioo WHERE user_id = @user_id"
            Case 20
                objCommand.CommandText = "UPDATE store SET it20 = @it,io20 = @io,ioo20 = @ioo WHERE user_id = @user_id"
            Case 21
                objCommand.CommandText = "UPDATE store SET it21 = @it,io21 = @io,ioo21 = @ioo WHERE user_id = @user_id"
            Case 22
                objCommand.CommandText = "UPDATE store SET it22 = @it,io22 = @io,ioo22 = @ioo WHERE user_id = @user_id"
            Case 23
                objCommand.CommandText = "UPDATE store SET it23 = @it,io23 = @io,ioo23 = @ioo WHERE user_id = @user_id"
            Case 24
                objCommand.CommandText = "UPDATE store SET it24 = @it,io24 = @io,ioo24 = @ioo WHERE user_id = @user_id"
            Case 25
                objCommand.CommandText = "UPDATE store SET it25 = @it,io25 = @io,ioo25 = @ioo WHERE user_id = @user_id"
            Case 26
                objCommand.CommandText = "UPDATE store SET it26 = @it,io26 = @io,ioo26 = @ioo WHERE user_id = @user_id"
            Case 27
                objCommand.CommandText = "UPDATE store SET it27 = @it,io27 = @io,ioo27 = @ioo WHERE user_id = @user_id"
            Case 28
                objCommand.CommandText = "UPDATE store SET it28 = @it,io28 = @io,ioo28 = @ioo WHERE user_id = @user_id"
            Case 29
                objCommand.CommandText = "UPDATE store SET it29 = @it,io29 = @io,ioo29 = @ioo WHERE user_id = @user_id"
            Case 30
                objCommand.CommandText = "UPDATE store SET it30 = @it,io30 = @io,ioo30 = @ioo WHERE user_id = @user_id"
            Case 31
                objCommand.CommandText = "UPDATE store SET it31 = @it,io31 = @io,ioo31 = @ioo WHERE user_id = @user_id"
            Case 32
                objCommand.CommandText = "UPDATE store SET it32 = @it,io32 = @io,ioo32 = @ioo WHERE user_id = @user_id"
            Case 33
                objCommand.CommandText = "UPDATE store SET it33 = @it,io33 = @io,ioo33 = @ioo WHERE user_id = @user_id"
            Case 34
                objCommand.CommandText = "UPDATE store SET it34 = @it,io34 = @io,ioo34 = @ioo WHERE user_id = @user_id"
            Case 35
                objCommand.CommandText = "UPDATE store SET it35 = @it,io35 = @io,ioo35 = @ioo WHERE user_id = @user_id"
            Case 36
                objCommand.CommandText = "UPDATE store SET it36 = @it,io36 = @io,ioo36 = @ioo WHERE user_id = @user_id"
            Case 37
                objCommand.CommandText = "UPDATE store SET it37 = @it,io37 = @io,ioo37 = @ioo WHERE user_id = @user_id"
            Case 38
                objCommand.CommandText = "UPDATE store SET it38 = @it,io38 = @io,ioo38 = @ioo WHERE user_id = @user_id"
            Case 39
                objCommand.CommandText = "UPDATE store SET it39 = @it,io39 = @io,ioo39 = @ioo WHERE user_id = @user_id"
            Case 40
                objCommand.CommandText = "UPDATE store SET it40 = @it,io40 = @io,ioo40 = @ioo WHERE user_id = @user_id"
            Case 41
                objCommand.CommandText = "UPDATE store SET it41 = @it,io41 = @io,ioo41 = @ioo WHERE user_id = @user_id"
            Case 42
                objCommand.CommandText = "UPDATE store SET it42 = @it,io42 = @io,ioo42 = @ioo WHERE user_id = @user_id"
            Case 43
                objCommand.CommandText = "UPDATE store SET it43 = @it,io43 = @io,ioo43 = @ioo WHERE user_id = @user_id"
            Case 44
                objCommand.CommandText = "UPDATE store SET it44 = @it,io44 = @io,ioo44 = @ioo WHERE user_id = @user_id"
            Case 45
                objCommand.CommandText = "UPDATE store SET it45 = @it,io45 = @io,ioo45 = @ioo WHERE user_id = @user_id"
            Case 46
                objCommand.CommandText = "UPDATE store SET it46 = @it,io46 = @io,ioo46 = @ioo WHERE user_id = @user_id"
            Case 47
                objCommand.CommandText = "UPDATE store SET it47 = @it,io47 = @io,ioo47 = @ioo WHERE user_id = @user_id"
            Case 48
                objCommand.CommandText = "UPDATE store SET it48 = @it,io48 = @io,ioo48 = @ioo WHERE user_id = @user_id"
            Case 49
                objCommand.CommandText = "UPDATE store SET it49 = @it,io49 = @io,ioo49 = @ioo WHERE user_id = @user_id"
            Case 50
                objCommand.CommandText = "UPDATE store SET it50 = @it,io50 = @io,ioo50 = @ioo WHERE user_id = @user_id"
            Case 51
                objCommand.CommandText = "UPDATE store SET it51 = @it,io51 = @io,ioo51 = @ioo WHERE user_id = @user_id"
            Case 52
                objCommand.CommandText = "UPDATE store SET it52 = @it,io52 = @io,ioo52 = @ioo WHERE user_id = @user_id"
            Case 53
                objCommand.CommandText = "UPDATE store SET it53 = @it,io53 = @io,ioo53 = @ioo WHERE user_id = @user_id"
            Case 54
                objCommand.CommandText = "UPDATE store SET it54 = @it,io54 = @io,ioo54 = @ioo WHERE user_id = @user_id"
            Case 55
                objCommand.CommandText = "UPDATE store SET it55 = @it,io55 = @io,ioo55 = @ioo WHERE user_id = @user_id"
            Case 56
                objCommand.CommandText = "UPDATE store SET it56 = @it,io56 = @io,ioo56 = @ioo WHERE user_id = @user_id"
            Case 57
                objCommand.CommandText = "UPDATE store SET it57 = @it,io57 = @io,ioo57 = @ioo WHERE user_id = @user_id"
            Case 58
                objCommand.CommandText = "UPDATE store SET it58 = @it,io58 = @io,ioo58 = @ioo WHERE user_id = @user_id"
            Case 59
                objCommand.CommandText = "UPDATE store SET it59 = @it,io59 = @io,ioo59 = @ioo WHERE user_id = @user_id"
            Case 60
                objCommand.CommandText = "UPDATE store SET it60 = @it,io60 = @io,ioo60 = @ioo WHERE user_id = @user_id"
            Case 61
                objCommand.CommandText = "UPDATE store SET it61 = @it,io61 = @io,ioo61 = @ioo WHERE user_id = @user_id"
            Case 62
                objCommand.CommandText = "UPDATE store SET it62 = @it,io62 = @io,ioo62 = @ioo WHERE user_id = @user_id"
            Case 63
                objCommand.CommandText = "UPDATE store SET it63 = @it,io63 = @io,ioo63 = @ioo WHERE user_id = @user_id"
            Case 64
                objCommand.CommandText = "UPDATE store SET it64 = @it,io64 = @io,ioo64 = @ioo WHERE user_id = @user_id"
            Case 65
                objCommand.CommandText = "UPDATE store SET it65 = @it,io65 = @io,ioo65 = @ioo WHERE user_id = @user_id"
            Case 66
                objCommand.CommandText = "UPDATE store SET it66 = @it,io66 = @io,ioo66 = @ioo WHERE user_id = @user_id"
            Case 67
                objCommand.CommandText = "UPDATE store SET it67 = @it,io67 = @io,ioo67 = @ioo WHERE user_id = @user_id"
            Case 68
                objCommand.CommandText = "UPDATE store SET it68 = @it,io68 = @io,ioo68 = @ioo WHERE user_id = @user_id"
            Case 69
                objCommand.CommandText = "UPDATE store SET it69 = @it,io69 = @io,ioo69 = @ioo WHERE user_id = @user_id"
            Case 70
                objCommand.CommandText = "UPDATE store SET it70 = @it,io70 = @io,ioo70 = @ioo WHERE user_id = @user_id"
            Case 71
                objCommand.CommandText = "UPDATE store SET it71 = @it,io71 = @io,ioo71 = @ioo WHERE user_id = @user_id"
            Case 72
                objCommand.CommandText = "UPDATE store SET it72 = @it,io72 = @io,ioo72 = @ioo WHERE user_id = @user_id"
            Case 73
                objCommand.CommandText = "UPDATE store SET it73 = @it,io73 = @io,ioo73 = @ioo WHERE user_id = @user_id"
            Case 74
                objCommand.CommandText = "UPDATE store SET it74 = @it,io74 = @io,ioo74 = @ioo WHERE user_id = @user_id"
            Case 75
                objCommand.CommandText = "UPDATE store SET it75 = @it,io75 = @io,ioo75 = @ioo WHERE user_id = @user_id"
            Case 76
                objCommand.CommandText = "UPDATE store SET it76 = @it,io76 = @io,ioo76 = @ioo WHERE user_id = @user_id"
            Case 77
                objCommand.CommandText = "UPDATE store SET it77 = @it,io77 = @io,ioo77 = @ioo WHERE user_id = @user_id"
            Case 78
                objCommand.CommandText = "UPDATE store SET it78 = @it,io78 = @io,ioo78 = @ioo WHERE user_id = @user_id"
            Case 79
                objCommand.CommandText = "UPDATE store SET it79 = @it,io79 = @io,ioo79 = @ioo WHERE user_id = @user_id"
            ' Reached only when count is still -1, meaning all 80 it columns were nonzero. It
            ' warns that the storage is full and leaves without opening the connection.
            Case Else '这是缺省条件
                MessageBox.Show("仓库已满,无法放入其他物品", "提示", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
        End Select
        ' Values go in as the text box strings. Every case's statement uses the same four
        ' parameter names, so they can be added once after the Select.
        objCommand.Parameters.AddWithValue("@it", Me.txtIT.Text)
        objCommand.Parameters.AddWithValue("@io", Me.txtIO.Text)
        objCommand.Parameters.AddWithValue("@ioo", Me.txtIOO.Text)
        ' The user_id in the WHERE clause limits the update to the rows of the account that was
        ' searched above.
        objCommand.Parameters.AddWithValue("@user_id", Me.txtID.Text)
        objCommand.CommandType = CommandType.Text
        Try
            ' Open must come before ExecuteNonQuery, because the command does not open the
            ' connection by itself.
            objclass.objConnection.Open()
            objCommand.ExecuteNonQuery()

        Catch exp As Exception
            ' On any failure, including a failed Open, the connection is closed and the error text
            ' is shown. The handler then returns, so the success message is not displayed.
            objclass.objConnection.Close()
            MessageBox.Show(exp.Message) : Exit Sub
        End Try
        ' Closed on the success path too, leaving the shared connection closed for the next click.
        objclass.objConnection.Close()
        ' Adds 1 to turn the zero-based index into the slot number shown to the user, so count = 2
        ' is reported as slot 3.
        MessageBox.Show("物品  " & Me.txtIT.Text & "  已经放至仓库第  " & (count + 1) & "  格空位上！")
    End Sub

    ''' <summary>
    ''' Closes the form without reading or writing the database.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class

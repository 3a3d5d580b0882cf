''' <summary>注册账号 (member), 发送装备 (store) and 设置商城币 (shop), opened from the main window.</summary>
Public Class AccountTests
    Inherits UiTest

    ''' <summary>
    ''' Logs in through Login, clicks btnNew on the main window and returns the default member form.
    ''' Each test gets a fresh login, after UiTest's constructor has reloaded the schema.
    ''' </summary>
    Private Function Member() As member
        Click(Login().btnNew)
        Return Form(Of member)()
    End Function

    ''' <summary>
    ''' Follows the same path as Member, clicking btnItem and returning the default store form.
    ''' </summary>
    Private Function Store() As store
        Click(Login().btnItem)
        Return Form(Of store)()
    End Function

    ''' <summary>
    ''' The expected tables are idtable5 for "zed" and idtable2 for "eve". The password is compared
    ''' through PASSWORD('secret'), so the plain text must not be what is stored.
    ''' </summary>
    <Fact>
    Public Sub RegisterPutsTheAccountInTheTableOfItsFirstLetter()
        Dim f = Member()
        f.txtName.Text = "zed"
        f.txtPW.Text = "secret"
        Assert.Equal("注册成功", Click(f.btnOK))
        ' COUNT(*) comes back as a Long, hence 1L. An Integer 1 would not equal the boxed Long.
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM seal_member.idtable5 WHERE id = 'zed' AND passwd = PASSWORD('secret')"))
        f.txtName.Text = "eve"
        ' The second registration reuses "secret", which is still in txtPW.
        Click(f.btnOK)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM seal_member.idtable2 WHERE id = 'eve'"))
    End Sub

    ''' <summary>
    ''' Three rejections come before the taken name "alice": a name with an empty password, a
    ''' password with an empty name, and a name starting with a digit. The closing count expects 3
    ''' rows across idtable1, idtable3 and idtable5, so none of the four attempts added one.
    ''' </summary>
    <Fact>
    Public Sub RegisterRejectsEmptyDigitAndTakenNames()
        Dim f = Member()
        f.txtName.Text = "nina"
        Assert.Equal("输入登陆游戏的账户和密码(不能为空)", Click(f.btnOK))
        f.txtName.Text = ""
        f.txtPW.Text = "pw"
        Assert.Equal("输入登陆游戏的账户和密码(不能为空)", Click(f.btnOK))
        f.txtName.Text = "9lives"
        Assert.Equal("账号必须以字母开头", Click(f.btnOK))
        f.txtName.Text = "alice"
        Assert.Equal("可能存在相同账户名而无法注册,尝试更换用户名", Click(f.btnOK))
        Assert.Equal(3L, Scalar("SELECT (SELECT COUNT(*) FROM seal_member.idtable1) + (SELECT COUNT(*) FROM seal_member.idtable3) + (SELECT COUNT(*) FROM seal_member.idtable5)"))
    End Sub

    ''' <summary>
    ''' The message counts slots from 1 while the columns count from 0: "第 3 格" is it2. it0 keeps
    ''' 1001, so a filled slot is skipped. The largest Integer in txtIOO must reach ioo2 whole.
    ''' </summary>
    <Fact>
    Public Sub SendPutsTheItemInTheFirstFreeSlot()
        Dim f = Store()
        f.txtID.Text = "alice"
        f.txtIT.Text = "5005"
        f.txtIO.Text = "2"
        f.txtIOO.Text = "2147483647"
        Assert.Equal("物品  5005  已经放至仓库第  3  格空位上！", Click(f.btnOK))
        Assert.Equal(5005, Scalar("SELECT it2 FROM gdb0101.store WHERE user_id = 'alice'"))
        Assert.Equal(2147483647, Scalar("SELECT ioo2 FROM gdb0101.store WHERE user_id = 'alice'"))
        Assert.Equal(1001, Scalar("SELECT it0 FROM gdb0101.store WHERE user_id = 'alice'"))
    End Sub

    ''' <summary>
    ''' The checks run in order: no account, unknown account, bob's 80 filled slots, and a
    ''' non-numeric count "x" for alice. None of them may place the item, and the final query checks
    ''' slots it0 and it79 of every account.
    ''' </summary>
    <Fact>
    Public Sub SendRejectsEmptyUnknownAndFullAccounts()
        FillStorage("bob")
        Dim f = Store()
        f.txtIT.Text = "5005"
        Assert.Equal("填写账号", Click(f.btnOK))
        f.txtID.Text = "nobody"
        Assert.Equal("未找到该账号", Click(f.btnOK))
        f.txtID.Text = "bob"
        Assert.Equal("仓库已满,无法放入其他物品", Click(f.btnOK))
        f.txtID.Text = "alice"
        f.txtIO.Text = "x"
        Assert.DoesNotContain("已经放至", Click(f.btnOK))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM gdb0101.store WHERE it0 = 5005 OR it79 = 5005"))
    End Sub

    ''' <summary>
    ''' tom keeping 2500 shows the UPDATE touches only the typed account.
    ''' </summary>
    <Fact>
    Public Sub ShopSetsTheMallCoinsOfAnAccount()
        Click(Login().btnShop)
        Dim f = Form(Of shop)()
        f.txtID.Text = "alice"
        f.txtPoint.Text = "500"
        Assert.Equal("设置成功", Click(f.btnOK))
        Assert.Equal(500, Scalar("SELECT point FROM gdb0101.store WHERE user_id = 'alice'"))
        Assert.Equal(2500, Scalar("SELECT point FROM gdb0101.store WHERE user_id = 'tom'"))
    End Sub

    <Fact>
    Public Sub ShopRejectsEmptyAndUnknownAccounts()
        Click(Login().btnShop)
        Dim f = Form(Of shop)()
        f.txtPoint.Text = "500"
        Assert.Equal("填写账号", Click(f.btnOK))
        f.txtID.Text = "nobody"
        Assert.Equal("未找到该账号", Click(f.btnOK))
        ' Neither rejected attempt may leave 500 in any account's point.
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM gdb0101.store WHERE point = 500"))
    End Sub
End Class

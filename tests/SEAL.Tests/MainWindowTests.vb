''' <summary>The main window: login, browsing, 执行修改, 按条件排序 and 按条件查找.</summary>
Public Class MainWindowTests
    Inherits UiTest

    ''' <summary>
    ''' The first row shown is archer of alice. The position box reads "current / total", with 5
    ''' rows loaded.
    ''' </summary>
    <Fact>
    Public Sub LoginShowsFirstCharacter()
        Dim f = Login()
        Assert.True(f.Visible)
        Assert.Equal("archer", f.txtName.Text)
        Assert.Equal("alice", f.txtID.Text)
        Assert.Equal("1 / 5", f.txtRecordPosition.Text)
    End Sub

    ''' <summary>
    ''' btnPrevious on the first row stays there. The position keeps "1 / 5" rather than wrapping to
    ''' the last row.
    ''' </summary>
    <Fact>
    Public Sub MoveButtonsWalkTheRows()
        Dim f = Login()
        Click(f.btnMoveNext)
        Assert.Equal("knight", f.txtName.Text)
        Assert.Equal("2 / 5", f.txtRecordPosition.Text)
        Click(f.btnMoveLast)
        Assert.Equal("剑客", f.txtName.Text)
        Assert.Equal("5 / 5", f.txtRecordPosition.Text)
        Click(f.btnPrevious)
        Assert.Equal("priest", f.txtName.Text)
        Click(f.btnMoveFirst)
        Assert.Equal("archer", f.txtName.Text)
        Click(f.btnPrevious)
        Assert.Equal("1 / 5", f.txtRecordPosition.Text)
    End Sub

    ''' <summary>
    ''' btnUpdate shows no message box, so Click returns "", and the result appears in the status
    ''' strip instead. archer's unchanged money proves only the shown row was written, and the form
    ''' must stay on knight at 2 / 5.
    ''' </summary>
    <Fact>
    Public Sub UpdateWritesTheShownRowAndStaysOnIt()
        Dim f = Login()
        Click(f.btnMoveNext)
        f.txtMONEY.Text = "777"
        f.txtLV.Text = "31"
        Assert.Equal("", Click(f.btnUpdate))
        Assert.Equal(777, Scalar("SELECT money FROM gdb0101.pc WHERE char_name = 'knight'"))
        Assert.Equal(31, Scalar("SELECT level FROM gdb0101.pc WHERE char_name = 'knight'"))
        Assert.Equal(3000, Scalar("SELECT money FROM gdb0101.pc WHERE char_name = 'archer'"))
        Assert.Equal("knight", f.txtName.Text)
        Assert.Equal("777", f.txtMONEY.Text)
        Assert.Equal("2 / 5", f.txtRecordPosition.Text)
        Assert.Equal("设置成功", f.ToolStripStatusLabel1.Text)

        ' A new sort order starts from the first row (see SortByMoneyShowsTheRichestFirst). Under
        ' order 7 the next row is 剑客, and the update must write that row.
        f.cboSort.SelectedIndex = 7
        Click(f.btnMoveNext)
        f.txtMONEY.Text = "1234"
        Click(f.btnUpdate)
        Assert.Equal("剑客", f.txtName.Text)
        Assert.Equal(1234, Scalar("SELECT money FROM gdb0101.pc WHERE char_name = '剑客'"))
        ' Index 0 of cboSearch filters by account. "bob" leaves 2 rows, and updating the second
        ' must keep both the filter and the position 2 / 2.
        f.txtSearch.Text = "bob"
        f.cboSearch.SelectedIndex = 0
        Click(f.btnMoveNext)
        Dim name = f.txtName.Text
        Click(f.btnUpdate)
        Assert.Equal(name, f.txtName.Text)
        Assert.Equal("2 / 2", f.txtRecordPosition.Text)
    End Sub

    <Fact>
    Public Sub SecondUpdateAfterSortWritesTheShownRow()
        ' Moving the focus to 执行修改, as a user's click does, pushes the typed money into the row.
        Dim f = Login()
        f.cboSort.SelectedIndex = 7
        f.txtMONEY.Focus()
        f.txtMONEY.Text = "1111"
        f.btnUpdate.Focus()
        ' Under order 7 the first row is priest, so the first update writes priest's 1111. The
        ' second must reach 剑客, the row shown after btnMoveNext.
        Click(f.btnUpdate)
        Click(f.btnMoveNext)
        f.txtMONEY.Focus()
        f.txtMONEY.Text = "60000"
        f.btnUpdate.Focus()
        Click(f.btnUpdate)
        Assert.Equal("剑客", f.txtName.Text)
        Assert.Equal(60000, Scalar("SELECT money FROM gdb0101.pc WHERE char_name = '剑客'"))
        Assert.Equal(1111, Scalar("SELECT money FROM gdb0101.pc WHERE char_name = 'priest'"))
    End Sub

    ''' <summary>
    ''' Index 9 orders by money from the highest down: mage, then 剑客. Sorting from the last row
    ''' still returns to 1 / 5.
    ''' </summary>
    <Fact>
    Public Sub SortByMoneyShowsTheRichestFirst()
        Dim f = Login()
        Click(f.btnMoveLast)
        f.cboSort.SelectedIndex = 9
        Assert.Equal("mage", f.txtName.Text)
        Assert.Equal("1 / 5", f.txtRecordPosition.Text)
        Click(f.btnMoveNext)
        Assert.Equal("剑客", f.txtName.Text)
        Assert.Equal("排序显示", f.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub FindByCharacterAndAccountFiltersTheRows()
        ' The apostrophe is doubled in SQL, so the stored name is d'art. Finding it checks that a
        ' quote in the search text does not break the query.
        Run("INSERT INTO gdb0101.pc (char_name, user_id) VALUES ('d''art', 'tom')")
        Dim f = Login()
        f.txtSearch.Text = "剑"
        ' Index 1 of cboSearch searches character names, and "剑" leaves 剑客 as the only row.
        f.cboSearch.SelectedIndex = 1
        Assert.Equal("剑客", f.txtName.Text)
        Assert.Equal("1 / 1", f.txtRecordPosition.Text)
        f.txtSearch.Text = "bob"
        f.cboSearch.SelectedIndex = 0
        ' Only the total after the slash is compared: the account filter must leave bob's 2 rows.
        Assert.Equal("2", f.txtRecordPosition.Text.Split("/"c)(1).Trim())
        Assert.Equal("bob", f.txtID.Text)
        f.txtSearch.Text = "d'a"
        f.cboSearch.SelectedIndex = 1
        Assert.Equal("d'art", f.txtName.Text)
    End Sub

    ''' <summary>
    ''' A failed login must show its message and dispose the login form. No exception may reach
    ''' Application.ThreadException; the handler captures one so that Assert.Null can report it.
    ''' </summary>
    <Fact>
    Public Sub WrongPasswordSaysSoAndClosesTheLogin()
        Dim f = Form(Of login)()
        f.txtIP.Text = "127.0.0.1"
        f.txtMysqlName.Text = "gm"
        f.txtMysqlPW.Text = "wrong"
        f.Show()
        Dim thrown As Exception = Nothing
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown = e.Exception
        AddHandler Application.ThreadException, h
        Assert.Equal("使用该用户名、密码登陆失败", Click(f.btnOK))
        ' The handler is removed before the asserts, so it does not outlive this test.
        RemoveHandler Application.ThreadException, h
        Assert.True(f.IsDisposed)
        Assert.Null(thrown)
    End Sub

    ''' <summary>
    ''' A match found while the last row (5 / 5) is shown must still be displayed, with the position
    ''' reset to 1 / 1. btnMoveFirst then stays on that match.
    ''' </summary>
    <Fact>
    Public Sub FindFromTheLastRowShowsTheMatch()
        Dim f = Login()
        Click(f.btnMoveLast)
        f.txtSearch.Text = "ar"
        f.cboSearch.SelectedIndex = 1
        Assert.Equal("archer", f.txtName.Text)
        Assert.Equal("1 / 1", f.txtRecordPosition.Text)
        Click(f.btnMoveFirst)
        Assert.Equal("archer", f.txtName.Text)
    End Sub
End Class

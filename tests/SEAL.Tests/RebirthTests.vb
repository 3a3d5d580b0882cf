''' <summary>人物转生 (zhuansheng), opened from the main window.</summary>
Public Class RebirthTests
    Inherits UiTest

    ''' <summary>
    ''' Joins the char_name of every grid row, sorted, so the asserts do not depend on the query's
    ''' row order. An empty grid gives "".
    ''' </summary>
    Private Shared Function Names(f As zhuansheng) As String
        Return String.Join(",", f.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("char_name").Value.ToString()).OrderBy(Function(n) n))
    End Function

    ''' <summary>
    ''' Opens zhuansheng from the main window, types the minimum level and runs the query.
    ''' </summary>
    Private Shared Function Rebirth(level As String) As zhuansheng
        Click(Login().btnZhuansheng)
        Dim f = Form(Of zhuansheng)()
        f.txtLevel.Text = level
        Click(f.btnOK)
        Return f
    End Function

    <Fact>
    Public Sub QueryListsTheCharactersAtOrAboveTheLevel()
        Assert.Equal("mage,priest,剑客", Names(Rebirth("101")))
    End Sub

    <Fact>
    Public Sub RebirthSetsLevelOneAndDropsTheCharacter()
        ' Making a cell of priest's row current selects it, since btn转生 acts on CurrentRow. mage
        ' at 101 must be untouched, and the re-query must drop priest.
        Dim f = Rebirth("100")
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells("char_name").Value.ToString() = "priest").Cells(0)
        Assert.Equal("转生成功", Click(f.btn转生))
        Assert.Equal(1, Scalar("SELECT level FROM gdb0101.pc WHERE char_name = 'priest'"))
        Assert.Equal(101, Scalar("SELECT level FROM gdb0101.pc WHERE char_name = 'mage'"))
        Assert.Equal("mage,剑客", Names(f))
    End Sub

    <Fact>
    Public Sub RebirthWithAnEmptyListChangesNothing()
        ' Level 200 lists no one, so CurrentRow is Nothing and no character may be set to level 1.
        Dim f = Rebirth("200")
        Assert.Equal("", Names(f))
        Assert.Equal("请选择角色", Click(f.btn转生))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM gdb0101.pc WHERE level = 1"))
    End Sub
End Class

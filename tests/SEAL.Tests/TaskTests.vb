Imports System.IO

''' <summary>自制任务 (randomer), opened from the main window: taking a task, handing it in and the rewards.</summary>
Public Class TaskTests
    Inherits UiTest

    ''' <summary>A Random that gives the listed draws in turn, so a test can choose the reward.</summary>
    Private Class Draws
        Inherits Random
        ''' <summary>
        ''' Next(min, max) ignores its bounds and dequeues the next listed value. Running out of
        ''' values throws, so a test must list exactly the draws it expects.
        ''' </summary>
        Private ReadOnly values As Queue(Of Integer)
        Sub New(ParamArray v As Integer())
            values = New Queue(Of Integer)(v)
        End Sub
        Public Overrides Function [Next](minValue As Integer, maxValue As Integer) As Integer
            Return values.Dequeue()
        End Function
    End Class

    ''' <summary>
    ''' Runs for every test, after the base constructor reloads the schema. It clears any .dat left
    ''' by an earlier test, which would otherwise make a character start with a task.
    ''' </summary>
    Public Sub New()
        If Directory.Exists("Task") Then Directory.Delete("Task", True)
    End Sub

    ''' <summary>Opens 自制任务, looks up the account and chooses the character.</summary>
    Private Shared Function Task(account As String, name As String) As randomer
        Click(Login().btnTask)
        Dim f = Form(Of randomer)()
        f.txtID.Text = account
        Click(f.btnSearch)
        ' Setting SelectedValue raises SelectedIndexChanged, which runs 显示任务.
        f.cboMember.SelectedValue = name
        Return f
    End Function

    ''' <summary>Takes a task, puts the items the task asks for plus extra into slot 39, sets the
    ''' draws and hands the task in; returns the messages shown.</summary>
    Private Shared Function HandIn(f As randomer, extra As Integer, ParamArray draws As Integer()) As String
        ' btnOK draws the count with the real Random and writes "name|code|count". The test reads
        ' that file back and puts the code and count + extra into slot 39 directly.
        Click(f.btnOK)
        Dim dat = File.ReadAllText("Task/" & f.cboMember.SelectedValue.ToString() & ".dat").Split("|"c)
        Run("UPDATE gdb0101.inventory SET it39 = " & dat(1) & ", io39 = " & (CInt(dat(2)) + extra) & " WHERE char_name = '" & f.cboMember.SelectedValue.ToString() & "'")
        ' objRam is replaced only after btnOK, so the listed draws feed only the hand-in. In
        ' randomer that is the reward choice in the Select Case.
        f.objRam = New Draws(draws)
        Return Click(f.btn提交任务)
    End Function

    <Fact>
    Public Sub TakeTaskWritesItemAndCount()
        Dim f = Task("alice", "archer")
        Assert.Equal(2, f.cboMember.Items.Count)
        Click(f.btnOK)
        Dim dat = File.ReadAllText("Task/archer.dat").Split("|"c)
        ' Next(1, 11) excludes 11, so the count must lie in 1..10.
        Assert.Contains(dat(0) & "|" & dat(1), File.ReadAllLines("任务设置/任务物品.txt"))
        Assert.InRange(CInt(dat(2)), 1, 10)
        Assert.Equal(dat(0), f.Label7.Text)
        Assert.Equal(dat(2), f.lblRealNumber.Text)
        Assert.False(f.btnOK.Enabled)
        Assert.True(f.btn提交任务.Enabled)
    End Sub

    ''' <summary>
    ''' One item short leaves the button enabled, so btn提交任务_Click exits before drawing. Draw 3 is
    ''' never used, and the file, slot 39 and fame of 1200 all stay.
    ''' </summary>
    <Fact>
    Public Sub HandInWithTooFewChangesNothing()
        Dim f = Task("alice", "archer")
        HandIn(f, -1, 3)
        Assert.Equal("条件不符", f.Label12.Text)
        Assert.True(File.Exists("Task/archer.dat"))
        Assert.True(f.btn提交任务.Enabled)
        Assert.Equal(CInt(f.lblRealNumber.Text) - 1, Scalar("SELECT io39 FROM gdb0101.inventory WHERE char_name = 'archer'"))
        Assert.Equal(1200, Scalar("SELECT fame FROM gdb0101.pc WHERE char_name = 'archer'"))
    End Sub

    ''' <summary>
    ''' Extra 2 with draw 3 picks 普通奖励c. The task's count is removed, leaving 2, while the code
    ''' stays. Fame goes from 1200 into 1300..1399.
    ''' </summary>
    <Fact>
    Public Sub HandInTakesTheItemsAndGivesAReward()
        Dim f = Task("alice", "archer")
        HandIn(f, 2, 3)
        Assert.Equal(2, Scalar("SELECT io39 FROM gdb0101.inventory WHERE char_name = 'archer'"))
        Assert.NotEqual(0, Scalar("SELECT it39 FROM gdb0101.inventory WHERE char_name = 'archer'"))
        Assert.False(File.Exists("Task/archer.dat"))
        Assert.True(f.btnOK.Enabled)
        Assert.False(f.btn提交任务.Enabled)
        Assert.Contains("声望值 +", f.Label10.Text)
        Assert.InRange(CInt(Scalar("SELECT fame FROM gdb0101.pc WHERE char_name = 'archer'")), 1300, 1399)

        ' An exact count with draw 0 picks 普通奖励 and empties slot 39. The sum of it39 and io39
        ' comes back as a Long.
        HandIn(f, 0, 0)
        Assert.Equal(0L, Scalar("SELECT it39 + io39 FROM gdb0101.inventory WHERE char_name = 'archer'"))
        Assert.False(File.Exists("Task/archer.dat"))
        Assert.Contains("获得金钱", f.Label10.Text)
    End Sub

    ''' <summary>
    ''' Draw 8 picks 高级奖励, and the second listed value is the next draw, taken by that reward. Runs
    ''' 2, 1 and 0 expect, in order, no equipment worn, already at the top level, and a raise of the
    ''' head item, leaving eo0..eo2 at 4,12,0.
    ''' </summary>
    <Fact>
    Public Sub EquipmentRewardRaisesWornItemsBelowTwelve()
        Dim f = Task("alice", "archer")
        HandIn(f, 0, 8, 2)
        Assert.Contains("没有佩戴装备", f.Label10.Text)
        HandIn(f, 0, 8, 1)
        Assert.Contains("已是最高等级", f.Label10.Text)
        HandIn(f, 0, 8, 0)
        Assert.Contains("头部", f.Label10.Text)
        Assert.Equal("4,12,0", String.Join(",", Enumerable.Range(0, 3).Select(Function(i) Scalar("SELECT eo" & i & " FROM gdb0101.pc WHERE char_name = 'archer'"))))
    End Sub

    ''' <summary>
    ''' Draw 4 picks 普通奖励d. The item must land in it2 of alice's store, and its name, the part
    ''' before "|" in 普通奖励.txt, must appear in Label10.
    ''' </summary>
    <Fact>
    Public Sub ItemRewardGoesToTheFirstFreeStorageSlot()
        Dim f = Task("alice", "剑客")
        HandIn(f, 0, 4)
        Dim code = Scalar("SELECT it2 FROM gdb0101.store WHERE user_id = 'alice'").ToString()
        Dim line = File.ReadAllLines("任务设置/普通奖励.txt").Single(Function(l) l.EndsWith("|" & code))
        Assert.Contains(line.Split("|"c)(0), f.Label10.Text)

        FillStorage("alice")
        ' With all 80 slots filled, draw 9 (高级奖励a) must show the full-storage message box.
        Assert.Equal("仓库已满,无法放入其他物品", HandIn(f, 0, 9))
    End Sub
End Class

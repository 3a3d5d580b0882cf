Imports System.Reflection
Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests: reloads db/schema.sql into the live MariaDB, then drives the program's own
''' default forms (My.Forms) as a user does, and disposes them afterwards.
''' </summary>
Public MustInherit Class UiTest
    Implements IDisposable

    Protected Const Db As String = "server=127.0.0.1;user id=gm;password=gm;charset=utf8mb4"

    Protected Sub New()
        Dim schema = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../db/schema.sql")
        Run(IO.File.ReadAllText(schema))
    End Sub

    Private Shared Function Forms() As Object
        Return GetType(pc).Assembly.GetType("SEAL_简单设置工具.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
    End Function

    ''' <summary>The default instance of a form, as the program reaches it by its name.</summary>
    Protected Shared Function Form(Of T As Form)() As T
        Return CType(Forms().GetType().GetProperty(GetType(T).Name).GetValue(Forms()), T)
    End Function

    ''' <summary>Types the login a user types, clicks 登陆 and returns the main window.</summary>
    Protected Shared Function Login() As pc
        Dim f = Form(Of login)()
        f.txtIP.Text = "127.0.0.1"
        f.txtMysqlName.Text = "gm"
        f.txtMysqlPW.Text = "gm"
        f.Show()
        Click(f.btnOK)
        Return Form(Of pc)()
    End Function

    ''' <summary>Clicks a button and returns the texts of the message boxes it showed, joined by "|",
    ''' answering each box with OK.</summary>
    Protected Shared Function Click(b As Button) As String
        Dim said As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       said.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)))
                                       f.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        b.PerformClick()
        t.Dispose()
        Return String.Join("|", said)
    End Function

    Protected Shared Sub Run(sql As String)
        Using c As New MySqlConnection(Db), cmd As New MySqlCommand(sql, c)
            c.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Puts an item in all 80 storage slots of the account.</summary>
    Protected Shared Sub FillStorage(account As String)
        Run("UPDATE gdb0101.store SET " & String.Join(",", Enumerable.Range(0, 80).Select(Function(i) "it" & i & " = 1")) & " WHERE user_id = '" & account & "'")
    End Sub

    Protected Shared Function Scalar(sql As String) As Object
        Using c As New MySqlConnection(Db), cmd As New MySqlCommand(sql, c)
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In Forms().GetType().GetProperties()
            p.SetValue(Forms(), Nothing)
        Next
    End Sub
End Class

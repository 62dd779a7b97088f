Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms as the desk does: all on one UI thread (VB's default form instances
''' belong to the thread that made them), each test on a fresh database, with the MsgBox prompts
''' and modal windows answered here.
''' </summary>
Friend Module Desk
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Ui As Thread = StartUi()
    ''' <summary>Exceptions thrown while a window handled its messages.</summary>
    Private ReadOnly Failures As New List(Of Exception)
    ''' <summary>The texts of the message boxes shown, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)
    ''' <summary>How the next message boxes are answered; OK once none is left.</summary>
    Friend ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>Sees each other modal window (a print preview) before it is closed.</summary>
    Friend OnDialog As Action(Of Form)
    ''' <summary>The folder the forms' connection strings name (StartupPath is the test host's).</summary>
    Friend ReadOnly Folder As String = Path.Combine(Application.StartupPath, "database")

    Private Function StartUi() As Thread
        Dim thread As New Thread(
            Sub()
                AddHandler Application.ThreadException, Sub(sender, e) Failures.Add(e.Exception)
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf Answer
                timer.Start()
                For Each job As Action In Work.GetConsumingEnumerable()
                    job()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        Return thread
    End Function

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend Function App() As Global.门诊划价收费系统.My.MyProject.MyForms
        Return Global.门诊划价收费系统.My.MyProject.Forms
    End Function

    ''' <summary>Shows a form and lets it settle, as it has before the cashier's first click.</summary>
    Friend Function Shown(Of T As Form)(ByVal form As T) As T
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Logs in through the login window, as the desk starts its day.</summary>
    Friend Function LoggedIn(Optional ByVal user As String = "admin", Optional ByVal password As String = "admin") As Global.门诊划价收费系统.Formadmin
        Dim login = Shown(App.Formlogin)
        login.UsernameTextBox.Text = user
        login.PasswordTextBox.Text = password
        login.OK.PerformClick()
        Application.DoEvents()
        Return App.Formadmin
    End Function

    ''' <summary>Types a value into a grid cell and leaves it for another cell of its row.</summary>
    Friend Sub Edit(ByVal grid As DataGridView, ByVal column As Integer, ByVal row As Integer, ByVal value As String)
        grid.CurrentCell = grid(column, row)
        grid.BeginEdit(True)
        grid.EditingControl.Text = value
        grid.CurrentCell = grid(grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible AndAlso c.Index <> column).Index, row)
    End Sub

    ''' <summary>Presses a key in a control: KeyDown, then KeyPress for a character key, then KeyUp.</summary>
    Friend Sub Press(ByVal control As Control, ByVal key As Keys)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim down As New KeyEventArgs(key)
        GetType(Control).GetMethod("OnKeyDown", flags).Invoke(control, {down})
        If Not down.SuppressKeyPress AndAlso (key = Keys.Enter OrElse key = Keys.Escape) Then
            GetType(Control).GetMethod("OnKeyPress", flags).Invoke(control, {New KeyPressEventArgs(ChrW(If(key = Keys.Enter, 13, 27)))})
        End If
        GetType(Control).GetMethod("OnKeyUp", flags).Invoke(control, {New KeyEventArgs(key)})
        Application.DoEvents()
    End Sub

    ''' <summary>Presses a command key (F2, Esc...) in a form, as its ProcessCmdKey sees it.</summary>
    Friend Sub Key(ByVal form As Form, ByVal key As Keys)
        Dim msg As New Message
        form.GetType().GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {msg, key})
        Application.DoEvents()
    End Sub

    ''' <summary>Runs a test's steps on the UI thread, on a fresh database.</summary>
    Friend Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             Fresh()
                             steps()
                             If Failures.Count > 0 Then Throw Failures(0)
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Private Sub Fresh()
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' The main window asks before it closes and then ends the program, so it is only hidden.
            If form Is App.Formadmin Then
                form.Hide()
                Continue For
            End If
            If form.Visible Then form.Close()
            form.Dispose()
        Next
        Messages.Clear()
        Failures.Clear()
        Answers.Clear()
        OnDialog = Nothing
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "database", "menzhen.sql"), Path.Combine(Folder, "menzhen.sql"), True)
        File.Delete(Path.Combine(Folder, "menzhen.accdb"))
        Execute(File.ReadAllText(Path.Combine(Folder, "menzhen.sql")))
    End Sub

    Private ReadOnly Seeing As New HashSet(Of Form)

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not form.Modal OrElse Not form.Visible Then Continue For
            Dim text = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(form)))
                form.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf Seeing.Add(form) Then
                ' Run after this tick, so that a message box OnDialog brings up gets its answer.
                form.BeginInvoke(Sub()
                                     If OnDialog IsNot Nothing Then OnDialog(form)
                                     form.Close()
                                     Seeing.Remove(form)
                                 End Sub)
            End If
        Next
    End Sub

    ''' <summary>Runs SQL on the database, with ? parameters; SQLite's own, not the program's OleDb.</summary>
    Friend Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Using conn As New SqliteConnection("Data Source=" & Path.Combine(Folder, "menzhen.accdb")), cmd As New SqliteCommand(sql, conn)
            conn.Open()
            For Each value As Object In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(TypeOf value Is Decimal, CDbl(value), value)})
            Next
            Dim table As New DataTable
            table.Load(cmd.ExecuteReader())
            Return table
        End Using
    End Function

    Friend Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Query(sql, values)
    End Sub

    Friend Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Return Query(sql, values).Rows(0)(0)
    End Function

    ''' <summary>A stock batch in 库存明细, as stock-in posts it.</summary>
    Friend Sub Stock(ByVal id As String, ByVal name As String, ByVal batch As String, ByVal quantity As Integer)
        Execute("insert into 库存明细(供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量,项目ID,库存底限,助记码,管理员) values('华东医药','西药',?,?,?,'甲药厂','盒装','盒',?,?,10,'AMX','admin')",
                name, batch, New Date(2027, 12, 31), quantity, id)
    End Sub

    ''' <summary>
    ''' A charged ticket in 划价收费 as the charging screen writes it: paid (是, 开票 1, login 1) or
    ''' on credit (否, 记账 1, login 0). Each item is {项目ID, 项目名称, 零售价, 数量, 批号}.
    ''' </summary>
    Friend Sub Charged(ByVal ticket As String, ByVal paid As Boolean, ByVal day As Date, ByVal ParamArray items()() As Object)
        Dim total As Decimal = items.Sum(Function(item) CDec(item(2)) * CInt(item(3)))
        For Each item As Object() In items
            Execute("insert into 划价收费(票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款,项目ID,项目名称,规格,单位,零售价,数量,合计金额,开票,退票,记账,回收,打印次数,login,项目类型,有效日期,批号,退款数量,退款金额,管理员,收费员) " &
                    "values(?,'张三','男','30','李四','内科',?,?,?,?,?,'盒装','盒',?,?,?,?,0,?,0,0,?,'西药',?,?,0,0,'admin','admin')",
                    ticket, day.Date, total, If(paid, "是", "否"), item(0), item(1), item(2), item(3), CDec(item(2)) * CInt(item(3)),
                    If(paid, 1, 0), If(paid, 0, 1), If(paid, 1, 0), New Date(2027, 12, 31), item(4))
        Next
    End Sub
End Module

Imports 门诊划价收费系统

''' <summary>
''' Each test drives the charging forms by keys and clicks, then checks the rows written and the
''' message texts collected in Messages.
''' </summary>
Public Class ChargingTests
    ''' <summary>Two batches in stock (助记码 AMX) with their prices.</summary>
    Friend Shared Sub Seed()
        ' Stock of 100 in batch B01 and 50 in B02. With the prices of 12.5 and 3, these numbers
        ' give the totals, stock counts and refusals the tests expect.
        Stock("YP001", "阿莫西林胶囊", "B01", 100)
        Stock("YP002", "维生素C片", "B02", 50)
        Execute("insert into 项目收费字典(项目ID,项目名称,零售价) values('YP001','阿莫西林胶囊',12.5),('YP002','维生素C片',3)")
    End Sub

    ''' <summary>Logs in and opens 划价收费 with F2, as the desk does.</summary>
    Friend Shared Function Opened() As Formhuajiasf
        Key(LoggedIn(), Keys.F2)
        Return App.Formhuajiasf
    End Function

    Friend Shared Sub Header(ByVal form As Formhuajiasf, ByVal paid As String)
        form.TextBox1.Text = "张三"
        form.ComboBox1.Text = "男"
        form.TextBox2.Text = "30"
        form.TextBox3.Text = "李四"
        form.TextBox4.Text = "内科"
        form.ComboBox4.Text = paid
    End Sub

    ''' <summary>Enter in 项目 opens the lookup; Enter on the batch brings it back; Enter in 数量 adds it.</summary>
    Friend Shared Sub Add(ByVal form As Formhuajiasf, ByVal id As String, ByVal quantity As String)
        ' Both items are found under the same 助记码, so the row is picked by its first cell, the
        ' 项目ID, and Enter is pressed on column 3.
        form.TextBox5.Text = "AMX"
        Press(form.TextBox5, Keys.Enter)
        Dim lookup = App.Formxmzjmhjsf.DataGridView1
        lookup.CurrentCell = lookup.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = id).Cells(3)
        Press(lookup, Keys.Enter)
        form.TextBox8.Text = quantity
        Press(form.TextBox8, Keys.Enter)
    End Sub

    Private Shared Function StockOf(ByVal id As String) As Integer
        Return CInt(Scalar("select 库存数量 from 库存明细 where 项目ID=?", id))
    End Function

    Private Shared Function Tickets(ByVal grid As DataGridView, ByVal column As Integer) As IEnumerable(Of Object)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(column).Value).ToList()
    End Function

    <Fact>
    Public Sub ChargesAPaidTicketOfTwoItems()
        Run(Sub()
                Seed()
                Dim form = Opened()
                ' Read before saving, because a save moves Label17 to a new ticket number.
                Dim ticket As String = form.Label17.Text
                Header(form, "是")
                Add(form, "YP001", "2")
                Add(form, "YP002", "3")
                Assert.Equal(2, form.DataGridView1.RowCount)
                ' 2 × 12.5 + 3 × 3 = 34.
                Assert.Equal("34.00", form.TextBox10.Text)
                Key(form, Keys.F2)

                Assert.Empty(Messages)
                ' One row is written per item. Dates are stored as yyyy-MM-dd HH:mm:ss text, so
                ' Today is formatted that way to match.
                Assert.Equal(2L, Scalar("select count(*) from 划价收费 where 票号=? and 姓名='张三' and 性别='男' and 年龄='30' and 医生='李四' and 科室='内科' and 日期=? and 应收金额=34 and 是否付款='是' " &
                                       "and 开票=1 and 退票=0 and 记账=0 and 回收=0 and 打印次数=0 and login=1 and 退款数量=0 and 退款金额=0 and 管理员='admin' and 收费员='admin' and 有效日期=? and 项目类型='西药'",
                                       ticket, Today.ToString("yyyy-MM-dd HH:mm:ss"), "2027-12-31 00:00:00"))
                ' 合计金额 25 = 2 × 12.5.
                Assert.Equal({"B01", 2, 25D}, Query("select 批号,数量,合计金额 from 划价收费 where 项目ID='YP001'").Rows(0).ItemArray)
                ' The working lines in 收费划价 are emptied by the save.
                Assert.Equal(0L, Scalar("select count(*) from 收费划价"))
                ' Stock falls by the quantities charged: 100 - 2 and 50 - 3.
                Assert.Equal(98, StockOf("YP001"))
                Assert.Equal(47, StockOf("YP002"))
                Assert.NotEqual(ticket, form.Label17.Text)
                Assert.Equal("", form.TextBox1.Text)
                Assert.Equal(0, form.DataGridView1.RowCount)

                ' A paid ticket is listed for refund and invoice reprint but not among credit
                ' tickets.
                Assert.Equal({ticket}, Tickets(Shown(App.Formtuipiao).DataGridView2, 0))
                Assert.Equal({ticket}, Tickets(Shown(App.Formfapiaobuda).DataGridView2, 0))
                Assert.Equal(0, Shown(App.Formjizhanhuikuan).DataGridView2.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ChargesACreditTicket()
        Run(Sub()
                Seed()
                Dim form = Opened()
                Dim ticket As String = form.Label17.Text
                Header(form, "否")
                Add(form, "YP001", "2")
                form.Button1.PerformClick()

                ' A credit ticket is written with 开票 0, 记账 1 and login 0, and its stock is taken
                ' all the same.
                Assert.Equal({"否", 0, 1, 0, 0}, Query("select 是否付款,开票,记账,login,退票 from 划价收费 where 票号=?", ticket).Rows(0).ItemArray)
                Assert.Equal(98, StockOf("YP001"))
                ' The credit list holds the ticket number in column 1, not column 0.
                Assert.Equal({ticket}, Tickets(Shown(App.Formjizhanhuikuan).DataGridView2, 1))
                Assert.Equal(0, Shown(App.Formtuipiao).DataGridView2.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ASavedTicketComesBackThroughItsImport()
        Run(Sub()
                Seed()
                Dim form = Opened()
                Dim ticket As String = form.Label17.Text
                Header(form, "否")
                Add(form, "YP001", "2")
                ' F4 stores the ticket in 预存划价 only, leaving no working lines and no stock change.
                Key(form, Keys.F4)
                Assert.Equal(1L, Scalar("select count(*) from 预存划价 where 票号=? and 姓名='张三' and 应收金额=25 and 是否付款='否'", ticket))
                Assert.Equal(0L, Scalar("select count(*) from 收费划价"))
                Assert.Equal(100, StockOf("YP001"))
                Key(form, Keys.Escape)

                Dim saved = Shown(App.Formyucundanju)
                Assert.Equal({ticket}, Tickets(saved.DataGridView1, 0))
                ' Importing refills the header and the single line. Charging it afterwards removes
                ' the saved copy.
                saved.Button1.PerformClick()
                form = App.Formhuajiasf
                Assert.True(form.Visible)
                Assert.Equal({ticket, "张三", "男", "否", 1}, {form.Label17.Text, form.TextBox1.Text, form.ComboBox1.Text, form.ComboBox4.Text, form.DataGridView1.RowCount})
                form.Button1.PerformClick()

                Assert.Equal({"否", 1, 98}, Query("select 是否付款,记账,(select 库存数量 from 库存明细 where 项目ID='YP001') from 划价收费 where 票号=?", ticket).Rows(0).ItemArray)
                Assert.Equal(0L, Scalar("select count(*) from 预存划价"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ABadQuantityIsRefused()
        Run(Sub()
                Seed()
                Dim form = Opened()
                Header(form, "是")
                ' A quantity with no item chosen is refused first. Then "abc", blank, 0, 1.5 and
                ' 101 are each refused in turn, 101 being over the stock of 100.
                form.TextBox8.Text = "1"
                Press(form.TextBox8, Keys.Enter)
                Add(form, "YP001", "abc")
                For Each quantity As String In {"", "0", "1.5", "101"}
                    form.TextBox8.Text = quantity
                    Press(form.TextBox8, Keys.Enter)
                Next
                Assert.Equal(0L, Scalar("select count(*) from 收费划价"))
                form.TextBox8.Text = "60"
                Press(form.TextBox8, Keys.Enter)
                ' 41 alone is within stock, yet it is refused because 60 is already on the ticket:
                ' 60 + 41 = 101 > 100.
                Add(form, "YP001", "41")

                Assert.Equal({"请选择项目", "输入的不是数字，请重新输入！ ", "请输入数量", "数量应为大于0的整数", "数量应为大于0的整数", "库存不足", "库存不足"}, Messages)
                Assert.Equal({60}, Query("select 数量 from 收费划价").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub NoNameOrNoItemWritesNothingAndAnItemComesOff()
        Run(Sub()
                Seed()
                Dim form = Opened()
                ' Four attempts each give one message and write nothing: F2 without a name, F4
                ' with a name but no items, then both keys with a name of one space.
                Key(form, Keys.F2)
                form.TextBox1.Text = "张三"
                Key(form, Keys.F4)
                Add(form, "YP001", "2")
                Add(form, "YP002", "3")
                form.TextBox1.Text = " "
                Key(form, Keys.F2)
                Key(form, Keys.F4)
                Assert.Equal({"请输入姓名", "请添加收费项目", "请输入姓名", "请输入姓名"}, Messages)
                Assert.Equal(0L, Scalar("select (select count(*) from 划价收费)+(select count(*) from 预存划价)"))

                ' The 项目ID sits in column 2 of the ticket grid.
                form.DataGridView1.CurrentCell = form.DataGridView1(3, form.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = "YP001").Index)
                ' The queued Cancel answers the first F3, which keeps both rows. The second F3,
                ' with nothing queued, removes the line.
                Answers.Enqueue(DialogResult.Cancel)
                Key(form, Keys.F3)
                Assert.Equal(2, form.DataGridView1.RowCount)
                Key(form, Keys.F3)
                Assert.Equal({"YP002"}, Tickets(form.DataGridView1, 2))
                ' Only YP002 is left: 3 × 3 = 9.
                Assert.Equal("9.00", form.TextBox10.Text)
                Assert.Equal({9L}, Query("select 应收金额 from 收费划价").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePatientListAddsAndDeletes()
        Run(Sub()
                Dim form = Opened()
                ' Button5 opens the patient list, and F2 there opens the add form. F2 on the add
                ' form saves 王五 with 助记码 WW and hides that form.
                form.Button5.PerformClick()
                Dim list = App.Formxingmingset
                Key(list, Keys.F2)
                Dim add = App.Formxingmingsettj
                add.TextBox1.Text = "王五"
                Key(add, Keys.F2)
                Assert.False(add.Visible)
                Assert.Equal({"王五", "WW"}, Query("select 姓名,助记码 from 患者信息").Rows(0).ItemArray)
                Assert.Equal({"王五"}, Tickets(list.DataGridView1, 0))

                ' Deletion follows the same pattern: Cancel keeps the row, and the next F3 deletes
                ' it.
                Answers.Enqueue(DialogResult.Cancel)
                Key(list, Keys.F3)
                Assert.Equal(1L, Scalar("select count(*) from 患者信息"))
                Key(list, Keys.F3)
                Assert.Equal(0L, Scalar("select count(*) from 患者信息"))
                Assert.Equal(0, list.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub APickedPatientNamesTheTicket()
        Run(Sub()
                Execute("insert into 患者信息(姓名,助记码) values('王五','WW'),('赵六','ZL')")
                Dim form = Opened()
                form.Button5.PerformClick()
                Dim list = App.Formxingmingset
                ' The second row holds 赵六 here. Enter on it copies the name into the ticket and
                ' hides the list.
                list.DataGridView1.CurrentCell = list.DataGridView1(0, 1)
                Press(list.DataGridView1, Keys.Enter)
                Assert.Equal("赵六", form.TextBox1.Text)
                Assert.False(list.Visible)
            End Sub)
    End Sub
End Class

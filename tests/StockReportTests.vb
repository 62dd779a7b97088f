Imports 门诊划价收费系统

Public Class StockReportTests
    ''' <summary>Two items in the dictionary and three batches of them in stock.</summary>
    Private Shared Sub SeedStock()
        ' Both dictionary entries carry 零售价 and 库存底限, matching the 零售价 values 12.5 and 3 that the
        ' stock reports expect.
        Execute("insert into 项目收费字典(项目ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员) values('YP001','西药','阿莫西林胶囊','AMX','盒装','盒','甲药厂',12.5,10,'admin'),('YP002','西药','维生素C片','WSC','盒装','盒','甲药厂',3,5,'admin')")
        Stock("YP001", "阿莫西林胶囊", "B01", 20)
        Stock("YP001", "阿莫西林胶囊", "B02", 5)
        Stock("YP002", "维生素C片", "B03", 3)
        ' Sets the mnemonic of the YP002 batch to WSC. The detail test expects the prefix 'am' to
        ' match only the two YP001 batches.
        Execute("update 库存明细 set 助记码='WSC' where 项目ID='YP002'")
    End Sub

    ''' <summary>A stock-in line as 药品入库 writes it; posted lines have 过账=1.</summary>
    Private Shared Sub StockIn(ByVal number As String, ByVal day As Date, ByVal batch As String, ByVal cost As Decimal, ByVal quantity As Integer, ByVal posted As Integer)
        ' The arguments bind by position to the ? placeholders: number, day, batch, expiry, cost,
        ' quantity and posted.
        Execute("insert into 药品入库(入库单号,供药单位,入库日期,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,进货价,零售价,入库数量,过账,项目ID,库存底限,助记码,管理员) " &
                "values(?,'甲医药公司',?,'西药','阿莫西林胶囊',?,?,'甲药厂','0.25g×24','盒',?,12.5,?,?,'YP001',10,'amxl','admin')",
                number, day.Date, batch, New Date(2027, 6, 30), cost, quantity, posted)
    End Sub

    ''' <summary>A price change as 药品调价 logs it: 盈亏金额 = (调价后 - 调价前) × 库存数量.</summary>
    Private Shared Sub PriceChange(ByVal day As Date, ByVal name As String, ByVal stock As Integer, ByVal before As Decimal, ByVal after As Decimal)
        ' 盈亏金额 is computed here and stored as given; for example, (15 - 12.5) × 25 = 62.5.
        Execute("insert into 药品调价(调价日期,项目名称,规格,单位,库存数量,生产厂家,调价前,调价后,盈亏金额,管理员) values(?,?,'盒装','盒',?,'甲药厂',?,?,?,'admin')",
                day.Date, name, stock, before, after, (after - before) * stock)
    End Sub

    ''' <summary>Sales today: P1 paid with one 阿莫西林胶囊 refunded, P2 refunded in full, P3 on credit; P0 ten days ago.</summary>
    Private Shared Sub SeedSales()
        Charged("P1", True, Today, New Object() {"YP001", "阿莫西林胶囊", 15D, 3, "B01"}, New Object() {"YP002", "维生素C片", 3D, 2, "B03"})
        ' For P1's 阿莫西林胶囊 line, 3 × 15 = 45 is charged and 1 unit worth 15 is refunded, leaving 2
        ' units and 30 for the profit report.
        Execute("update 划价收费 set 退款数量=1,退款金额=15 where 票号='P1' and 项目ID='YP001'")
        Charged("P2", True, Today, New Object() {"YP001", "阿莫西林胶囊", 15D, 1, "B01"})
        ' P2 becomes a full refund with login=0, so its quantity and amount net to zero.
        Execute("update 划价收费 set 退票=1,login=0,退款数量=数量,退款金额=合计金额 where 票号='P2'")
        Charged("P3", False, Today, New Object() {"YP001", "阿莫西林胶囊", 15D, 4, "B01"})
        Charged("P0", True, Today.AddDays(-10), New Object() {"YP001", "阿莫西林胶囊", 15D, 6, "B01"})
    End Sub

    ''' <summary>Each row of a grid (or a preview) as the named cells' texts joined by spaces.</summary>
    Private Shared Function Lines(ByVal grid As DataGridView, ByVal ParamArray columns() As String) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) CStr(r.Cells(c).Value)))).ToArray()
    End Function

    <Fact>
    Public Sub StockSummaryTotalsEachItemAndPreviewsIt()
        Run(Sub()
                SeedStock()
                Dim form As Formkucunhzb = Shown(App.Formkucunhzb)
                Dim columns = {"项目类型", "项目名称", "规格", "单位", "库存数量", "零售价"}
                ' The summary adds up the batches of each item: 20 + 5 = 25 for 阿莫西林胶囊, and 3 for
                ' 维生素C片.
                Assert.Equal({"西药 阿莫西林胶囊 盒装 盒 25 12.5", "西药 维生素C片 盒装 盒 3 3"}, Lines(form.DataGridView1, columns))

                Dim preview As String() = Nothing
                OnDialog = Sub(f) preview = Lines(DirectCast(f, Formkucunhzbprint).ReportViewer1, columns)
                form.Button1.PerformClick()
                ' Button1 opens the preview, and the handler set just above reads its rows while
                ' it is open. They must match the grid.
                Assert.Equal(Lines(form.DataGridView1, columns), preview)
            End Sub)
    End Sub

    <Fact>
    Public Sub StockDetailListsTheBatchesOfAMnemonicPrefixAndPreviewsThem()
        Run(Sub()
                SeedStock()
                Dim form As Formkucunmxb = Shown(App.Formkucunmxb)
                Dim columns = {"项目名称", "批号", "有效日期", "库存数量", "供药单位"}
                ' Without a filter, all three batches are listed.
                Assert.Equal(3, form.DataGridView1.RowCount)
                ' Setting the text alone refreshes the grid, with no button press. The prefix 'am'
                ' keeps the two YP001 batches and leaves out WSC.
                form.TextBox1.Text = "am"
                Assert.Equal({"阿莫西林胶囊 B01 2027/12/31 20 华东医药", "阿莫西林胶囊 B02 2027/12/31 5 华东医药"}, Lines(form.DataGridView1, columns))

                Dim preview As String() = Nothing
                OnDialog = Sub(f) preview = Lines(DirectCast(f, Formkucunmxbprint).ReportViewer1, columns)
                Key(form, Keys.F4)
                Assert.Equal(Lines(form.DataGridView1, columns), preview)

                form.TextBox1.Text = "zz"
                ' A prefix that matches no mnemonic leaves the grid empty.
                Assert.Equal(0, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub StockTakeWorksOutTheDifferenceAndPreviewsIt()
        Run(Sub()
                ' The login comes first because the rows written when the form opens are looked up
                ' by 管理员='admin'.
                LoggedIn()
                SeedStock()
                Dim form As Formkucunpdb = Shown(App.Formkucunpdb)
                Dim grid = form.DataGridView1
                Dim columns = {"项目名称", "零售价", "库存数量", "盘点数量", "盈亏量"}
                Assert.Equal({"阿莫西林胶囊 12.5 20 20 0", "阿莫西林胶囊 12.5 5 5 0", "维生素C片 3 3 3 0"}, Lines(grid, columns))
                ' Opening the form writes one 库存盘点 row per batch for today, with each count equal
                ' to the stock.
                Assert.Equal(3L, Scalar("select count(*) from 库存盘点 where 管理员='admin' and 盘点日期=?", Today))

                Edit(grid, 9, 0, "18")
                ' The first row holds 20, so a count of 18 gives 18 - 20 = -2, and -2 × 12.5 =
                ' -25.
                Assert.Equal(-2, CInt(grid("盈亏量", 0).Value))
                Assert.Equal(-25D, CDec(grid("盈亏金额", 0).Value))
                ' The edit is saved to its 库存盘点 row at once; the row is found through the grid's
                ' ID cell.
                Dim saved = Query("select 盘点数量,盈亏量,盈亏金额 from 库存盘点 where ID=?", grid("ID", 0).Value).Rows(0)
                Assert.Equal({18D, -2D, -25D}, saved.ItemArray.Select(Function(v) CDec(v)))
                ' 库存明细 still totals 20 + 5 + 3 = 28, so a stock take changes no stock.
                Assert.Equal(28L, Scalar("select sum(库存数量) from 库存明细"))

                Dim preview As String() = Nothing
                ' The preview is compared with 盈亏金额 added to the columns.
                OnDialog = Sub(f) preview = Lines(DirectCast(f, Formkucunpdbprint).ReportViewer1, columns.Concat({"盈亏金额"}).ToArray())
                form.Button1.PerformClick()
                Assert.Equal(Lines(grid, columns.Concat({"盈亏金额"}).ToArray()), preview)
            End Sub)
    End Sub

    <Fact>
    Public Sub StockTakeRefusesACountThatIsNotANumber()
        Run(Sub()
                SeedStock()
                Dim form As Formkucunpdb = Shown(App.Formkucunpdb)
                For Each text As String In {"abc", "", "1.5"}
                    ' Text, an empty cell and a fraction are each refused with the same message.
                    Edit(form.DataGridView1, 9, 0, text)
                Next
                Assert.Equal(Enumerable.Repeat("输入的不是数字，请重新输入！", 3), Messages)
                ' The first row keeps its count of 20 and its difference of 0, and no saved row
                ' differs from its stock.
                Assert.Equal({"20 0"}, Lines(form.DataGridView1, "盘点数量", "盈亏量").Take(1))
                Assert.Equal(0L, Scalar("select count(*) from 库存盘点 where 盘点数量<>库存数量 or 盈亏量<>0"))
            End Sub)
    End Sub

    <Fact>
    Public Sub StockInReportListsThePostedLinesOfTheRange()
        Run(Sub()
                StockIn("R1", Today, "B01", 8D, 20, 1)
                StockIn("R1", Today, "B01", 8.5D, 5, 1)
                StockIn("R2", Today, "B02", 9D, 7, 0)
                StockIn("R0", Today.AddDays(-30), "B00", 7D, 10, 1)
                ' R1 has two posted lines, R2 is not posted and R0 is a month old. The default
                ' range therefore shows only R1's two lines.
                Dim form As Formrukumx = Shown(App.Formrukumx)
                Dim columns = {"入库单号", "供药单位", "项目名称", "批号", "有效日期", "进货价", "零售价", "入库数量"}
                Assert.Equal({"R1 甲医药公司 阿莫西林胶囊 B01 2027/6/30 8 12.5 20", "R1 甲医药公司 阿莫西林胶囊 B01 2027/6/30 8.5 12.5 5"}, Lines(form.DataGridView1, columns))

                ' A range around thirty days ago, applied with Button1, finds only R0.
                form.DateTimePicker1.Value = Today.AddDays(-31)
                form.DateTimePicker2.Value = Today.AddDays(-29)
                form.Button1.PerformClick()
                Assert.Equal({"R0"}, Lines(form.DataGridView1, "入库单号"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PriceChangeReportListsTheChangesOfTheRange()
        Run(Sub()
                PriceChange(Today, "阿莫西林胶囊", 25, 12.5D, 15D)
                PriceChange(Today.AddDays(-10), "维生素C片", 40, 3D, 2.5D)
                Dim form As Formtiaojiayk = Shown(App.Formtiaojiayk)
                Dim columns = {"项目名称", "库存数量", "调价前", "调价后", "盈亏金额", "管理员"}
                ' At first only today's change shows, with 盈亏金额 62.5 = (15 - 12.5) × 25.
                Assert.Equal({"阿莫西林胶囊 25 12.5 15 62.5 admin"}, Lines(form.DataGridView1, columns))

                ' Moving the start back ten days and pressing F2 adds 维生素C片, with (2.5 - 3) × 40 =
                ' -20.
                form.DateTimePicker1.Value = Today.AddDays(-10)
                Key(form, Keys.F2)
                Assert.Equal({"维生素C片 40 3 2.5 -20 admin", "阿莫西林胶囊 25 12.5 15 62.5 admin"}, Lines(form.DataGridView1, columns))
            End Sub)
    End Sub

    <Fact>
    Public Sub ProfitReportNetsTheRefundsOfSettledSalesAndPreviewsIt()
        Run(Sub()
                SeedSales()
                Dim form As Formlirunb = Shown(App.Formlirunb)
                Dim columns = {"项目名称", "规格", "单位", "数量", "合计金额"}
                ' Today's settled sales give 阿莫西林胶囊 3 - 1 = 2 units for 45 - 15 = 30, and 维生素C片 2
                ' × 3 = 6. P2 (refunded in full), P3 (on credit) and P0 (too old) are left out.
                Assert.Equal({"阿莫西林胶囊 盒装 盒 2 30", "维生素C片 盒装 盒 2 6"}, Lines(form.DataGridView1, columns))

                Dim preview As String() = Nothing
                OnDialog = Sub(f) preview = Lines(DirectCast(f, Formlirunbprint).ReportViewer1, columns)
                form.Button3.PerformClick()
                Assert.Equal(Lines(form.DataGridView1, columns), preview)

                ' With the start ten days back, P0 joins the totals: 2 + 6 = 8 units and 30 + 6 ×
                ' 15 = 120.
                form.DateTimePicker1.Value = Today.AddDays(-10)
                form.Button1.PerformClick()
                Assert.Equal({"阿莫西林胶囊 8 120", "维生素C片 2 6"}, Lines(form.DataGridView1, "项目名称", "数量", "合计金额"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AStartAfterTheEndGivesAnEmptyList()
        Run(Sub()
                StockIn("R1", Today, "B01", 8D, 20, 1)
                PriceChange(Today, "阿莫西林胶囊", 25, 12.5D, 15D)
                SeedSales()
                ' Each of the three forms must first show rows, so the later empty grid comes from
                ' the reversed range alone.
                For Each form As Form In {Shown(App.Formrukumx), Shown(App.Formtiaojiayk), Shown(App.Formlirunb)}
                    Dim grid = DirectCast(form.Controls("DataGridView1"), DataGridView)
                    Assert.NotEqual(0, grid.RowCount)
                    DirectCast(form.Controls("DateTimePicker1"), DateTimePicker).Value = Today
                    DirectCast(form.Controls("DateTimePicker2"), DateTimePicker).Value = Today.AddDays(-1)
                    Key(form, Keys.F2)
                    Assert.Equal(0, grid.RowCount)
                Next
                ' The reversed range must not raise any message.
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintDoesNothingOnAnEmptyList()
        Run(Sub()
                Dim previews As New List(Of String)
                OnDialog = Sub(f) previews.Add(f.Name)
                ' No data is seeded, so every grid is empty and F4 must open no preview on any of
                ' the four forms.
                For Each form As Form In {Shown(App.Formkucunhzb), Shown(App.Formkucunmxb), Shown(App.Formkucunpdb), Shown(App.Formlirunb)}
                    Assert.Equal(0, DirectCast(form.Controls("DataGridView1"), DataGridView).RowCount)
                    Key(form, Keys.F4)
                Next
                Assert.Empty(previews)
            End Sub)
    End Sub
End Class

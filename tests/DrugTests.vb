Imports 门诊划价收费系统

Public Class DrugTests
    ''' <summary>
    ''' Every stock-in line uses this expiry unless a test moves it, and the asserts read it back
    ''' from 药品入库 and 库存明细, so a line and its batch row match on it.
    ''' </summary>
    Private Shared ReadOnly Expiry As New Date(2027, 6, 30)

    ''' <summary>
    ''' The tests type the mnemonic codes amxl and wsc (or their starts) into the item lookups and
    ''' jyy into the supplier lookup, and expect these rows. YP001's floor of 10 and YP002's floor
    ''' of 5 are what the warning test checks stock against.
    ''' </summary>
    Private Shared Sub Seed()
        Execute("insert into 项目收费字典(项目ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限) values('YP001','西药','阿莫西林胶囊','amxl','0.25g×24','盒','甲药厂',12.5,10)")
        ' YP002 has NULL 规格 and 生产厂家, so the price test can check that a looked-up item with
        ' missing fields leaves those text boxes empty.
        Execute("insert into 项目收费字典(项目ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限) values('YP002','西药','维生素C片','wsc',NULL,'瓶',NULL,3,5)")
        Execute("insert into 供药单位(编号,名称,助记码) values('001','甲医药公司','jyy')")
    End Sub

    ''' <summary>Opens 药品入库 from the menu and picks the supplier through its lookup.</summary>
    Private Shared Function StockInForm(ByVal main As Formadmin) As Formyprk
        ' DoEvents lets the form's Load run before its default instance is read and filled in.
        main.ruToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Dim form As Formyprk = App.Formyprk
        form.TextBox1.Text = "jy"
        ' Enter in the supplier box brings up the supplier lookup, and Enter in that grid picks
        ' its current row. The stock-in test then expects the supplier's name in TextBox1 and
        ' focus on DateTimePicker1.
        Press(form.TextBox1, Keys.Enter)
        Press(App.Formgongyao.DataGridView1, Keys.Enter)
        Return form
    End Function

    ''' <summary>Picks an item through the lookup, types the line's fields and adds it (F2).</summary>
    Private Shared Sub Line(ByVal form As Formyprk, ByVal item As String, ByVal batch As String, ByVal expires As Date, ByVal price As String, ByVal quantity As String)
        form.TextBox2.Text = item
        ' The item is picked before the other fields are typed, because the pick fills TextBox2
        ' with the item's name and TextBox7 with its retail price (12.5 for YP001).
        Press(form.TextBox2, Keys.Enter)
        Press(App.Formxiangmuzjm.DataGridView1, Keys.Enter)
        form.TextBox3.Text = batch
        form.DateTimePicker2.Value = expires
        form.TextBox6.Text = price
        form.TextBox8.Text = quantity
        ' F2 goes through ProcessCmdKey like a real keypress. An empty quantity gets a prompt
        ' instead of a new line.
        Key(form, Keys.F2)
    End Sub

    Private Shared Function Batches() As DataTable
        ' Ordering by ID makes row indexes follow insert order, so row 0 is the first batch
        ' posted.
        Return Query("select 项目ID,批号,有效日期,库存数量,供药单位,助记码 from 库存明细 order by ID")
    End Function

    <Fact>
    Public Sub StockInAddsLinesAndPostingPutsThemInStock()
        Run(Sub()
                Seed()
                Dim form = StockInForm(LoggedIn())
                Assert.Equal("甲医药公司", form.TextBox1.Text)
                Assert.True(form.DateTimePicker1.Focused)

                ' The quantity is left empty: the test expects one prompt, no row in 药品入库, and the
                ' picked item still in the form, so only the quantity needs typing.
                Line(form, "am", "B01", Expiry, "8", "")
                Assert.Equal({"请输入入库数量"}, Messages)
                Assert.Equal(0L, Scalar("select count(*) from 药品入库"))
                Assert.Equal("阿莫西林胶囊", form.TextBox2.Text)
                Assert.Equal("12.5", form.TextBox7.Text)
                form.TextBox8.Text = "20"
                Key(form, Keys.F2)
                Assert.Equal(1, form.DataGridView1.RowCount)
                Assert.Equal("", form.TextBox2.Text)
                ' A line that has been added but not posted changes no stock.
                Assert.Equal(0L, Scalar("select count(*) from 库存明细"))
                Line(form, "am", "B01", Expiry, "8.5", "5")
                Assert.Equal(0L, Scalar("select count(*) from 药品入库 where 过账<>0"))

                ' The -1 stays if no preview opens. OnDialog runs from Desk before the preview is
                ' closed, and 2 means the report holds both lines.
                Dim printed As Integer = -1
                OnDialog = Sub(preview) printed = DirectCast(preview, Formyprkprint).ReportViewer1.RowCount
                Key(form, Keys.F4)
                Assert.Equal(2, printed)

                Key(form, Keys.F5)
                Dim lines = Query("select 过账,项目ID,助记码,项目类型,库存底限,管理员,入库日期,供药单位,有效日期,进货价 from 药品入库 order by ID")
                Assert.Equal(2, lines.Rows.Count)
                Assert.All(lines.Rows.Cast(Of DataRow), Sub(r)
                                                             ' Both lines agree in their first nine columns. 进货价
                                                             ' differs (8 and 8.5), so it is checked separately.
                                                             Assert.Equal({1, "YP001", "amxl", "西药", 10, "admin", Today, "甲医药公司", Expiry},
                                                                          r.ItemArray.Take(9).ToArray())
                                                         End Sub)
                Assert.Equal(8.5D, lines.Rows(1)("进货价"))
                Dim stock = Batches()
                Assert.Equal(1, stock.Rows.Count)
                ' Both lines share the item, batch and expiry, so posting merges them into one
                ' batch row: 20 + 5 = 25.
                Assert.Equal({"YP001", "B01", Expiry, 25, "甲医药公司", "amxl"}, stock.Rows(0).ItemArray)
                ' After posting, the grid still lists both lines.
                Assert.Equal(2, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub PostingTwiceChangesNothingAndEachBatchKeepsOneRow()
        Run(Sub()
                Seed()
                Dim form = StockInForm(LoggedIn())
                Line(form, "am", "B01", Expiry, "8", "20")
                Key(form, Keys.F5)
                ' The second F5 must post nothing new: the batch stays at 20, not 40.
                Key(form, Keys.F5)
                Assert.Equal({"YP001", "B01", Expiry, 20, "甲医药公司", "amxl"}, Batches().Rows(0).ItemArray)

                ' A later line of the same item, batch and date adds to its row; another date is another row.
                Line(form, "am", "B01", Expiry, "8", "4")
                Line(form, "am", "B01", Expiry.AddYears(1), "8", "6")
                Key(form, Keys.F5)
                Key(form, Keys.F5)
                Dim stock = Batches()
                Assert.Equal(2, stock.Rows.Count)
                ' Row 0 gets 20 + 4 = 24. The line with the later expiry is its own row with 6. In
                ' all, three lines are posted across four F5 presses.
                Assert.Equal(24, stock.Rows(0)("库存数量"))
                Assert.Equal(6, stock.Rows(1)("库存数量"))
                Assert.Equal(3L, Scalar("select count(*) from 药品入库 where 过账=1"))
                ' Posting when nothing new is waiting shows no prompt.
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnlyUnpostedLinesAreDeletedAndTheRestGoOnClose()
        Run(Sub()
                Seed()
                Dim form = StockInForm(LoggedIn())
                Line(form, "am", "B01", Expiry, "8", "20")
                Key(form, Keys.F5)
                Line(form, "am", "B02", Expiry, "8", "5")
                Line(form, "wsc", "C01", Expiry, "2", "7")

                form.DataGridView1.CurrentCell = form.DataGridView1("批号", 0)
                ' Row 0 is the posted B01 line. F3 still asks (answered OK by default), but the
                ' row stays, so the count remains 3.
                Key(form, Keys.F3)
                Assert.Equal(3, form.DataGridView1.RowCount)
                form.DataGridView1.CurrentCell = form.DataGridView1("批号", 1)
                Answers.Enqueue(DialogResult.Cancel)
                ' Cancel keeps the unposted B02 line. The next F3, answered OK, removes it, and
                ' C01 moves up to index 1.
                Key(form, Keys.F3)
                Assert.Equal(3, form.DataGridView1.RowCount)
                Key(form, Keys.F3)
                Assert.Equal(2, form.DataGridView1.RowCount)
                Assert.Equal("C01", form.DataGridView1("批号", 1).Value)
                Assert.Equal({"确认要删除?", "确认要删除?", "确认要删除?"}, Messages)

                ' Escape hides the form. Afterwards 药品入库 holds only the posted B01, so the
                ' unposted C01 line is gone, and 库存明细 still has one batch.
                Key(form, Keys.Escape)
                Assert.False(form.Visible)
                Assert.Equal("B01", Scalar("select group_concat(批号) from 药品入库"))
                Assert.Equal(1, Batches().Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub APriceChangeSetsTheDictionaryAndLogsIt()
        Run(Sub()
                Seed()
                ' This posted line of 25 boxes supplies the quantity the adjustment form shows and
                ' the base of 盈亏金额: (15 - 12.5) × 25 = 62.5.
                Execute("insert into 药品入库(项目ID,项目名称,零售价,入库数量,过账) values('YP001','阿莫西林胶囊',12.5,25,1)")
                Dim main = LoggedIn()
                main.tiaoToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim form As Formyptj = App.Formyptj
                form.TextBox1.Text = "am"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmtj.DataGridView1, Keys.Enter)
                Assert.Equal({"阿莫西林胶囊", "12.5", "25"}, {form.TextBox1.Text, form.TextBox5.Text, form.TextBox3.Text})
                Assert.True(form.RadioButton1.Focused)

                ' F2 with no new price prompts and changes neither the dictionary nor the log.
                Key(form, Keys.F2)
                Assert.Equal({"请输入调价后零售价"}, Messages)
                Assert.Equal(12.5D, Scalar("select 零售价 from 项目收费字典 where 项目ID='YP001'"))
                Assert.Equal(0L, Scalar("select count(*) from 药品调价"))

                form.TextBox6.Text = "15"
                Key(form, Keys.F2)
                ' Only the picked item's price changes. 药品入库 keeps its 12.5, so past stock-in
                ' lines are left as they were.
                Assert.Equal(15D, Scalar("select 零售价 from 项目收费字典 where 项目ID='YP001'"))
                Assert.Equal(3D, Scalar("select 零售价 from 项目收费字典 where 项目ID='YP002'"))
                Assert.Equal({Today, "阿莫西林胶囊", "0.25g×24", "盒", 25, "甲药厂", 12.5D, 15D, 62.5D, "admin"},
                             Query("select 调价日期,项目名称,规格,单位,库存数量,生产厂家,调价前,调价后,盈亏金额,管理员 from 药品调价").Rows(0).ItemArray)
                Assert.Equal(12.5D, Scalar("select 零售价 from 药品入库"))
                Assert.Equal("", form.TextBox1.Text)

                form.TextBox1.Text = "ws"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmtj.DataGridView1, Keys.Enter)
                ' YP002's NULL spec and maker come through as empty text, not an error.
                Assert.Equal({"维生素C片", "", ""}, {form.TextBox1.Text, form.TextBox2.Text, form.TextBox4.Text})
            End Sub)
    End Sub

    <Fact>
    Public Sub TheWarningListsItemsBelowTheirFloorUntilStockedIn()
        Run(Sub()
                Seed()
                Dim main = LoggedIn()
                ' Nothing stocked: both items count 0 against floors 10 and 5.
                Key(main, Keys.F6)
                ' 现存数量 is compared as a Long (0L), while 库存底限 stays an Integer.
                Assert.Equal(2, App.Formypyj.DataGridView1.RowCount)
                Assert.Equal(0L, App.Formypyj.DataGridView1("现存数量", 0).Value)
                Key(App.Formypyj, Keys.Escape)

                ' YP001 now has 20 + 5 = 25 against a floor of 10 and leaves the list. YP002 has 3
                ' against a floor of 5 and stays.
                Stock("YP001", "阿莫西林胶囊", "A1", 20)
                Stock("YP001", "阿莫西林胶囊", "A2", 5)
                Stock("YP002", "维生素C片", "W1", 3)
                ' The menu item reaches the same warning form as F6.
                main.yuToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim grid = App.Formypyj.DataGridView1
                Assert.Equal(1, grid.RowCount)
                Assert.Equal({"维生素C片", 5, 3L}, {grid("项目名称", 0).Value, grid("库存底限", 0).Value, grid("现存数量", 0).Value})
                Key(App.Formypyj, Keys.Escape)

                Dim form = StockInForm(main)
                ' YP002 reaches 3 + 10 = 13, at or above its floor of 5, so the list comes up
                ' empty.
                Line(form, "wsc", "W2", Expiry, "2", "10")
                Key(form, Keys.F5)
                Key(form, Keys.Escape)
                Key(main, Keys.F6)
                Assert.Equal(0, App.Formypyj.DataGridView1.RowCount)
                Assert.Empty(Messages)
            End Sub)
    End Sub
End Class

Imports System.IO
Imports NPOI.HSSF.UserModel
Imports 门诊划价收费系统

Public Class ScreenTests
    ''' <summary>
    ''' These two dictionary items have 助记码 values that the typed lowercase prefixes "amx" and "wss"
    ''' later find.
    ''' </summary>
    Private Shared Sub Items()
        Execute("insert into 项目收费字典(项目ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员) values" &
                "('YP001','西药','阿莫西林胶囊','AMXLJN','盒装','盒','甲药厂',12.5,10,'admin'),('YP002','西药','维生素C片','WSSCP','瓶装','瓶','乙药厂',3,20,'admin')")
    End Sub

    ''' <summary>A ticket saved for later, in 预存划价 as 存单 writes it. Each item is {项目ID, 项目名称, 零售价, 数量}.</summary>
    Private Shared Sub Saved(ByVal ticket As String, ByVal ParamArray items()() As Object)
        ' Every line stores the whole ticket total, e.g. 12.5×2 + 3×3 = 34, which is the value the
        ' saved-ticket grid shows.
        Dim total As Decimal = items.Sum(Function(item) CDec(item(2)) * CInt(item(3)))
        For Each item As Object() In items
            Execute("insert into 预存划价(票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款,项目ID,项目名称,规格,单位,零售价,数量,合计金额,项目类型,有效日期,批号,管理员,收费员,供药单位) " &
                    "values(?,'张三','男','30','李四','内科',?,?,'是',?,?,'盒装','盒',?,?,?,'西药',?,'B01','admin','admin','华东医药')",
                    ticket, Today, total, item(0), item(1), item(2), item(3), CDec(item(2)) * CInt(item(3)), New Date(2027, 12, 31))
        Next
    End Sub

    ''' <summary>
    ''' First throws when no row's cell text equals the given text, so a missing row fails fast.
    ''' </summary>
    Private Shared Function RowOf(ByVal grid As DataGridView, ByVal column As Integer, ByVal text As String) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(column).Value) = text)
    End Function

    ''' <summary>
    ''' Clearing first ensures the delete buttons act on exactly the picked row.
    ''' </summary>
    Private Shared Sub Pick(ByVal grid As DataGridView, ByVal row As DataGridViewRow)
        grid.ClearSelection()
        row.Selected = True
    End Sub

    <Fact>
    Public Sub PurchasePlanLineTakesTheLastPostedPrice()
        Run(Sub()
                Items()
                ' Two posted receipts at 8 then 9.5 and an unposted one at 7. The plan must show
                ' 9.50: the last posted price, ignoring the unposted row.
                Execute("insert into 药品入库(项目ID,项目名称,进货价,过账) values('YP001','阿莫西林胶囊',8,1),('YP001','阿莫西林胶囊',9.5,1),('YP001','阿莫西林胶囊',7,0)")
                Execute("insert into 供药单位(编号,名称,助记码) values('01','华东医药','HDYY')")
                LoggedIn()
                Dim form As Formcaigoujh = Shown(App.Formcaigoujh)
                form.TextBox1.Text = "amx"
                ' Enter in the name box opens the lookup form, and Enter in its grid copies the
                ' item into the plan form.
                Press(form.TextBox1, Keys.Enter)
                ' The copied fields are name, 规格, unit, manufacturer and last price.
                Press(App.Formxiangmuzjmcgjh.DataGridView1, Keys.Enter)
                Assert.Equal({"阿莫西林胶囊", "盒装", "盒", "甲药厂", "9.50"}, {form.TextBox1.Text, form.TextBox2.Text, form.ComboBox1.Text, form.TextBox3.Text, form.TextBox5.Text})
                form.TextBox4.Text = "hd"
                Press(form.TextBox4, Keys.Enter)
                Press(App.Formgongyaocgjh.DataGridView1, Keys.Enter)
                form.TextBox6.Text = "5"
                ' Button1 saves the plan line with the supplier picked through the second lookup
                ' and a quantity of 5.
                form.Button1.PerformClick()

                ' 管理员 comes from LoggedIn and 计划日期 is today.
                Assert.Equal({"阿莫西林胶囊", "华东医药", "9.5", "5", "admin", CStr(Today)},
                             Query("select 项目名称,供药单位,上次进价,数量,管理员,计划日期 from 采购计划").Rows(0).ItemArray.Select(Function(v) CStr(v)))
                Assert.Equal(1, form.DataGridView1.RowCount)

                ' Column 8 is the quantity. DoEvents lets the edit reach the table before it is
                ' read back as 12.
                Edit(form.DataGridView1, 8, 0, "12")
                Application.DoEvents()
                Assert.Equal(12L, Scalar("select 数量 from 采购计划"))
                Assert.Equal(12L, form.DataGridView1(8, 0).Value)

                Dim lines As Integer = -1
                OnDialog = Sub(preview) lines = DirectCast(preview, Formcaigoujhprint).ReportViewer1.RowCount
                form.Button3.PerformClick()
                Assert.Equal(1, lines)

                ' Button2 deletes the selected plan line from both the table and the grid.
                form.DataGridView1.Rows(0).Selected = True
                form.Button2.PerformClick()
                Assert.Equal(0L, Scalar("select count(*) from 采购计划"))
                Assert.Equal(0, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub PurchasePlanShowsNoPriceForANeverPostedItemAndRefusesAnEmptyQuantity()
        Run(Sub()
                Items()
                ' The only receipt is unposted, so no price counts as posted.
                Execute("insert into 药品入库(项目ID,项目名称,进货价,过账) values('YP002','维生素C片',2,0)")
                ' Nulling 生产厂家 and 规格 checks that null fields come back as empty text rather than
                ' failing.
                Execute("update 项目收费字典 set 生产厂家=NULL,规格=NULL where 项目ID='YP002'")
                LoggedIn()
                Dim form As Formcaigoujh = Shown(App.Formcaigoujh)
                form.TextBox1.Text = "wss"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmcgjh.DataGridView1, Keys.Enter)
                Assert.Equal({"维生素C片", "0.00", "", ""}, {form.TextBox1.Text, form.TextBox5.Text, form.TextBox2.Text, form.TextBox3.Text})
                form.TextBox4.Text = "华东医药"
                ' The first click has no quantity and the second a non-numeric one. Each is
                ' refused with its own message and nothing is saved.
                form.Button1.PerformClick()
                form.TextBox6.Text = "五"
                form.Button1.PerformClick()
                Assert.Equal({"请输入入库数量", "输入的不是数字，请重新输入！ "}, Messages)
                Assert.Equal(0L, Scalar("select count(*) from 采购计划"))
            End Sub)
    End Sub

    <Fact>
    Public Sub StockReturnTakesABatchAndItsCategory()
        Run(Sub()
                Stock("YP001", "阿莫西林胶囊", "B01", 98)
                Stock("YP002", "维生素C片", "C01", 40)
                ' A null 单位 must later show as an empty unit box.
                Execute("update 库存明细 set 单位=NULL,助记码='WSSCP' where 项目ID='YP002'")
                LoggedIn()
                Dim form As Formyptk = Shown(App.Formyptk)
                ' Button1 opens the category form. Its Button2 is clicked first with the list
                ' still empty, so deleting with nothing to delete must not fail.
                form.Button1.PerformClick()
                Dim categories As Formlb = App.Formlb
                categories.Button2.PerformClick()
                ' Each pass opens the add form through Button1 and saves one category.
                For Each name As String In {"过期", "破损"}
                    categories.Button1.PerformClick()
                    App.Formlbtj.TextBox1.Text = name
                    App.Formlbtj.Button1.PerformClick()
                Next
                Assert.Equal(2, categories.DataGridView1.RowCount)
                ' Making a cell current picks which category Button2 deletes.
                categories.DataGridView1.CurrentCell = RowOf(categories.DataGridView1, 0, "破损").Cells(0)
                categories.Button2.PerformClick()
                Assert.Equal({"过期"}, Query("select 类别 from 类别").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                ' The return form's category box is refreshed from the table. The unit box stays
                ' empty until an item is picked.
                Assert.Equal({"过期"}, form.ComboBox1.Items.Cast(Of Object))
                Assert.Equal(0, form.ComboBox2.Items.Count)

                form.ComboBox1.Text = "过期"
                form.TextBox1.Text = "amx"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmtk.DataGridView1, Keys.Enter)
                ' Picking a batch fills the name, unit, current stock and batch.
                Assert.Equal({"阿莫西林胶囊", "盒", "98", "B01"}, {form.TextBox1.Text, form.ComboBox2.Text, form.TextBox2.Text, form.TextBox3.Text})
                form.TextBox1.Text = "wss"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmtk.DataGridView1, Keys.Enter)
                ' The null unit shows as empty and the batch is C01.
                Assert.Equal({"维生素C片", "", "C01"}, {form.TextBox1.Text, form.ComboBox2.Text, form.TextBox3.Text})
                form.TextBox1.Text = "amx"
                Press(form.TextBox1, Keys.Enter)
                Press(App.Formxiangmuzjmtk.DataGridView1, Keys.Enter)
                ' Enter in the quantity box adds one pending line for the last picked item.
                form.TextBox5.Text = "3"
                Press(form.TextBox5, Keys.Enter)
                Assert.Equal(1, form.DataGridView1.RowCount)

                ' Button2 saves the line with the chosen category, a snapshot of stock and batch,
                ' the expiry and 退库=1, then empties the grid.
                form.Button2.PerformClick()
                Assert.Equal({"过期", "阿莫西林胶囊", "盒", "98", "B01", CStr(New Date(2027, 12, 31)), "3", "1"},
                             Query("select 类型,项目名称,单位,库存数量,批号,有效日期,数量,退库 from 药品退库").Rows(0).ItemArray.Select(Function(v) CStr(v)))
                Assert.Equal(0, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub DoctorsAreAddedWithTheirInitialsAndDepartmentOnce()
        Run(Sub()
                Execute("insert into 科室设置(编号,名称) values('01','内科')")
                Execute("insert into 医生设置(编号,名称,助记码,所属科室) values('01','李四','LS','内科')")
                LoggedIn()
                Dim form As Formyishengset = Shown(App.Formyishengset)
                Assert.Equal(1, form.DataGridView1.RowCount)
                ' The same name is added under two codes; the second add must be refused by name.
                For Each code As String In {"02", "03"}
                    form.Button1.PerformClick()
                    Dim add As Formyishengsettj = App.Formyishengsettj
                    add.TextBox1.Text = code
                    add.TextBox2.Text = "张三"
                    ' Enter in the department box opens the department picker, and Enter in its
                    ' grid fills the box.
                    Press(add.TextBox4, Keys.Enter)
                    Press(App.Formyishengsetks.DataGridView1, Keys.Enter)
                    ' The initials ZS are derived from the typed name.
                    Assert.Equal({"ZS", "内科"}, {add.TextBox3.Text, add.TextBox4.Text})
                    add.Button1.PerformClick()
                Next
                ' Only one message is shown: the refusal of the second, duplicate name.
                Assert.Equal({"医生名称张三 已经存在"}, Messages)
                ' The refused add form stays open, so it is closed here before asserting.
                App.Formyishengsettj.Close()
                Assert.Equal({"02", "张三", "ZS", "内科"}, Query("select 编号,名称,助记码,所属科室 from 医生设置 where 编号='02'").Rows(0).ItemArray)
                Assert.Equal(2, form.DataGridView1.RowCount)

                ' Column 1 holds the name, and Button2 deletes the picked row.
                Pick(form.DataGridView1, RowOf(form.DataGridView1, 1, "张三"))
                form.Button2.PerformClick()
                Assert.Equal({"李四"}, Query("select 名称 from 医生设置").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal(1, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub SuppliersAreAddedWithTheirInitialsOnce()
        Run(Sub()
                Execute("insert into 供药单位(编号,名称,助记码) values('01','华东医药','HDYY')")
                LoggedIn()
                Dim form As Formgongyingset = Shown(App.Formgongyingset)
                Assert.Equal(1, form.DataGridView1.RowCount)
                ' The second pass reuses code 01 as well as the name; the message below names only
                ' the duplicate name.
                For Each code As String In {"02", "01"}
                    form.Button1.PerformClick()
                    Dim add As Formgongyingsettj = App.Formgongyingsettj
                    add.TextBox1.Text = code
                    add.TextBox2.Text = "张三"
                    ' The initials fill in as soon as the name is typed, with no key press.
                    Assert.Equal("ZS", add.TextBox3.Text)
                    add.Button1.PerformClick()
                Next
                Assert.Equal({"供药单位名称张三 已经存在"}, Messages)
                App.Formgongyingsettj.Close()
                Assert.Equal({"02", "张三", "ZS"}, Query("select 编号,名称,助记码 from 供药单位 where 编号='02'").Rows(0).ItemArray)
                Assert.Equal(2, form.DataGridView1.RowCount)

                Pick(form.DataGridView1, RowOf(form.DataGridView1, 1, "张三"))
                form.Button2.PerformClick()
                Assert.Equal({"华东医药"}, Query("select 名称 from 供药单位").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal(1, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemTypesAreListedAndDeleted()
        Run(Sub()
                Execute("insert into 项目类型(编号,名称) values('01','西药'),('02','中药')")
                ' Both types are listed on opening.
                Dim form As Formxiangmulxset = Shown(App.Formxiangmulxset)
                Assert.Equal(2, form.DataGridView1.RowCount)
                Pick(form.DataGridView1, RowOf(form.DataGridView1, 1, "中药"))
                form.Button2.PerformClick()
                Assert.Equal({"西药"}, Query("select 名称 from 项目类型").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal(1, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemDictionarySearchesPrintsExportsAndDeletes()
        Run(Sub()
                Items()
                Dim form As Formxiangmuzd = Shown(App.Formxiangmuzd)
                ' Typing alone filters the grid, matching the lowercase text against the 助记码.
                form.TextBox1.Text = "amx"
                Assert.Equal({"阿莫西林胶囊"}, form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value))
                ' Button1 gives the same filtered result.
                form.Button1.PerformClick()
                Assert.Equal({"阿莫西林胶囊"}, form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value))
                ' Clearing the text restores both rows.
                form.TextBox1.Text = ""
                Assert.Equal(2, form.DataGridView1.RowCount)

                Dim lines As Integer = -1
                OnDialog = Sub(preview) lines = DirectCast(preview, Formxiangmuzdprint).ReportViewer1.RowCount
                ' The print preview shows one row per listed item.
                form.Button5.PerformClick()
                Assert.Equal(2, lines)

                Dim file As String = Path.Combine(Folder, "items.xls")
                ' The old file is deleted first, so the checks below read only this export.
                IO.File.Delete(file)
                ' The save dialog is answered with the file name.
                OnDialog = Sub(dialog) SaveAs(dialog, file)
                form.Button6.PerformClick()
                Assert.Equal({"你已成功将数据导出到Excel文件"}, Messages)
                Using stream As New FileStream(file, FileMode.Open)
                    Dim sheet = New HSSFWorkbook(stream).GetSheetAt(0)
                    ' Row 0 of the sheet holds the column headers. Each grid row i is written to
                    ' sheet row i+1 as the text of its cells.
                    Assert.Equal(form.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText), sheet.GetRow(0).Cells.Select(Function(c) c.ToString()))
                    For Each row As DataGridViewRow In form.DataGridView1.Rows
                        Assert.Equal(row.Cells.Cast(Of DataGridViewCell).Select(Function(c) CStr(c.Value)), sheet.GetRow(row.Index + 1).Cells.Select(Function(c) c.ToString()))
                    Next
                End Using

                ' Column 2 holds the item name, and Button4 deletes the picked item.
                Pick(form.DataGridView1, RowOf(form.DataGridView1, 2, "维生素C片"))
                form.Button4.PerformClick()
                Assert.Equal({"阿莫西林胶囊"}, Query("select 项目名称 from 项目收费字典").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal(1, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    ''' <summary>Answers Mono's save dialog (a modal form): a file name, then Save.</summary>
    Private Shared Sub SaveAs(ByVal dialog As Form, ByVal file As String)
        Dim controls As List(Of Control) = Inside(dialog).ToList()
        ' Single requires exactly one empty combo box, taken here as the file-name field, and
        ' exactly one button titled Save. Otherwise it throws.
        controls.OfType(Of ComboBox).Single(Function(c) c.Text = "").Text = file
        controls.OfType(Of Button).Single(Function(b) b.Text = "Save").PerformClick()
    End Sub

    Private Shared Function Inside(ByVal parent As Control) As IEnumerable(Of Control)
        ' The recursion lists each child, then that child's own descendants, so controls nested in
        ' panels are found too.
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Inside(c)))
    End Function

    <Fact>
    Public Sub SavedTicketListsItsItemsAndDeletesThem()
        Run(Sub()
                Saved("T1", New Object() {"YP001", "阿莫西林胶囊", 12.5D, 2}, New Object() {"YP002", "维生素C片", 3D, 3})
                Dim form As Formyucundanju = Shown(App.Formyucundanju)
                ' The two item lines of one ticket show as a single ticket row in DataGridView1.
                Assert.Equal({"张三"}, form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
                ' Column 7 shows the stored total of 34.
                Assert.Equal(34D, form.DataGridView1(7, 0).Value)
                ' The vitamin C line is listed before the amoxicillin line.
                Assert.Equal({"维生素C片", "阿莫西林胶囊"}, form.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value))

                Pick(form.DataGridView2, RowOf(form.DataGridView2, 3, "维生素C片"))
                ' Deleting one item removes only that line from the table and the item grid.
                form.Button2.PerformClick()
                Assert.Equal({"阿莫西林胶囊"}, Query("select 项目名称 from 预存划价").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal({"阿莫西林胶囊"}, form.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value))

                ' Deleting the last remaining item also removes the ticket row.
                form.DataGridView2.Rows(0).Selected = True
                form.Button2.PerformClick()
                Assert.Equal(0, form.DataGridView1.RowCount)
                Assert.Equal(0, form.DataGridView2.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefundRepaymentAndReprintOpenFromTheMenu()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                main.piaoToolStripMenuItem.PerformClick()
                main.jiToolStripMenuItem.PerformClick()
                main.buToolStripMenuItem.PerformClick()
                ' DoEvents lets the three forms finish showing before their visibility and MDI
                ' parent are checked.
                Application.DoEvents()
                For Each form As Form In {App.Formtuipiao, App.Formjizhanhuikuan, App.Formfapiaobuda}
                    Assert.True(form.Visible)
                    Assert.Same(main, form.MdiParent)
                Next
            End Sub)
    End Sub
End Class

Imports 门诊划价收费系统

Public Class SettingsTests
    ''' <summary>
    ''' Column 1 holds the name in each settings grid.
    ''' </summary>
    Private Shared Function Names(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    Private Shared Sub Add(ByVal code As TextBox, ByVal name As TextBox, ByVal save As Button, ByVal codeText As String, ByVal nameText As String)
        code.Text = codeText
        name.Text = nameText
        save.PerformClick()
        ' DoEvents after the click lets posted UI updates finish before the caller asserts.
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub DepartmentsAreAddedAndDeletedAndTheDoctorFormPicksThem()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                main.keToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim form As Formkeshiset = App.Formkeshiset
                Add(form.TextBox1, form.TextBox2, form.Button1, "01", "内科")
                Add(form.TextBox1, form.TextBox2, form.Button1, "02", "外科")
                ' The code differs but the name repeats, so this add is refused.
                Add(form.TextBox1, form.TextBox2, form.Button1, "03", "内科")
                ' After the refused duplicate, the name box is left empty.
                Assert.Equal("", form.TextBox2.Text)
                ' A code of a single space counts as missing and is refused.
                Add(form.TextBox1, form.TextBox2, form.Button1, " ", "儿科")
                Assert.Equal({"科室名称内科 已经存在", "请输入科室编号"}, Messages)
                Assert.Equal({"内科", "外科"}, Names(form.DataGridView1))
                Assert.Equal(2L, Scalar("select count(*) from 科室设置"))

                ' The doctor add form's department picker must list the departments added above.
                main.yiToolStripMenuItem.PerformClick()
                Application.DoEvents()
                App.Formyishengset.Button1.PerformClick()
                Press(App.Formyishengsettj.TextBox4, Keys.Enter)
                Assert.Equal({"内科", "外科"}, Names(App.Formyishengsetks.DataGridView1))

                ' Row 1 is 外科. F3 deletes the current row, from both the grid and the table.
                form.DataGridView1.CurrentCell = form.DataGridView1(1, 1)
                Key(form, Keys.F3)
                Assert.Equal({"内科"}, Names(form.DataGridView1))
                Assert.Equal("内科", Scalar("select 名称 from 科室设置"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewItemTakesTheAddedTypeAndUnit()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                main.jilToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim units As Formjiliangdwset = App.Formjiliangdwset
                Add(units.TextBox1, units.TextBox2, units.Button1, "01", "盒")
                ' The repeated unit name is refused, so only one unit row exists.
                Add(units.TextBox1, units.TextBox2, units.Button1, "02", "盒")

                main.xiangToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim types As Formxiangmulxset = App.Formxiangmulxset
                ' The second pass repeats the name and is refused. Escape closes the add form if
                ' it is still open, so the next pass starts fresh.
                For Each code As String In {"01", "02"}
                    types.Button1.PerformClick()
                    Dim adding As Formxiangmulxsettj = App.Formxiangmulxsettj
                    Add(adding.TextBox1, adding.TextBox2, adding.Button1, code, "西药")
                    If adding.Visible Then Key(adding, Keys.Escape)
                Next
                Assert.Equal({"单位名称盒 已经存在", "项目类型名称西药 已经存在"}, Messages)
                Assert.Equal({"西药"}, Names(types.DataGridView1))
                Assert.Equal(1L, Scalar("select count(*) from 计量单位"))

                main.ypToolStripMenuItem.PerformClick()
                Application.DoEvents()
                ' Button2 opens the new-item form, whose combo boxes are filled from the added
                ' type and unit.
                App.Formxiangmuzd.Button2.PerformClick()
                Dim item As Formxiangmuzdtj = App.Formxiangmuzdtj
                Assert.Equal({"西药"}, item.ComboBox1.Items.Cast(Of String))
                Assert.Equal({"盒"}, item.ComboBox2.Items.Cast(Of String))
                item.ComboBox1.SelectedIndex = 0
                item.TextBox1.Text = "阿莫西林胶囊"
                ' The initials AMXLJN are generated from the typed name.
                Assert.Equal("AMXLJN", item.TextBox2.Text)
                item.TextBox3.Text = "0.25g*24"
                item.ComboBox2.SelectedIndex = 0
                item.TextBox4.Text = "某药厂"
                ' "12,5元" is not a number, so the save is refused and no row is written.
                item.TextBox5.Text = "12,5元"
                item.TextBox6.Text = "10"
                item.Button1.PerformClick()
                Assert.Equal("零售价输入的不是数字，请重新输入！", Messages.Last())
                Assert.Equal(0L, Scalar("select count(*) from 项目收费字典"))
                item.TextBox5.Text = "12.50"
                ' F2 saves the item once the price is valid.
                Key(item, Keys.F2)

                Dim row As DataRow = Query("select * from 项目收费字典").Rows(0)
                ' The new 项目ID equals the row's own ID column as text.
                Assert.Equal(CStr(row("ID")), row("项目ID"))
                Assert.Equal({"西药", "阿莫西林胶囊", "AMXLJN", "0.25g*24", "盒", "某药厂", "admin"},
                             {row("项目类型"), row("项目名称"), row("助记码"), row("规格"), row("单位"), row("生产厂家"), row("管理员")})
                Assert.Equal(12.5, CDbl(row("零售价")))
                Assert.Equal(10L, row("库存底限"))
                Assert.Equal("阿莫西林胶囊", App.Formxiangmuzd.DataGridView1(2, 0).Value)

                ' Typing the initials into the other form's search box gives the lookup something
                ' to match.
                App.Formyprk.TextBox2.Text = "AMX"
                Dim lookup As Formxiangmuzjm = Shown(App.Formxiangmuzjm)
                ' The lookup finds the new item under its generated ID.
                Assert.Equal(row("项目ID"), lookup.DataGridView1(0, 0).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub ADeletedMiddleItemLeavesTheListTheTableAndThePreview()
        Run(Sub()
                Execute("insert into 项目收费字典(项目ID,项目名称,零售价) values('1','阿莫西林胶囊',12.5),('2','维生素C片',3),('3','布洛芬片',8)")
                Dim main As Formadmin = LoggedIn()
                main.ypToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim dict As Formxiangmuzd = App.Formxiangmuzd
                ' F2 is pressed on the dictionary before a row is picked.
                Key(dict, Keys.F2)
                ' Row 1 is the middle item, and F5 deletes the current row.
                dict.DataGridView1.CurrentCell = dict.DataGridView1(2, 1)
                Key(dict, Keys.F5)

                Dim remaining = {"阿莫西林胶囊", "布洛芬片"}
                Assert.Equal(remaining, dict.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value))
                ' The grid, the table ordered by ID and the F6 preview must all show the same two
                ' remaining items, in order.
                Assert.Equal(remaining, Query("select 项目名称 from 项目收费字典 order by ID").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Dim printed As IEnumerable(Of Object) = Nothing
                OnDialog = Sub(preview) printed = DirectCast(preview, Formxiangmuzdprint).ReportViewer1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("项目名称").Value).ToList()
                Key(dict, Keys.F6)
                Assert.Equal(remaining, printed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnEditedPriceReachesTheChargingLookupAndAnEmptyNameIsRefused()
        Run(Sub()
                ' The null 规格 and 生产厂家 should show as empty boxes in the edit form.
                Execute("insert into 项目收费字典(项目ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员) values('7','西药','阿莫西林胶囊','AMX',NULL,'盒',NULL,12.5,10,'admin')")
                Stock("7", "阿莫西林胶囊", "B01", 20)
                Dim main As Formadmin = LoggedIn()
                main.ypToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim dict As Formxiangmuzd = App.Formxiangmuzd
                dict.TextBox1.Text = "AMX"
                dict.Button3.PerformClick()
                Dim edit As Formxiangmuzdxg = App.Formxiangmuzdxg
                Assert.Equal({"西药", "阿莫西林胶囊", "AMX", "", "盒", "", "12.5"}, {edit.ComboBox1.Text, edit.TextBox1.Text, edit.TextBox2.Text, edit.TextBox3.Text, edit.ComboBox2.Text, edit.TextBox4.Text, edit.TextBox5.Text})

                ' An empty name is refused and the table keeps the old name.
                edit.TextBox1.Text = ""
                edit.Button1.PerformClick()
                Assert.Equal({"请输入项目名称"}, Messages)
                Assert.Equal("阿莫西林胶囊", Scalar("select 项目名称 from 项目收费字典"))

                edit.TextBox1.Text = "阿莫西林胶囊"
                edit.TextBox5.Text = "13"
                ' F2 saves the new price of 13 while the 项目ID stays "7".
                Key(edit, Keys.F2)
                Dim row As DataRow = Query("select 项目ID,零售价 from 项目收费字典").Rows(0)
                Assert.Equal("7", row("项目ID"))
                Assert.Equal(13.0, CDbl(row("零售价")))
                ' Column 7 of the dictionary grid shows the new price, and the current row stays
                ' on the edited item.
                Assert.Equal(13.0, CDbl(dict.DataGridView1(7, 0).Value))
                Assert.Equal(0, dict.DataGridView1.CurrentRow.Index)

                ' The charging form's lookup reads the new price into TextBox7.
                App.Formhuajiasf.TextBox5.Text = "AMX"
                Dim lookup As Formxmzjmhjsf = Shown(App.Formxmzjmhjsf)
                Press(lookup.DataGridView1, Keys.Enter)
                Assert.Equal("13", App.Formhuajiasf.TextBox7.Text)

                ' Typed or cleared, the search leaves out expired and empty batches, as the first list does.
                Execute("insert into 库存明细(项目ID,项目名称,批号,有效日期,库存数量,助记码) values('7','阿莫西林胶囊','B00',?,5,'AMX'),('7','阿莫西林胶囊','B02',?,0,'AMX')", Today.AddDays(-1), New Date(2027, 12, 31))
                lookup = Shown(App.Formxmzjmhjsf)
                lookup.TextBox1.Text = "AM"
                Assert.Equal(1, lookup.DataGridView1.RowCount)
                lookup.TextBox1.Text = ""
                Assert.Equal(1, lookup.DataGridView1.RowCount)
            End Sub)
    End Sub
End Class

Imports 门诊划价收费系统

Public Class StatisticsTests
    ''' <summary>
    ''' In the last week: T1 内科/李四 20+15; T2 外科/王五 2×12.5 with one refunded. Not counted: T3
    ''' (20 days ago) and T4 (on credit, login 0).
    ''' </summary>
    Private Shared Sub Seed()
        ' Department totals follow from these lines: 内科 is 20×1 + 5×3 = 35, and 外科 is 12.5×2 = 25
        ' with 12.5 refunded, so 12.5 is received.
        Charged("T1", True, Today.AddDays(-1), New Object() {"YP001", "阿莫西林胶囊", 20D, 1, "B01"}, New Object() {"YP002", "维生素C片", 5D, 3, "B02"})
        Charged("T2", True, Today, New Object() {"YP003", "青霉素", 12.5D, 2, "B03"})
        Execute("update 划价收费 set 科室='外科',医生='王五',退票=1,退款数量=1,退款金额=12.5 where 票号='T2'")
        Charged("T3", True, Today.AddDays(-20), New Object() {"YP001", "阿莫西林胶囊", 20D, 1, "B01"})
        Charged("T4", False, Today, New Object() {"YP001", "阿莫西林胶囊", 20D, 2, "B01"})
        Execute("insert into 科室设置(编号,名称) values('01','内科'),('02','外科')")
        Execute("insert into 医生设置(编号,名称) values('01','李四'),('02','王五')")
    End Sub

    ''' <summary>The grid's rows, each as the named cells joined by spaces.</summary>
    Private Shared Function Lines(ByVal grid As DataGridView, ByVal ParamArray columns() As String) As String()
        ' A null cell gives an empty piece, since String.Join treats null elements as empty
        ' strings.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) CStr(r.Cells(c).Value)))).ToArray()
    End Function

    <Fact>
    Public Sub DepartmentSummaryCountsChargedRowsNetOfRefundsAndPicksADepartment()
        Run(Sub()
                Seed()
                Dim main As Formadmin = LoggedIn()
                main.kezToolStripMenuItem.PerformClick()
                ' Lets pending messages run so the form opened by the menu click has loaded before
                ' its grid is read.
                Application.DoEvents()
                Dim form As Formkeshihz = App.Formkeshihz
                ' T3 lies outside the default range and T4 is on credit, so only T1 and T2 appear.
                ' 实收金额 is 合计金额 minus 退款金额.
                Assert.Equal({"内科 35 0 35", "外科 25 12.5 12.5"}, Lines(form.DataGridView1, "科室", "合计金额", "退款金额", "实收金额"))

                Dim printed As String() = Nothing
                ' The handler must be set before Button2 opens the modal preview, because it
                ' copies the preview's rows while the preview is open.
                OnDialog = Sub(preview) printed = Lines(DirectCast(preview, Formkeshihzprint).ReportViewer1, "科室", "合计金额", "退款金额")
                form.Button2.PerformClick()
                Assert.Equal({"内科 35 0", "外科 25 12.5"}, printed)

                ' Enter in the department box opens the picker. Enter on the picker's first row
                ' copies 内科 back and moves focus to Button1.
                Press(form.TextBox1, Keys.Enter)
                Dim picker As Formkeshihzzjm = App.Formkeshihzzjm
                picker.DataGridView1.CurrentCell = picker.DataGridView1(0, 0)
                Press(picker.DataGridView1, Keys.Enter)
                Assert.Equal("内科", form.TextBox1.Text)
                Assert.Same(form.Button1, form.ActiveControl)
                form.Button1.PerformClick()
                ' After filtering on 内科, only that department's row remains.
                Assert.Equal({"内科 35"}, Lines(form.DataGridView1, "科室", "合计金额"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DoctorSummaryGroupsByDoctorAndFilters()
        Run(Sub()
                Seed()
                Dim form As Formyishenghz = Shown(App.Formyishenghz)
                ' Doctors are grouped the same way as departments. The combo box lists the names
                ' from 医生设置, and choosing 王五 and querying leaves his single row.
                Assert.Equal({"李四 35 0 35", "王五 25 12.5 12.5"}, Lines(form.DataGridView1, "医生", "合计金额", "退款金额", "实收金额"))
                Assert.Equal({"李四", "王五"}, form.ComboBox1.Items.Cast(Of String))
                form.ComboBox1.Text = "王五"
                form.Button1.PerformClick()
                Assert.Equal({"王五 25 12.5"}, Lines(form.DataGridView1, "医生", "合计金额", "退款金额"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DetailReportsListTheItemLinesOfOneDepartmentOrDoctor()
        Run(Sub()
                Seed()
                Dim byDepartment As Formkeshimx = Shown(App.Formkeshimx)
                Assert.Equal({"内科", "外科"}, byDepartment.ComboBox1.Items.Cast(Of String))
                byDepartment.ComboBox1.Text = "内科"
                byDepartment.Button1.PerformClick()
                ' Detail rows keep 合计金额 per line, so 维生素C片 is 5×3 = 15. A department with no
                ' charged lines, 儿科, gives an empty grid.
                Assert.Equal({"T1 阿莫西林胶囊 1 20 0", "T1 维生素C片 3 15 0"}, Lines(byDepartment.DataGridView1, "票号", "项目名称", "数量", "合计金额", "退款金额"))
                byDepartment.ComboBox1.Text = "儿科"
                byDepartment.Button1.PerformClick()
                Assert.Equal(0, byDepartment.DataGridView1.RowCount)

                Dim byDoctor As Formyishengmx = Shown(App.Formyishengmx)
                byDoctor.ComboBox1.Text = "王五"
                byDoctor.Button1.PerformClick()
                ' The refund set in Seed shows on the item line: 退款数量 1 and 退款金额 12.5 out of 25.
                Assert.Equal({"T2 外科 青霉素 2 25 1 12.5"}, Lines(byDoctor.DataGridView1, "票号", "科室", "项目名称", "数量", "合计金额", "退款数量", "退款金额"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SalesRecordsListTheChargedLinesAndPreviewThem()
        Run(Sub()
                Seed()
                Dim form As Formchaxunjl = Shown(App.Formchaxunjl)
                ' T3 and T4 are left out of the records, just as they are in the summaries.
                Assert.Equal({"T1 阿莫西林胶囊 20", "T1 维生素C片 15", "T2 青霉素 25"}, Lines(form.DataGridView1, "票号", "项目名称", "合计金额"))
                Dim printed As String() = Nothing
                OnDialog = Sub(preview) printed = Lines(DirectCast(preview, Formchaxunjlprint).ReportViewer1, "票号", "项目名称", "合计金额")
                Key(form, Keys.F4)
                ' F4 must preview exactly the rows the grid holds.
                Assert.Equal(Lines(form.DataGridView1, "票号", "项目名称", "合计金额"), printed)
            End Sub)
    End Sub

    <Fact>
    Public Sub AStartAfterTheEndGivesEmptyListsThatPrintNothing()
        Run(Sub()
                Seed()
                Dim previews As Integer = 0
                OnDialog = Sub(preview) previews += 1
                Dim summary As Formkeshihz = Shown(App.Formkeshihz)
                Dim records As Formchaxunjl = Shown(App.Formchaxunjl)
                Dim details As Formyishengmx = Shown(App.Formyishengmx)
                details.ComboBox1.Text = "王五"
                For Each form As Form In New Form() {summary, records, details}
                    ' Ordering by name makes the first picker the one whose name sorts first. The
                    ' test treats it as the start and sets it a day after the end.
                    Dim pickers = form.Controls.OfType(Of DateTimePicker).OrderBy(Function(p) p.Name).ToArray()
                    pickers(0).Value = Today
                    pickers(1).Value = Today.AddDays(-1)
                    Key(form, Keys.F2)
                    Assert.Equal(0, form.Controls.OfType(Of DataGridView).Single().RowCount)
                    Key(form, Keys.F4)
                Next
                ' On each form, F2 reruns the query on the reversed range, and F4 on the empty
                ' grid must open no preview.
                Assert.Equal(0, previews)
            End Sub)
    End Sub
End Class

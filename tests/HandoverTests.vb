Imports 门诊划价收费系统

Public Class HandoverTests
    ''' <summary>
    ''' Through 划价收费: a paid ticket of 15 refunded whole in 退款, a paid ticket of 25 and a credit
    ''' ticket of 25. Returns their 票号 in that order.
    ''' </summary>
    Private Shared Function Shift() As String()
        ' The ticket flow reuses the charging tests' seed data and helpers.
        ChargingTests.Seed()
        Dim form = ChargingTests.Opened()
        Dim tickets As New List(Of String)
        ' Each tuple holds the paid flag (是 or 否), the item and the quantity of one ticket.
        For Each ticket In {("是", "YP002", "5"), ("是", "YP001", "2"), ("否", "YP001", "2")}
            ' Label17 is read before the ticket is saved, and the handover asserts treat that text
            ' as the ticket's 票号.
            tickets.Add(form.Label17.Text)
            ChargingTests.Header(form, ticket.Item1)
            ChargingTests.Add(form, ticket.Item2, ticket.Item3)
            form.Button1.PerformClick()
            If tickets.Count = 1 Then
                Dim refund = Shown(App.Formtuipiao)
                refund.CheckBox1.Checked = True
                refund.Button2.PerformClick()
                ' Checks that the whole refund of the first ticket put YP002's stock back to 50.
                Assert.Equal(50, CInt(Scalar("select 库存数量 from 库存明细 where 项目ID='YP002'")))
                refund.Close()
            End If
        Next
        ' Clearing here means the handover asserts see only prompts from their own steps.
        Messages.Clear()
        Return tickets.ToArray()
    End Function

    <Fact>
    Public Sub TheHandoverSumsTheShiftOnceAndPrintsIt()
        Run(Sub()
                Dim tickets = Shift()
                Key(App.Formadmin, Keys.F4)
                Dim form = App.Formshuofeijb
                Dim names = {"收费员", "起始票号", "终止票号", "开票份数", "退票份数", "记账份数", "记账回收份数", "开票金额", "退票金额", "记账金额", "记账回收金额", "实收金额"}
                ' Two tickets are paid: 开票金额 40 = 15 + 25. The refund takes back 15, leaving 实收 25
                ' = 40 - 15. The credit ticket counts only under 记账.
                Dim figures As Object() = {"admin", tickets(0), tickets(2), "2", "1", "1", "0", "40", "15", "25", "0", "25"}
                Assert.Equal(1, form.DataGridView2.RowCount)
                Assert.Equal(figures, names.Select(Function(n) CStr(form.DataGridView2.Rows(0).Cells(n).Value)))

                Key(form, Keys.F2)
                Dim row = Query("select * from 交班").Rows.Cast(Of DataRow).Single()
                Assert.Equal(figures, names.Select(Function(n) CStr(row(n))))
                ' 交班日期 is expected to hold today with a zero time of day.
                Assert.Equal({Today.ToString("yyyy-MM-dd HH:mm:ss"), "admin"}, {CDate(row("交班日期")).ToString("yyyy-MM-dd HH:mm:ss"), row("管理员")})
                Assert.Equal(tickets(2), form.DataGridView2.Rows(0).Cells("终止票号").Value)

                Dim printed As Integer = -1
                OnDialog = Sub(preview) printed = DirectCast(preview, Formshuofeijbprint).ReportViewer1.RowCount
                Key(form, Keys.F4)
                Assert.Equal(1, printed)

                ' A second handover with no new tickets is refused, and 交班 keeps its single row.
                Key(form, Keys.F2)
                Assert.Equal({"没有新的收费票据，不能交班"}, Messages)
                Assert.Equal(1L, Scalar("select count(*) from 交班"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheWorkReportGivesARowPerCashier()
        Run(Sub()
                Shift()
                App.Formadmin.shouToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim form = App.Formshoufeigzb
                Dim names = {"收费员", "票据份数", "开票份数", "退票份数", "记账份数", "开票金额", "退票金额", "记账金额", "实收金额"}
                Assert.Equal(1, form.DataGridView1.RowCount)
                ' 票据份数 3 counts the refunded and credit tickets as well as the paid one.
                Assert.Equal(New Object() {"admin", "3", "2", "1", "1", "40", "15", "25", "25"}, names.Select(Function(n) CStr(form.DataGridView1.Rows(0).Cells(n).Value)))

                ' Moving the start date to tomorrow leaves no tickets in range, so the report is
                ' empty.
                form.DateTimePicker1.Value = Today.AddDays(1)
                Key(form, Keys.F2)
                Assert.Equal(0, form.DataGridView1.RowCount)
            End Sub)
    End Sub
End Class

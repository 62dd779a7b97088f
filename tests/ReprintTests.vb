Imports 门诊划价收费系统

Public Class ReprintTests
    <Fact>
    Public Sub ReprintCountsThePrintAndPreviewsTheReceipt()
        Run(Sub()
                ' T1 is today's ticket with two items, and T0 is dated ten days back. The default
                ' date range lists only T1.
                Charged("T1", True, Today, New Object() {"YP001", "阿莫西林胶囊", 12.5D, 2, "B01"}, New Object() {"YP002", "维生素C片", 3D, 3, "B02"})
                Charged("T0", True, Today.AddDays(-10), New Object() {"YP001", "阿莫西林胶囊", 12.5D, 1, "B01"})
                Dim form As Formfapiaobuda = Shown(App.Formfapiaobuda)
                Assert.Equal(1, form.DataGridView1.RowCount)
                Assert.Equal({"T1"}, form.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
                ' DataGridView3 shows T1's two item lines, while DataGridView1 holds a single row.
                Assert.Equal(2, form.DataGridView3.RowCount)

                Dim receipt As Integer = -1
                ' The preview has one row even though T1 has two items.
                OnDialog = Sub(preview) receipt = DirectCast(preview, Formfapiaohudaprint).ReportViewer1.RowCount
                form.Button2.PerformClick()
                Assert.Equal(1, receipt)
                ' Each reprint adds one to 打印次数 on every line of the ticket, so two clicks leave
                ' the single distinct value 2.
                form.Button2.PerformClick()
                Assert.Equal({2L}, Query("select distinct 打印次数 from 划价收费 where 票号='T1'").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheDateRangeChoosesTheTickets()
        Run(Sub()
                Charged("T1", True, Today, New Object() {"YP001", "阿莫西林胶囊", 12.5D, 2, "B01"})
                Charged("T0", True, Today.AddDays(-10), New Object() {"YP001", "阿莫西林胶囊", 12.5D, 1, "B01"})
                Dim form As Formfapiaobuda = Shown(App.Formfapiaobuda)
                ' With both pickers set to ten days ago, Button1 reloads the list to show only T0,
                ' so both ends of the range are inclusive.
                form.DateTimePicker1.Value = Today.AddDays(-10)
                form.DateTimePicker2.Value = Today.AddDays(-10)
                form.Button1.PerformClick()
                Assert.Equal({"T0"}, form.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
                ' Widening the start by two more days still finds only T0.
                form.DateTimePicker1.Value = Today.AddDays(-12)
                form.Button1.PerformClick()
                Assert.Equal(1, form.DataGridView1.RowCount)
                ' A start date later than the end date finds no tickets at all.
                form.DateTimePicker1.Value = Today
                form.DateTimePicker2.Value = Today.AddDays(-1)
                form.Button1.PerformClick()
                Assert.Equal(0, form.DataGridView1.RowCount)
            End Sub)
    End Sub
End Class

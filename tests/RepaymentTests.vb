Imports 门诊划价收费系统

Public Class RepaymentTests
    <Fact>
    Public Sub RepaymentSettlesTheCreditTicketAndPrintsItsReceipt()
        Run(Sub()
                ' T1 is paid and T2 and T3 are on credit. T3 is dated yesterday, so the list below
                ' shows unpaid tickets from any day.
                Charged("T1", True, Today, New Object() {"YP001", "阿莫西林胶囊", 12.5D, 2, "B01"})
                Charged("T2", False, Today, New Object() {"YP001", "阿莫西林胶囊", 12.5D, 1, "B01"}, New Object() {"YP002", "维生素C片", 3D, 3, "B02"})
                Charged("T3", False, Today.AddDays(-1), New Object() {"YP002", "维生素C片", 3D, 2, "B02"})
                Dim form As Formjizhanhuikuan = Shown(App.Formjizhanhuikuan)
                ' Only the unpaid tickets are listed, in the order T2 then T3, taken from cell 1.
                Assert.Equal({"T2", "T3"}, form.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
                Assert.Equal(2, form.DataGridView3.RowCount)
                ' The total shown is T2's: 12.5×1 + 3×3 = 21.5. DataGridView3 holds its two item
                ' lines.
                Assert.Equal("21.5", form.TextBox1.Text)

                Dim receipt As Integer = -1
                ' The receipt preview is captured here; one row is expected for the settled
                ' ticket.
                OnDialog = Sub(preview) receipt = DirectCast(preview, Formjizhanhuikuanprint).ReportViewer1.RowCount
                form.Button2.PerformClick()

                Assert.Equal(1, receipt)
                Assert.Equal(1, form.DataGridView2.RowCount)
                ' Once T2 is settled, T3 becomes current with a total of 3×2 = 6.
                Assert.Equal("6", form.TextBox1.Text)
                ' Paying 50 against 6 gives change of 50 − 6 = 44.00.
                form.ComboBox1.Text = "50"
                Assert.Equal("44.00", form.TextBox2.Text)
                ' Each T2 row must end with 是否付款 set to 是 and 回收, login and 开票 all set to 1.
                Assert.All(Query("select 是否付款,回收,login,开票 from 划价收费 where 票号='T2'").Rows.Cast(Of DataRow),
                           Sub(r) Assert.Equal({"是", 1, 1, 1}, r.ItemArray))
            End Sub)
    End Sub
End Class

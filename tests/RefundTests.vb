Imports 门诊划价收费系统

Public Class RefundTests
    ''' <summary>
    ''' Each item array holds 项目ID, 项目名称, 零售价, 数量 and a batch code, in the order Charged takes them.
    ''' The quantity is 2 here, and the batch matches the one Seed stocks for YP001.
    ''' </summary>
    Private Shared ReadOnly Amoxicillin As Object() = {"YP001", "阿莫西林胶囊", 12.5D, 2, "B01"}
    Private Shared ReadOnly VitaminC As Object() = {"YP002", "维生素C片", 3D, 3, "B02"}

    ''' <summary>
    ''' Seed charges ticket T1 for both items and leaves stock at 98 and 47. A full refund must
    ''' therefore bring it back to 98+2=100 and 47+3=50.
    ''' </summary>
    Private Shared Sub Seed()
        Charged("T1", True, Today, Amoxicillin, VitaminC)
        Stock("YP001", "阿莫西林胶囊", "B01", 98)
        Stock("YP002", "维生素C片", "B02", 47)
    End Sub

    ''' <summary>
    ''' CInt on the scalar relies on Seed giving each 项目ID exactly one 库存明细 row.
    ''' </summary>
    Private Shared Function StockOf(ByVal id As String) As Integer
        Return CInt(Scalar("select 库存数量 from 库存明细 where 项目ID=?", id))
    End Function

    ''' <summary>
    ''' The item name sits in cell 3 of the item grid. First throws when no row matches, so a
    ''' missing item fails the test at this point rather than at a later assert.
    ''' </summary>
    Private Shared Function ItemRow(ByVal form As Formtuipiao, ByVal name As String) As Integer
        Return form.DataGridView3.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(3).Value) = name).Index
    End Function

    <Fact>
    Public Sub WholeTicketRefundPutsStockBack()
        Run(Sub()
                Seed()
                ' Right after the form is shown, T1 is already the current ticket, so the
                ' whole-ticket refund below needs no explicit selection.
                Dim form As Formtuipiao = Shown(App.Formtuipiao)
                Assert.Equal("T1", form.DataGridView2.CurrentRow.Cells(0).Value)
                ' A checked CheckBox1 makes Button2 refund the whole current ticket. With it
                ' unchecked, Button2 refunds only the selected item rows.
                form.CheckBox1.Checked = True
                form.Button2.PerformClick()

                ' Only the confirmation prompt appears. No answer is queued in Answers, and the
                ' refund still goes through, so the default answer is taken as acceptance.
                Assert.Equal({"确认要退款?"}, Messages)
                Dim rows = Query("select 退票,login,数量,退款数量,退款金额,零售价 from 划价收费 where 票号='T1'")
                ' Every line of T1 must be marked refunded with login back at 0, a refund quantity
                ' equal to the sold quantity, and a refund amount of price times quantity, e.g.
                ' 12.5×2=25 and 3×3=9.
                Assert.All(rows.Rows.Cast(Of DataRow), Sub(r)
                                                            Assert.Equal(1, r("退票"))
                                                            Assert.Equal(0, r("login"))
                                                            Assert.Equal(r("数量"), r("退款数量"))
                                                            Assert.Equal(r("零售价") * r("数量"), r("退款金额"))
                                                        End Sub)
                Assert.Equal(100, StockOf("YP001"))
                Assert.Equal(50, StockOf("YP002"))
                ' The fully refunded ticket drops out of the ticket list.
                Assert.Equal(0, form.DataGridView2.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ItemRefundPutsBackTheEditedQuantityAndPrintsTheReceipt()
        Run(Sub()
                Seed()
                Dim form As Formtuipiao = Shown(App.Formtuipiao)
                Dim row As Integer = ItemRow(form, "阿莫西林胶囊")
                ' Column 8 is the editable refund quantity. Entering 1 writes 退款金额 to the table
                ' straight away, before any button is pressed: 1×12.5 shows as 12.50.
                Edit(form.DataGridView3, 8, row, "1")
                Assert.Equal("12.50", form.Label5.Text)
                Assert.Equal(12.5D, Scalar("select 退款金额 from 划价收费 where 项目ID='YP001'"))

                Dim receipt As Integer = -1
                ' OnDialog receives the receipt preview, and its row count shows how many lines
                ' the receipt carries.
                OnDialog = Sub(preview) receipt = DirectCast(preview, Formtuipiaoprint).ReportViewer1.RowCount
                ' In item mode, the selected rows decide what Button2 refunds.
                form.DataGridView3.Rows(row).Selected = True
                form.Button2.PerformClick()

                ' Only the edited quantity goes back, 98+1=99, while the unselected YP002 stays at
                ' 47 and keeps 退票=0.
                Assert.Equal(99, StockOf("YP001"))
                Assert.Equal(47, StockOf("YP002"))
                Assert.Equal(1, Scalar("select 退票 from 划价收费 where 项目ID='YP001'"))
                Assert.Equal(0, Scalar("select 退票 from 划价收费 where 项目ID='YP002'"))
                ' The item-refunded row is left with login=1, unlike the whole-ticket refund,
                ' which resets login to 0.
                Assert.Equal(1, Scalar("select count(*) from 划价收费 where login=1 and 票号='T1' and 项目ID='YP001'"))
                Assert.Equal(1, receipt)

                ' A second item refund on the ticket puts back only its own quantity.
                row = ItemRow(form, "维生素C片")
                Edit(form.DataGridView3, 8, row, "1")
                ' Clearing first keeps the already refunded amoxicillin row out of this second
                ' refund.
                form.DataGridView3.ClearSelection()
                form.DataGridView3.Rows(row).Selected = True
                form.Button2.PerformClick()
                ' Amoxicillin is not refunded twice; only vitamin C moves, 47+1=48.
                Assert.Equal(99, StockOf("YP001"))
                Assert.Equal(48, StockOf("YP002"))

                ' The whole ticket then puts back only what the item refunds left.
                form.CheckBox1.Checked = True
                ' Refunding the whole ticket now adds only the remainders: 99+1=100 and 48+2=50.
                form.Button2.PerformClick()
                Assert.Equal(100, StockOf("YP001"))
                Assert.Equal(50, StockOf("YP002"))
                ' After that, no row may be left unrefunded, with login other than 0, or with a
                ' refund quantity short of the sold quantity.
                Assert.Equal(0L, Scalar("select count(*) from 划价收费 where 退票<>1 or login<>0 or 退款数量<>数量"))
            End Sub)
    End Sub

    <Fact>
    Public Sub WholeTicketRefundTakesOnlyTheCurrentOfSeveralSelectedTickets()
        Run(Sub()
                Seed()
                ' A second charged ticket gives the ticket grid two rows to select.
                Charged("T2", True, Today, VitaminC)
                Dim form As Formtuipiao = Shown(App.Formtuipiao)
                ' All ticket rows are selected, but only the current row's ticket should be
                ' refunded.
                For Each ticket As DataGridViewRow In form.DataGridView2.Rows
                    ticket.Selected = True
                Next
                Dim current As String = form.DataGridView2.CurrentRow.Cells(0).Value
                form.CheckBox1.Checked = True
                form.Button2.PerformClick()

                ' group_concat over the distinct refunded ticket numbers must yield exactly the
                ' current ticket.
                Assert.Equal(current, Scalar("select group_concat(distinct 票号) from 划价收费 where 退票=1"))
                ' No row may end up with both 退票 and login at 0, whichever ticket it belongs to.
                Assert.Equal(0L, Scalar("select count(*) from 划价收费 where 退票=0 and login=0"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RefundAboveTheSoldQuantityIsRefused()
        Run(Sub()
                Seed()
                Dim form As Formtuipiao = Shown(App.Formtuipiao)
                Dim row As Integer = ItemRow(form, "阿莫西林胶囊")
                ' A refund of 3 exceeds the 2 sold, so it is refused with a prompt, the cell
                ' resets to 0, and the table keeps 0.
                Edit(form.DataGridView3, 8, row, "3")

                Assert.Equal({"请重新确认退款数量"}, Messages)
                Assert.Equal(0, form.DataGridView3(8, row).Value)
                Assert.Equal(0, Scalar("select 退款数量 from 划价收费 where 项目ID='YP001'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelChangesNothingInEitherMode()
        Run(Sub()
                Seed()
                Dim form As Formtuipiao = Shown(App.Formtuipiao)
                form.CheckBox1.Checked = True
                ' The queued Cancel answers the next confirmation prompt.
                Answers.Enqueue(DialogResult.Cancel)
                form.Button2.PerformClick()
                ' One sum over the flag, the quantity and the amount checks that all three are
                ' untouched by the cancelled whole-ticket refund.
                Assert.Equal(0, Scalar("select sum(退票)+sum(退款数量)+sum(退款金额) from 划价收费"))
                Assert.Equal(98, StockOf("YP001"))

                ' Back in item mode, an edited quantity alone must not move stock while the
                ' confirmation is cancelled.
                form.CheckBox1.Checked = False
                Edit(form.DataGridView3, 8, ItemRow(form, "阿莫西林胶囊"), "1")
                Answers.Enqueue(DialogResult.Cancel)
                form.Button2.PerformClick()
                Assert.Equal(0, Scalar("select sum(退票) from 划价收费"))
                Assert.Equal(98, StockOf("YP001"))
                Assert.Equal(47, StockOf("YP002"))

                ' OK with no item row selected refunds nothing either.
                form.DataGridView3.ClearSelection()
                ' No answer is queued here, so the prompt is accepted, yet nothing is refunded
                ' because no item row is selected.
                form.Button2.PerformClick()
                Assert.Equal(0, Scalar("select sum(退票) from 划价收费"))
                Assert.Equal(98, StockOf("YP001"))
            End Sub)
    End Sub
End Class

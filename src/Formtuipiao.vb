''' <summary>
''' Refunds charged items recorded in 划价收费 and returns the refunded quantities to the matching stock
''' batches in 库存明细, all over one OLE DB connection that is opened on load and closed when the form
''' closes. Three grids form a drill-down: DataGridView1 lists distinct charge dates with login=1,
''' choosing a date fills DataGridView2 with that day's tickets, and choosing a ticket fills
''' DataGridView3 with its item lines. Editing a line's refund quantity in DataGridView3 writes 退款数量
''' and 退款金额 to the table at once, and the refund button (F3) later reads those stored values back.
''' A refund covers either the whole current ticket or the selected lines and updates stock per
''' batch; in line mode it then either closes out the ticket or shows a summary for printing. The
''' handler ends by reloading the date list, and the query button (F2) reloads that list for the
''' chosen range.
''' </summary>
Public Class Formtuipiao
#Region "注册键盘事件"
    ''' <summary>
    ''' F2 and F3 call the click handlers directly with Nothing arguments, which neither handler
    ''' reads. The function never sets its result, so it returns False and the key is not reported
    ''' as handled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
#End Region
#Region "数据库连接"
    ''' <summary>
    ''' One connection serves every query on this form, including commands that Button2_Click runs
    ''' while a reader on the same connection is still open.
    ''' </summary>
    Dim Conn As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Load joins this with Database and a semicolon to build the connection string.
    ''' </summary>
    Dim Provider As Object = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' The database file is looked for in a database folder under the application's startup folder.
    ''' </summary>
    Dim Database As Object = "Data Source=" & Application.StartupPath & "\database\" & "menzhen.accdb;Jet OLEDB:Database password=<database-password>"
    ''' <summary>
    ''' Sql and Cmd are reassigned by Load, Button1_Click and the reload at the end of
    ''' Button2_Click, and carry nothing from one call to the next.
    ''' </summary>
    Dim Sql As String
    Dim Cmd As New OleDb.OleDbCommand
#End Region
#Region "整体设置函数"
    ''' <summary>
    ''' Closes the connection opened in Load, which every handler uses in between.
    ''' </summary>
    Private Sub Formtuipiao_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Opens the shared connection before anything else, because every query here and in the other
    ''' handlers needs it. It then sets the pickers to the last seven days and loads the date list.
    ''' </summary>
    Private Sub Formtuipiao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Conn = New System.Data.OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        Label5.Text = "0.00"
        Me.DateTimePicker2.Value = Now
        Me.DateTimePicker1.Value = DateAdd("d", -7, Now)
        ' ToShortDateString followed by CDate drops the time of day from both picker values before
        ' they go between # delimiters. Grouping by 日期 returns each date once, newest first.
        Sql = "Select 日期 From 划价收费 where login=1 and  日期 between #" & CDate(Me.DateTimePicker1.Value.ToShortDateString) & "# and  #" & CDate(Me.DateTimePicker2.Value.ToShortDateString) & "# group by 日期 ORDER BY 日期 DESC"
        Cmd = New OleDb.OleDbCommand(Sql, Conn)
        Dim da As New System.Data.OleDb.OleDbDataAdapter()
        da.SelectCommand = Cmd
        ' The adapter loads source table "customers" into the DataSet as "mapcust" and renames 日期
        ' to 收费日期 for the grid header. The grid's DataMember has to use the mapped name.
        Dim Tain As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With Tain.ColumnMappings
            .Add("日期", "收费日期")
        End With
        da.TableMappings.Add(Tain)
        da.Fill(ds, "customers")

        Me.DataGridView1.DataSource = ds
        Me.DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        ' These fallback lists run only when the date list is empty; otherwise DataGridView2 and
        ' DataGridView3 are left to the SelectionChanged handlers below. Rows here are chosen by
        ' 退票=2 alone, with no date or login filter.
        If DataGridView1.RowCount = 0 Then
            Dim Sqlg As String = "Select 票号,姓名 From 划价收费 where 退票=2"
            Dim Cmdg As New OleDb.OleDbCommand(Sqlg, Conn)
            Dim dag As New System.Data.OleDb.OleDbDataAdapter()
            dag.SelectCommand = Cmdg
            Dim Taing As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim dsg As New DataSet
            With Taing.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            dag.TableMappings.Add(Taing)
            dag.Fill(dsg, "customersg")

            Me.DataGridView2.DataSource = dsg
            Me.DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
        ' Runs only when DataGridView2 is also empty after the fallback above.
        If DataGridView2.RowCount = 0 Then
            Dim Sqlgs As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,退款数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Dim Cmdgs As New OleDb.OleDbCommand(Sqlgs, Conn)
            Dim dags As New System.Data.OleDb.OleDbDataAdapter()
            dags.SelectCommand = Cmdgs
            Dim Taings As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
            Dim dsgs As New DataSet
            With Taings.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("退款数量", "退款数量")
                .Add("合计金额", "合计金额")
            End With
            dags.TableMappings.Add(Taings)
            dags.Fill(dsgs, "customerss")

            Me.DataGridView3.DataSource = dsgs
            Me.DataGridView3.DataMember = "mapcusts"
            ' Column indices follow the SELECT order: 0 ID, 1 票号, 2 项目ID, 3 项目名称, 4 规格, 5 单位, 6
            ' 零售价, 7 数量, 8 退款数量, 9 合计金额. Button2_Click and CellEndEdit read cells by these
            ' indices, so changing the column list shifts them.
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Visible = False
            DataGridView3.Columns(3).Width = 140
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Width = 70
            DataGridView3.Columns(8).Width = 80
            DataGridView3.Columns(9).Visible = False

            ' N2 shows the price with two decimals. Columns 1 to 7 are tinted and read-only, and 0
            ' and 9 are hidden, so 退款数量 in column 8 is the only cell a user can edit.
            DataGridView3.Columns(6).DefaultCellStyle.Format = "N2"
            DataGridView3.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(7).DefaultCellStyle.BackColor = Color.Bisque

            DataGridView3.Columns(1).ReadOnly = True
            DataGridView3.Columns(2).ReadOnly = True
            DataGridView3.Columns(3).ReadOnly = True
            DataGridView3.Columns(4).ReadOnly = True
            DataGridView3.Columns(5).ReadOnly = True
            DataGridView3.Columns(6).ReadOnly = True
            DataGridView3.Columns(7).ReadOnly = True
        End If


    End Sub

#End Region
    ''' <summary>
    ''' Row index of the last edited DataGridView3 cell, set by CellEndEdit.
    ''' </summary>
    Dim x1 As Integer
#Region "退款按钮"
    ''' <summary>
    ''' Refund handler, also reached by F3. Both modes take the ticket number from column 0 of
    ''' DataGridView2's current row. Each branch tests CheckBox1 on its own, so one of them runs,
    ''' and the date list is reloaded afterwards either way.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim a As Integer
        Dim x As Integer

        ' Whole-ticket mode. Every row of the current ticket gets login=0 here, which drops it from
        ' the login=1 lists, and 退票=1 with its refund below.
        If Me.CheckBox1.Checked = True Then
            If Me.DataGridView3.RowCount <> 0 Then
                Dim g As MsgBoxResult = MsgBox("确认要退款?", MsgBoxStyle.OkCancel, "退款")
                If g = MsgBoxResult.Ok Then
                    ' A row is flagged only if it is both selected and current, so at most one
                    ' ticket gets login=0 per click.
                    For Each row As DataGridViewRow In Me.DataGridView2.SelectedRows
                        If row.IsNewRow = False And row Is Me.DataGridView2.CurrentRow Then '**更新扣除数据**
                            Dim strTui As String = "update 划价收费 set login=0 where 票号= ?"
                            Dim cmddTui As New OleDb.OleDbCommand(strTui, Conn)
                            cmddTui.Parameters.AddWithValue("?", row.Cells(0).Value & "")
                            cmddTui.ExecuteNonQuery()
                            cmddTui.Dispose()
                        End If

                    Next

                '验证是否还有数据
                Dim Ca As New OleDb.OleDbCommand
                Ca.CommandText = "select count(票号) from 划价收费 where 票号=?"
                Ca.Connection = Conn
                ' From here on only DataGridView2's current row is handled, the one ticket
                ' flagged above even if several were selected.
                Ca.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                ' If the ticket has no rows in the table, the stock and refund updates are
                ' skipped.
                Dim aqj As Double = Ca.ExecuteScalar()
                If aqj > 0 Then

                    ' Reads every line of the ticket whatever its 退票 state. Columns 6 and 7 (退票,
                    ' 退款数量) let the stock update take off what an earlier line refund already
                    ' returned.
                    Dim ss As String = "Select 数量,有效日期,项目ID,批号,零售价,ID,退票,退款数量 From 划价收费 where 票号=?"
                    Dim cdb As New OleDb.OleDbCommand(ss, Conn)
                    cdb.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                    Dim drz As OleDb.OleDbDataReader = cdb.ExecuteReader
                    While drz.Read
                        Dim rq As String = drz(1)
                        Dim sl As Integer = drz(0)
                        Dim xm_ID As String = drz(2)
                        Dim ph As String = drz(3)
                        ' The refund amount covers the whole line: retail price times the full
                        ' charged quantity. For example, 零售价 2.5 and 数量 4 give "10", kept as text
                        ' for the update string.
                        Dim je As String = drz(4) * drz(0)
                        cdb.Dispose()

                        '**更新库存数据**
                        Dim ssrk As String = "Select 库存数量,项目名称 From 库存明细 where 有效日期 like ? and 项目ID=? and 批号=?"
                        Dim cdbo As New OleDb.OleDbCommand(ssrk, Conn)
                        cdbo.Parameters.AddWithValue("?", rq)
                        cdbo.Parameters.AddWithValue("?", xm_ID)
                        cdbo.Parameters.AddWithValue("?", ph)
                        ' Every stock row that matches the line's expiry date, item and batch is
                        ' updated. If none matches, no batch gets the quantity back, but the line
                        ' is still marked refunded below.
                        Dim drzo As OleDb.OleDbDataReader = cdbo.ExecuteReader
                        While drzo.Read

                            Dim s As Integer = drzo(0)
                            ' The returned quantity goes back into the batch matching 有效日期, 项目ID
                            ' and 批号 together. For example, stock 20 plus 3 returned is written as
                            ' '23'. A row refunded earlier by item (退票=1) already put back its 退款数量.
                            Dim knk As String = "update 库存明细 set 库存数量='" & (s + sl - If(drz(6) = 1, drz(7), 0)) & "'  where 有效日期 like ? and 批号=? and 项目ID=?"
                            Dim cmdk As New OleDb.OleDbCommand(knk, Conn)
                            cmdk.Parameters.AddWithValue("?", rq)
                            cmdk.Parameters.AddWithValue("?", ph)
                            cmdk.Parameters.AddWithValue("?", xm_ID)
                            cmdk.ExecuteNonQuery()
                            cmdk.Dispose()
                        End While
                        drzo.Close()
                        '**更新划价数据**
                        Dim str As String = "update 划价收费 set 退票=1,退款数量='" & sl & "',退款金额='" & je & "'" & "  where ID=val(?)" & " and 票号=?"
                        Dim cmdd As New OleDb.OleDbCommand(str, Conn)
                        cmdd.Parameters.AddWithValue("?", drz(5) & "")
                        cmdd.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                        cmdd.ExecuteNonQuery()
                        cmdd.Dispose()
                    End While
                    drz.Close()

                End If
                End If
            End If
        End If

        ' Adds up the displayed 退款数量 of every DataGridView3 row, converting each to Integer;
        ' values 0, 2 and 1 give 3. This runs in both modes, but only the line-refund branch below
        ' uses it.
        For a = 0 To DataGridView3.RowCount - 1 Step 1
            x += DataGridView3.Item(8, a).Value
        Next
        If Me.CheckBox1.Checked = False Then
            ' Asks for confirmation only when lines are shown and their refund quantities total
            ' more than zero. Otherwise nothing changes and only the reload runs.
            If Me.DataGridView3.RowCount <> 0 And x <> 0 Then
                Dim f As MsgBoxResult = MsgBox("确认要退款?", MsgBoxStyle.OkCancel, "退款")
                If f = MsgBoxResult.Ok Then
                    ' Each selected, non-new line of DataGridView3 gets 退票=1 within the current
                    ' ticket, matched by the hidden ID in column 0.
                    For Each row As DataGridViewRow In Me.DataGridView3.SelectedRows
                        If row.IsNewRow = False Then
                            Dim strt As String = "update 划价收费 set 退票=1 where  票号=? and ID=val(?)"
                            Dim cmdtui As New OleDb.OleDbCommand(strt, Conn)
                            cmdtui.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                            cmdtui.Parameters.AddWithValue("?", row.Cells(0).Value & "")
                            cmdtui.ExecuteNonQuery()
                            cmdtui.Dispose()
                        End If
                    Next


                '验证是否还有数据
                Dim Ca As New OleDb.OleDbCommand
                Ca.CommandText = "select count(票号) from 划价收费 where 票号=?"
                Ca.Connection = Conn
                Ca.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                Dim aqj As Double = Ca.ExecuteScalar()

                If aqj > 0 Then
                    ' Reads 退款数量 as stored in the table, which CellEndEdit writes on each cell
                    ' edit. Every row of the ticket is read, but only the rows selected for this
                    ' refund add their 退款数量 to stock; the others, refunded earlier or not at all,
                    ' add 0.
                    Dim stt As String = "Select 退款数量,有效日期,项目ID,批号,零售价,ID From 划价收费 where 票号=?"
                    Dim cmds As New OleDb.OleDbCommand(stt, Conn)
                    cmds.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                    Dim drz As OleDb.OleDbDataReader = cmds.ExecuteReader
                    While drz.Read
                        Dim rq As String = drz(1) & ""
                        Dim sl As Integer = If(DataGridView3.SelectedRows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells(0).Value & "" = drz(5) & ""), Val(drz(0) & ""), 0)
                        Dim xm_ID As String = drz(2) & ""
                        Dim ph As String = drz(3) & ""
                        ' Written to 退款金额 for every line of the ticket, selected or not: price
                        ' times the stored 退款数量. For example, 2.5 × 2 gives "5".
                        Dim je As String = drz(4) * drz(0)
                        cmds.Dispose()

                        '**更新库存**
                        Dim ssr As String = "Select 库存数量,项目名称 From 库存明细 where 有效日期 like ? and 项目ID=? and 批号=?"
                        Dim cdbs As New OleDb.OleDbCommand(ssr, Conn)
                        cdbs.Parameters.AddWithValue("?", rq)
                        cdbs.Parameters.AddWithValue("?", xm_ID)
                        cdbs.Parameters.AddWithValue("?", ph)
                        Dim drzs As OleDb.OleDbDataReader = cdbs.ExecuteReader
                        While drzs.Read
                            Dim sq As Integer = drzs(0)
                            ' Adds only sl, so stock stays the same for a line that is read but
                            ' not selected this time.
                            Dim sqlkc As String = "update 库存明细 set 库存数量='" & (sq + sl) & "'  where 有效日期 like ? and 批号=? and 项目ID=?"
                            Dim cmdkc As New OleDb.OleDbCommand(sqlkc, Conn)
                            cmdkc.Parameters.AddWithValue("?", rq)
                            cmdkc.Parameters.AddWithValue("?", ph)
                            cmdkc.Parameters.AddWithValue("?", xm_ID)
                            cmdkc.ExecuteNonQuery()
                            cmdkc.Dispose()
                        End While
                        drzs.Close()
                        '**更新数据**
                        Dim stb As String = "update 划价收费 set 退款金额='" & je & "'  where ID=val(?) and 票号=?"
                        Dim cmdb As New OleDb.OleDbCommand(stb, Conn)
                        cmdb.Parameters.AddWithValue("?", drz(5) & "")
                        cmdb.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")

                        cmdb.ExecuteNonQuery()
                        cmdb.Dispose()

                    End While
                    drz.Close()
                End If

                Dim Cb As New OleDb.OleDbCommand
                ' Counts the ticket's rows now flagged 退票=1, including those refunded by earlier
                ' clicks.
                Cb.CommandText = "select count(票号) from 划价收费 where 退票=1 and 票号=?"
                Cb.Connection = Conn
                Cb.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                Dim z As Double = Cb.ExecuteScalar

                ' With no row flagged 退票=1 there is nothing to sum or print.
                If z > 0 Then
                    Dim stq As String = "Select sum(退款金额),sum(合计金额) From 划价收费 where 退票=1 and  票号=?"
                    Dim cmdc As New OleDb.OleDbCommand(stq, Conn)
                    cmdc.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                    Dim drx As OleDb.OleDbDataReader = cmdc.ExecuteReader
                    While drx.Read
                        ' Column 0 is the refunded total and column 1 the charged total of the
                        ' flagged rows. Both are converted to Integer before they are compared, so
                        ' fractional amounts are rounded first.
                        Dim yetk As Integer = drx(0)
                        Dim tkje As Integer = drx(1)
                        cmdc.Dispose()
                        ' A refund below the charge means a partial refund, and the ticket summary
                        ' is shown for printing; for example, charged 30 and refunded 12. Equal
                        ' sums, such as 30 and 30, close out the ticket instead.
                        If tkje - yetk <> 0 Then
                            ' Returns one summary row per distinct name, department, date, item
                            ' type, cashier and ticket. Charged and refunded amounts are summed
                            ' over all the ticket's lines, not just the flagged ones.
                            Dim sqlg1 As String = "select 姓名,科室,日期,sum(合计金额) as 合计金额,项目类型,sum(退款金额) as 退款金额,收费员,票号 from 划价收费 where 票号=? group by 姓名,科室,日期,项目类型,收费员,票号"
                            Dim cmdg1 As New OleDb.OleDbCommand(sqlg1, Conn)
                            cmdg1.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                            Dim dag1 As New System.Data.OleDb.OleDbDataAdapter()
                            dag1.SelectCommand = cmdg1
                            Dim Taing1 As New System.Data.Common.DataTableMapping("customersg1", "mapcustg1")
                            Dim dsg1 As New DataSet
                            With Taing1.ColumnMappings
                                .Add("姓名", "姓名")
                                .Add("科室", "科室")
                                .Add("日期", "日期")
                                .Add("合计金额", "合计金额")

                                .Add("项目类型", "项目类型")
                                .Add("退款金额", "退款金额")
                                .Add("收费员", "收费员")
                                .Add("票号", "票号")
                            End With
                            dag1.TableMappings.Add(Taing1)
                            dag1.Fill(dsg1, "customersg1")

                            ' The summary is bound to BindingSource1 and DataGridView4 before the
                            ' modal print dialog opens. ShowDialog blocks this loop until the
                            ' dialog closes.
                            BindingSource1.DataSource = dsg1
                            BindingSource1.DataMember = "mapcustg1"
                            Me.DataGridView4.DataSource = BindingSource1
                            Formtuipiaoprint.ShowDialog()
                        Else

                            ' Sets 退票=1 and login=0 on every row of the ticket, flagged or not, so
                            ' the ticket drops out of the login=1 lists.
                            Dim updateg As String = "update 划价收费 set 退票=1,login=0 where 票号= ?"
                            Dim cmdddt As New OleDb.OleDbCommand(updateg, Conn)
                            cmdddt.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
                            cmdddt.ExecuteNonQuery()
                            cmdddt.Dispose()
                        End If
                    End While
                    drx.Close()
                End If
                End If
            End If
        End If

        '**界面控件刷新**
        Sql = "Select 日期 From 划价收费 where login=1 and  日期 between #" & CDate(Me.DateTimePicker1.Value.ToShortDateString) & "# and  #" & CDate(Me.DateTimePicker2.Value.ToShortDateString) & "# group by 日期 ORDER BY 日期 DESC"
        ' Same reload as Load, using the current picker range without resetting it. The empty-list
        ' fallbacks below behave as they do in Load.
        Cmd = New OleDb.OleDbCommand(Sql, Conn)
        Dim da As New System.Data.OleDb.OleDbDataAdapter()
        da.SelectCommand = Cmd
        Dim Tain As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With Tain.ColumnMappings
            .Add("日期", "收费日期")
        End With
        da.TableMappings.Add(Tain)
        da.Fill(ds, "customers")

        Me.DataGridView1.DataSource = ds
        Me.DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        If DataGridView1.RowCount = 0 Then
            Dim Sqlg As String = "Select 票号,姓名 From 划价收费 where 退票=2"
            Dim Cmdg As New OleDb.OleDbCommand(Sqlg, Conn)
            Dim dag As New System.Data.OleDb.OleDbDataAdapter()
            dag.SelectCommand = Cmdg
            Dim Taing As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim dsg As New DataSet
            With Taing.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            dag.TableMappings.Add(Taing)
            dag.Fill(dsg, "customersg")

            Me.DataGridView2.DataSource = dsg
            Me.DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
        If DataGridView2.RowCount = 0 Then
            Dim Sqlgs As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,退款数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Dim Cmdgs As New OleDb.OleDbCommand(Sqlgs, Conn)
            Dim dags As New System.Data.OleDb.OleDbDataAdapter()
            dags.SelectCommand = Cmdgs
            Dim Taings As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
            Dim dsgs As New DataSet
            With Taings.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("退款数量", "退款数量")
                .Add("合计金额", "合计金额")
            End With
            dags.TableMappings.Add(Taings)
            dags.Fill(dsgs, "customerss")

            Me.DataGridView3.DataSource = dsgs
            Me.DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Visible = False
            DataGridView3.Columns(3).Width = 140
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Width = 70
            DataGridView3.Columns(8).Width = 80
            DataGridView3.Columns(9).Visible = False

            DataGridView3.Columns(6).DefaultCellStyle.Format = "N2"
            DataGridView3.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(7).DefaultCellStyle.BackColor = Color.Bisque

            DataGridView3.Columns(1).ReadOnly = True
            DataGridView3.Columns(2).ReadOnly = True
            DataGridView3.Columns(3).ReadOnly = True
            DataGridView3.Columns(4).ReadOnly = True
            DataGridView3.Columns(5).ReadOnly = True
            DataGridView3.Columns(6).ReadOnly = True
            DataGridView3.Columns(7).ReadOnly = True
        End If


    End Sub
#End Region
#Region "查询按钮"
    ''' <summary>
    ''' Query handler, also reached by F2. It chooses the date-list query by comparing the two
    ''' picker dates after dropping their time of day.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' One of the three branches below always replaces this default.
        Dim Sql As String = "Select 日期 From 划价收费 ORDER BY 日期 DESC"
        ' When both pickers fall on the same day (09:00 and 17:30, say), 日期 is matched with LIKE
        ' against that date's text followed by %.
        If CDate(Me.DateTimePicker1.Value.ToShortDateString) = CDate(Me.DateTimePicker2.Value.ToShortDateString) Then

            Sql = "Select 日期 From 划价收费 where login=1 and 日期 like '" & CDate(Me.DateTimePicker1.Value.ToShortDateString) & "%'  group by 日期  ORDER BY  日期 DESC"


        ElseIf CDate(Me.DateTimePicker1.Value.ToShortDateString) < CDate(Me.DateTimePicker2.Value.ToShortDateString) Then
            ' When the start is before the end, a between range on the two days is used, as in
            ' Load.
            Sql = "Select 日期 From 划价收费 where login=1 and  日期 between #" & CDate(Me.DateTimePicker1.Value.ToShortDateString) & "# and #" & CDate(Me.DateTimePicker2.Value.ToShortDateString) & "#  group by 日期 ORDER BY  日期 DESC"
        Else
            ' When the start is after the end, the query falls back to every row with 退票=2, with
            ' no grouping and no login filter.
            Sql = "Select 日期 From 划价收费 where 退票=2"
        End If


        Cmd = New OleDb.OleDbCommand(Sql, Conn)
        Dim da As New System.Data.OleDb.OleDbDataAdapter()
        da.SelectCommand = Cmd
        Dim Tain As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With Tain.ColumnMappings
            .Add("日期", "收费日期")
        End With
        da.TableMappings.Add(Tain)
        da.Fill(ds, "customers")

        Me.DataGridView1.DataSource = ds
        Me.DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        ' Same empty-list fallbacks as Load, based on the result just bound.
        If DataGridView1.RowCount = 0 Then
            Dim Sqlg As String = "Select 票号,姓名 From 划价收费 where 退票=2"
            Dim Cmdg As New OleDb.OleDbCommand(Sqlg, Conn)
            Dim dag As New System.Data.OleDb.OleDbDataAdapter()
            dag.SelectCommand = Cmdg
            Dim Taing As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim dsg As New DataSet
            With Taing.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            dag.TableMappings.Add(Taing)
            dag.Fill(dsg, "customersg")

            Me.DataGridView2.DataSource = dsg
            Me.DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
        If DataGridView2.RowCount = 0 Then
            Dim Sqlgs As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,退款数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Dim Cmdgs As New OleDb.OleDbCommand(Sqlgs, Conn)
            Dim dags As New System.Data.OleDb.OleDbDataAdapter()
            dags.SelectCommand = Cmdgs
            Dim Taings As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
            Dim dsgs As New DataSet
            With Taings.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("退款数量", "退款数量")
                .Add("合计金额", "合计金额")
            End With
            dags.TableMappings.Add(Taings)
            dags.Fill(dsgs, "customerss")

            Me.DataGridView3.DataSource = dsgs
            Me.DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Visible = False
            DataGridView3.Columns(3).Width = 140
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Width = 70
            DataGridView3.Columns(8).Width = 80
            DataGridView3.Columns(9).Visible = False

            DataGridView3.Columns(6).DefaultCellStyle.Format = "N2"
            DataGridView3.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(7).DefaultCellStyle.BackColor = Color.Bisque

            DataGridView3.Columns(1).ReadOnly = True
            DataGridView3.Columns(2).ReadOnly = True
            DataGridView3.Columns(3).ReadOnly = True
            DataGridView3.Columns(4).ReadOnly = True
            DataGridView3.Columns(5).ReadOnly = True
            DataGridView3.Columns(6).ReadOnly = True
            DataGridView3.Columns(7).ReadOnly = True
        End If
        ' The pickers go back to the last seven days after every query, so they no longer show the
        ' range that was just queried.
        Me.DateTimePicker2.Value = Now
        Me.DateTimePicker1.Value = DateAdd("d", -7, Now)

    End Sub
#End Region
#Region "取消按钮"
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()

    End Sub
#End Region
#Region "数据行号"
    ''' <summary>
    ''' Draws a 1-based row number (row index 0 shows "1") in the grid's font and current UI
    ''' culture, 10 pixels right and 4 down from the row's top-left corner.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush = Brushes.Black
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
        sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' Same row numbering for DataGridView2.
    ''' </summary>
    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Dim brush = Brushes.Black
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
        sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' Runs when an edit in DataGridView3 ends; since only 退款数量 can be edited, that is the value
    ''' checked here. It is checked against the charged quantity and saved, with its amount,
    ''' straight to 划价收费 by the row's ID, before any refund is confirmed.
    ''' </summary>
    Private Sub DataGridView3_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView3.CellEndEdit

        x1 = Me.DataGridView3.CurrentCell.RowIndex
        Dim tsl As Integer = Me.DataGridView3.Item(8, x1).Value
        ' The refund amount is the refund quantity times the retail price; for example, 3 × 2.50
        ' gives 7.5, shown in Label5 as "7.50".
        Dim tje As String = Me.DataGridView3.Item(8, x1).Value * Me.DataGridView3.Item(6, x1).Value
        Me.Label5.Text = Format(CDec(tje), "0.00")
        Dim id As Double
        id = DataGridView3.Item(0, x1).Value
        ' A quantity above the charged 数量 (6 against 5, say) is rejected. The cell and Label5 are
        ' reset, and the row's stored values are cleared to 0 below.
        If Me.DataGridView3.Item(8, x1).Value > Me.DataGridView3.Item(7, x1).Value Then
            MsgBox("请重新确认退款数量", MsgBoxStyle.OkOnly, "操作提示")
            Me.DataGridView3.Item(8, x1).Value = 0
            tsl = 0
            Me.Label5.Text = "0.00"
        End If
        ' Non-zero values are saved as text with a trailing space, and val() turns the quoted ID
        ' back into a number for the match.
        If tsl <> 0 Then
            Dim sqlSave As String = "update 划价收费 set [退款数量]='" & tsl & " ', [退款金额]='" & tje & " ' where ID=val('" & id & "')"
            Dim cmdSave As New OleDb.OleDbCommand(sqlSave, Conn)
            cmdSave.ExecuteNonQuery()
            cmdSave.Dispose()

        ElseIf tsl = 0 Then
            ' A zero quantity, whether entered or set by the rejection above, clears both stored
            ' refund fields for the row.
            Dim sqlClear As String = "update 划价收费 set [退款数量]=0,[退款金额]=0 where ID=val('" & id & "')"
            Dim cmdClear As New OleDb.OleDbCommand(sqlClear, Conn)
            cmdClear.ExecuteNonQuery()
            cmdClear.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Same row numbering for DataGridView3.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView3.RowPostPaint
        Dim brush = Brushes.Black
        e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), _
        sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

#End Region

    ''' <summary>
    ''' With no current row, for example while the grid is being rebound, nothing is queried.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If Me.DataGridView1.CurrentRow Is Nothing Then

        Else

            ' The date cell's text is compared with LIKE and no wildcards. Grouping returns each
            ' ticket and name once, even though a ticket has one row per item.
            Dim Sqlg As String = "Select 票号,姓名 From 划价收费 where login=1 and 日期 like ? group by 日期,票号,姓名  ORDER BY  日期 DESC"
            Dim Cmdg As New OleDb.OleDbCommand(Sqlg, Conn)
            Cmdg.Parameters.AddWithValue("?", Me.DataGridView1.CurrentRow.Cells(0).Value & "")
            Dim dag As New System.Data.OleDb.OleDbDataAdapter()
            dag.SelectCommand = Cmdg
            Dim Taing As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim dsg As New DataSet
            With Taing.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            dag.TableMappings.Add(Taing)
            dag.Fill(dsg, "customersg")

            ' Column 0 holds the ticket number under the header 收费票号, and Button2_Click and the
            ' handler below read it by that index.
            Me.DataGridView2.DataSource = dsg
            Me.DataGridView2.DataMember = "mapcustg"
            Me.DataGridView2.Columns(0).Width = 100
            Me.DataGridView2.Columns(1).Width = 80


        End If
    End Sub

    ''' <summary>
    ''' Choosing a ticket loads its login=1 item lines into DataGridView3, newest ID first.
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged

        If Me.DataGridView2.CurrentRow Is Nothing Then

        Else
            ' A ticket closed out by the refund (login=0) returns no lines here.
            Dim Sqlgs As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,退款数量,合计金额 From 划价收费 where login=1 and 票号=? ORDER BY ID DESC"
            Dim Cmdgs As New OleDb.OleDbCommand(Sqlgs, Conn)
            Cmdgs.Parameters.AddWithValue("?", Me.DataGridView2.CurrentRow.Cells(0).Value & "")
            Dim dags As New System.Data.OleDb.OleDbDataAdapter()
            dags.SelectCommand = Cmdgs
            Dim Taings As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
            Dim dsgs As New DataSet
            With Taings.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("退款数量", "退款数量")
                .Add("合计金额", "合计金额")
            End With
            dags.TableMappings.Add(Taings)
            dags.Fill(dsgs, "customerss")

            ' Uses the same layout as Load, so the index-based reads in Button2_Click and
            ' CellEndEdit still line up.
            Me.DataGridView3.DataSource = dsgs
            Me.DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Visible = False
            DataGridView3.Columns(3).Width = 140
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Width = 70
            DataGridView3.Columns(8).Width = 80
            DataGridView3.Columns(9).Visible = False


            DataGridView3.Columns(6).DefaultCellStyle.Format = "N2"
            DataGridView3.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
            DataGridView3.Columns(7).DefaultCellStyle.BackColor = Color.Bisque

            DataGridView3.Columns(1).ReadOnly = True
            DataGridView3.Columns(2).ReadOnly = True
            DataGridView3.Columns(3).ReadOnly = True
            DataGridView3.Columns(4).ReadOnly = True
            DataGridView3.Columns(5).ReadOnly = True
            DataGridView3.Columns(6).ReadOnly = True
            DataGridView3.Columns(7).ReadOnly = True
        End If
    End Sub

End Class

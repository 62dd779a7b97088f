' A receipt-reprint dialog that drills down from charge dates to receipts to item lines.
' DataGridView1 lists distinct 日期 values with login=1 in a date range. Picking a date fills
' DataGridView2 with that day's receipts, and picking a receipt fills DataGridView3 with its
' items. Button2 (or F3) raises the receipt's 打印次数, loads a summary into BindingSource1 and
' DataGridView4, then opens Formfapiaohudaprint modally. Every query shares one OleDbConnection,
' which is opened in Load and closed in FormClosed, so no handler can run before Load has
' finished.
Imports System.Web
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Drawing.Printing

Public Class Formfapiaobuda
    ''' <summary>
    ''' The shared connection for every query and update on this form; Load creates and opens it and
    ''' FormClosed closes it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' Joined to Provider with ";" in Load; the database file is looked up under a database folder
    ''' beside the executable.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Sql As String
    ''' <summary>
    ''' Reused by Load and Button1 for the date-list query; the other handlers build their own local
    ''' commands.
    ''' </summary>
    Dim Cmd As New OleDbCommand
    Private Sub Formfapiaobuda_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
    Private Sub Formfapiaobuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before the grids are bound, because binding can fire the SelectionChanged
        ' handlers, which query through Conn.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        DateTimePicker2.Value = Now
        ' The default range is the last seven days; if today is the 10th, the range starts on the
        ' 3rd.
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        ' ToShortDateString followed by CDate drops the time of day, so both # literals fall at
        ' midnight of their dates.
        Sql = "Select 日期 From 划价收费 where login=1 and  日期 between #" & CDate(DateTimePicker1.Value.ToShortDateString) & "# and  #" & CDate(DateTimePicker2.Value.ToShortDateString) & "# group by 日期 ORDER BY 日期 DESC"
        Cmd = New OleDbCommand(Sql, Conn)
        Dim adapter As New OleDbDataAdapter
        adapter.SelectCommand = Cmd
        ' The adapter fills source table "customers" but stores it as "mapcust" with 日期 renamed to
        ' 收费日期, so DataMember has to use the mapped name.
        Dim tpd1 As New DataTableMapping("customers", "mapcust")
        Dim ds1 As New DataSet
        With tpd1.ColumnMappings
            .Add("日期", "收费日期")
        End With
        adapter.TableMappings.Add(tpd1)
        adapter.Fill(ds1, "customers")
        DataGridView1.DataSource = ds1
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        ' With no dates in range, DataGridView2 is filled from rows where 退票=2 instead of a date's
        ' receipts.
        If DataGridView1.RowCount = 0 Then
            Dim Sql2g As String = "Select 票号,姓名 From 划价收费 where 退票=2"
            Dim Cmd2g As New OleDbCommand(Sql2g, Conn)
            Dim adaptergg As New OleDbDataAdapter
            adaptergg.SelectCommand = Cmd2g
            Dim tpd2g As New DataTableMapping("customersg", "mapcustg")
            Dim ds2g As New DataSet
            With tpd2g.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            adaptergg.TableMappings.Add(tpd2g)
            adaptergg.Fill(ds2g, "customersg")
            DataGridView2.DataSource = ds2g
            DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
        ' This tests whatever DataGridView2 now holds, whether it was filled by the block above or
        ' by DataGridView1_SelectionChanged during binding; only if it is empty does DataGridView3
        ' take the 退票=2 item rows.
        If DataGridView2.RowCount = 0 Then
            Dim Sql2s As String = "Select 项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Dim Cmd2s As New OleDbCommand(Sql2s, Conn)
            Dim adapterss As New OleDbDataAdapter
            adapterss.SelectCommand = Cmd2s
            Dim tpd2s As New DataTableMapping("customerss", "mapcusts")
            Dim ds2s As New DataSet
            With tpd2s.ColumnMappings
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            adapterss.TableMappings.Add(tpd2s)
            adapterss.Fill(ds2s, "customerss")
            DataGridView3.DataSource = ds2s
            DataGridView3.DataMember = "mapcusts"
            ' Column 0 (项目ID) and column 6 (合计金额) stay in the data but are hidden; column 4 (零售价)
            ' shows two decimals, so 12.5 appears as 12.50.
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Width = 140
            DataGridView3.Columns(2).Width = 70
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Visible = False
            DataGridView3.Columns(4).DefaultCellStyle.Format = "N2"
        End If
    End Sub
    ''' <summary>
    ''' Keyboard shortcuts: F2 re-runs the date query, F3 reprints the selected receipt, and Esc
    ''' closes the form; the handlers ignore sender and e, so passing Nothing is enough.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the date list from the two pickers and then applies the same empty-grid fallbacks
    ''' as Load.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Sql1 As String = "Select 日期 From 划价收费"
        ' When both pickers show the same day, the date is matched as a text prefix with LIKE
        ' 'date%' rather than with a range.
        If CDate(DateTimePicker1.Value.ToShortDateString) = CDate(DateTimePicker2.Value.ToShortDateString) Then
            Sql1 = Sql1 & " where login=1 and 日期 like '" & CDate(DateTimePicker1.Value.ToShortDateString) & "%' " & " group by 日期  ORDER BY  日期 DESC"
        Else
            If CDate(DateTimePicker1.Value.ToShortDateString) < CDate(DateTimePicker2.Value.ToShortDateString) Then
                Sql1 = Sql1 & " where login=1 and  日期 between #" & CDate(DateTimePicker1.Value.ToShortDateString) & "# and #" & CDate(DateTimePicker2.Value.ToShortDateString) & "#  group by 日期 ORDER BY  日期 DESC"
            Else
                ' A start date later than the end date gives no range; the query lists the 日期 of
                ' rows where 退票=2, without the login filter or grouping.
                Sql1 = "Select 日期 From 划价收费 where 退票=2"
            End If
        End If
        Cmd = New OleDbCommand(Sql1, Conn)
        Dim adapter1 As New OleDbDataAdapter
        adapter1.SelectCommand = Cmd
        Dim tpd1 As New DataTableMapping("customers", "mapcust")
        Dim ds1 As New DataSet
        With tpd1.ColumnMappings
            .Add("日期", "收费日期")
        End With
        adapter1.TableMappings.Add(tpd1)
        adapter1.Fill(ds1, "customers")
        DataGridView1.DataSource = ds1
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        If DataGridView1.RowCount = 0 Then
            Dim Sql2g As String = "Select 票号,姓名 From 划价收费 where 退票=2"
            Dim Cmd2g As New OleDbCommand(Sql2g, Conn)
            Dim adaptergg As New OleDbDataAdapter
            adaptergg.SelectCommand = Cmd2g
            Dim tpd2g As New DataTableMapping("customersg", "mapcustg")
            Dim ds2g As New DataSet
            With tpd2g.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            adaptergg.TableMappings.Add(tpd2g)
            adaptergg.Fill(ds2g, "customersg")
            DataGridView2.DataSource = ds2g
            DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
        If DataGridView2.RowCount = 0 Then
            Dim Sql2s As String = "Select 项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Dim Cmd2s As New OleDbCommand(Sql2s, Conn)
            Dim adapterss As New OleDbDataAdapter
            adapterss.SelectCommand = Cmd2s
            Dim tpd2s As New DataTableMapping("customerss", "mapcusts")
            Dim ds2s As New DataSet
            With tpd2s.ColumnMappings
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            adapterss.TableMappings.Add(tpd2s)
            adapterss.Fill(ds2s, "customerss")
            DataGridView3.DataSource = ds2s
            DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Width = 140
            DataGridView3.Columns(2).Width = 70
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Visible = False
            DataGridView3.Columns(4).DefaultCellStyle.Format = "N2"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Does nothing while DataGridView2 is empty; column 0 of its current row holds the 票号 used
        ' by every query below.
        If DataGridView2.RowCount <> 0 Then
            ' OleDb binds ? placeholders by position and ignores parameter names, so the
            ' AddWithValue calls must follow the order of the ? marks.
            Dim Sql2radd As String = "Select last(打印次数) From 划价收费 where 票号=?"
            Dim Cmd2radd As New OleDbCommand(Sql2radd, Conn)
            Cmd2radd.Parameters.AddWithValue("@票号", DataGridView2.CurrentRow.Cells(0).Value)
            Dim dr2radd As OleDbDataReader = Cmd2radd.ExecuteReader()
            Dim str2add As String
            While dr2radd.Read()
                str2add = dr2radd.Item(0)
                ' Every row of the receipt gets the last stored 打印次数 plus one; a last value of 2
                ' sets all of the receipt's rows to 3.
                Dim Sql2Gcmdupdate As String = "update 划价收费 set [打印次数]=?+1  where 票号=?"
                Dim Cmd2Gcmdupdate As New OleDbCommand(Sql2Gcmdupdate, Conn)
                Cmd2Gcmdupdate.Parameters.AddWithValue("@打印次数", str2add)
                Cmd2Gcmdupdate.Parameters.AddWithValue("@票号", DataGridView2.CurrentRow.Cells(0).Value)
                Cmd2Gcmdupdate.ExecuteNonQuery()
                Cmd2Gcmdupdate.Dispose()
            End While
            dr2radd.Close()

            ' Rows of the receipt that share every grouped column collapse into one row with 合计金额
            ' and 退款金额 summed; this query runs after the update, so it sees the raised 打印次数.
            Dim Sql2G As String = "select 姓名,科室,日期,sum(合计金额) as 合计金额,项目类型,打印次数,sum(退款金额) as 退款金额,收费员,票号 from 划价收费 where 票号=? group by 姓名,科室,日期,项目类型,打印次数,收费员,票号"
            Dim Cmd2G As New OleDbCommand(Sql2G, Conn)
            Cmd2G.Parameters.AddWithValue("@票号", DataGridView2.CurrentRow.Cells(0).Value)
            Dim adapter2G As New OleDbDataAdapter
            adapter2G.SelectCommand = Cmd2G
            Dim tpd2G As New DataTableMapping("customersg1", "mapcustg1")
            Dim ds2G As New DataSet
            With tpd2G.ColumnMappings
                .Add("姓名", "姓名")
                .Add("科室", "科室")
                .Add("日期", "日期")
                .Add("合计金额", "合计金额")
                .Add("项目类型", "项目类型")
                .Add("打印次数", "打印次数")
                .Add("退款金额", "退款金额")
                .Add("收费员", "收费员")
                .Add("票号", "票号")
            End With
            adapter2G.TableMappings.Add(tpd2G)
            adapter2G.Fill(ds2G, "customersg1")
            BindingSource1.DataSource = ds2G
            BindingSource1.DataMember = "mapcustg1"
            ' DataGridView4 is bound through BindingSource1 before the print dialog opens, so the
            ' dialog opens with the summary already loaded.
            DataGridView4.DataSource = BindingSource1
            Formfapiaohudaprint.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Draws a 1-based row number near the row's left edge (10 px in, 4 px down) in the grid's own
    ''' font, taken from the late-bound sender; RowIndex 0 prints "1". The next two handlers do the
    ''' same for DataGridView2 and DataGridView3.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As Object = System.Drawing.Brushes.Black
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Dim b As Object = System.Drawing.Brushes.Black
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub DataGridView3_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView3.RowPostPaint
        Dim b As Object = System.Drawing.Brushes.Black
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' Loads the receipts for the selected date; grouping by 票号 and 姓名 leaves one row per receipt.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.CurrentRow IsNot Nothing Then
            ' The LIKE pattern holds no wildcard, so only 日期 values whose text equals the selected
            ' cell's text match.
            Dim Sql2g As String = "Select 票号,姓名 From 划价收费 where login=1  and 日期 like  '" & DataGridView1.CurrentRow.Cells(0).Value & "' group by 票号,姓名"
            Dim Cmd2g As New OleDbCommand(Sql2g, Conn)
            Dim adaptergg As New OleDbDataAdapter
            adaptergg.SelectCommand = Cmd2g
            Dim tpd2g As New DataTableMapping("customersg", "mapcustg")
            Dim ds2g As New DataSet
            With tpd2g.ColumnMappings
                .Add("票号", "收费票号")
                .Add("姓名", "姓名")
            End With
            adaptergg.TableMappings.Add(tpd2g)
            adaptergg.Fill(ds2g, "customersg")
            ' Rebinding DataGridView2 can fire its SelectionChanged, which in turn refreshes
            ' DataGridView3 for the new current receipt.
            DataGridView2.DataSource = ds2g
            DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Width = 100
            DataGridView2.Columns(1).Width = 80
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected receipt's item lines for DataGridView3, reading 票号 from column 0 (shown
    ''' as 收费票号).
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged
        If DataGridView2.CurrentRow IsNot Nothing Then
            ' Quantity and amount are shown net of refunds; 数量 5 with 退款数量 2 shows as 3.
            Dim Sql2s As String = "Select 项目ID,项目名称,规格,单位,零售价,(数量-退款数量) as 数量,(合计金额-退款金额) as 合计金额 From 划价收费 where login=1 and 票号=?"
            Dim Cmd2s As New OleDbCommand(Sql2s, Conn)
            Cmd2s.Parameters.AddWithValue("@票号", DataGridView2.CurrentRow.Cells(0).Value)
            Dim adapterss As New OleDbDataAdapter
            adapterss.SelectCommand = Cmd2s
            Dim tpd2s As New DataTableMapping("customerss", "mapcusts")
            Dim ds2s As New DataSet
            With tpd2s.ColumnMappings
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            adapterss.TableMappings.Add(tpd2s)
            adapterss.Fill(ds2s, "customerss")
            DataGridView3.DataSource = ds2s
            DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Width = 140
            DataGridView3.Columns(2).Width = 70
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Visible = False
            DataGridView3.Columns(4).DefaultCellStyle.Format = "N2"
        End If
    End Sub

End Class

' Lists charge tickets from the 划价收费 table of a local Access database, shows the items of the
' selected ticket, works out change for cash tendered, and marks a ticket paid before opening a
' print dialog for it. One OleDbConnection, opened in Load and closed in FormClosed, serves every
' query. When binding gives DataGridView2 a current row, its SelectionChanged handler fills
' DataGridView3 with that ticket's items and puts its amount due in TextBox1. Whenever the ticket
' list comes back empty, DataGridView3 is filled with the rows whose 退票 is 2 instead. Button1 (F2)
' reloads the list for the picked date range, Button2 (F3) settles the current ticket, shows the
' print dialog and reloads, and Escape closes the form.
Imports System.Data.OleDb
Imports System.Data.Common
Public Class Formjizhanhuikuan
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' The path is built from Application.StartupPath, so the database file must sit in a database
    ''' folder beside the executable.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=PLACEHOLDER_PASSWORD"
    ''' <summary>
    ''' Each handler that uses Sql or Cmd assigns a new value before running it, so nothing carries
    ''' over between handlers.
    ''' </summary>
    Dim Sql As String, Cmd As New OleDbCommand
    ''' <summary>
    ''' Shortcut keys call the button handlers directly with Nothing arguments, which those handlers
    ''' never read. No branch sets a return value, so the function returns False and the key still
    ''' goes on to normal processing.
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
    Private Sub Formjizhanhuikuan_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
    Private Sub Formjizhanhuikuan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This one connection is opened here and stays open for the life of the form, until
        ' FormClosed. Every later command in this class runs on it.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The date range defaults to the seven days ending now, but the first list below does not
        ' use it and shows every matching ticket; only Button1 applies the range.
        DateTimePicker2.Value = Now
        DateTimePicker1.Value = DateAdd("d", -7, Now)
        ' Only rows with 退票 = 0 and 是否付款 = '否' are listed; grouping by all four selected columns
        ' collapses a ticket's item rows into one row, newest date first.
        Sql = "Select 日期,票号,姓名,应收金额 From 划价收费 where 退票=0  and 是否付款='否' group by 日期,票号,姓名,应收金额  ORDER BY 日期 DESC"
        Cmd = New OleDbCommand(Sql, Conn)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' The mapping renames 日期 and 票号 to 收费日期 and 收费票号 in the table mapcust, which is the member
        ' the grid binds to; the ticket number is later read by position, Cells(1), not by name.
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With tsct.ColumnMappings
            .Add("日期", "收费日期")
            .Add("票号", "收费票号")
            .Add("姓名", "姓名")
            .Add("应收金额", "应收金额")

        End With
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        DataGridView2.DataSource = ds
        DataGridView2.DataMember = "mapcust"
        ' Column positions follow the SELECT: the date (0) and amount due (3) are hidden, leaving
        ' ticket number and name visible. SelectionChanged still reads the hidden amount from
        ' Cells(3).
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(1).Width = 100
        DataGridView2.Columns(2).Width = 80
        DataGridView2.Columns(3).Visible = False
        ' With no ticket listed, SelectionChanged has no current row and does not load
        ' DataGridView3, so it is bound here to the rows whose 退票 is 2.
        If DataGridView2.RowCount = 0 Then
            Dim Sqls As String, Cmds As OleDbCommand
            Sqls = "Select ID,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Cmds = New OleDbCommand(Sqls, Conn)
            Dim das As New OleDbDataAdapter
            das.SelectCommand = Cmds
            Dim tscts As New DataTableMapping("customerss", "mapcusts")
            Dim ds1 As New DataSet

            With tscts.ColumnMappings
                .Add("ID", "ID")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            das.TableMappings.Add(tscts)
            das.Fill(ds1, "customerss")
            DataGridView3.DataSource = ds1
            DataGridView3.DataMember = "mapcusts"
            ' ID, 项目ID and 合计金额 (columns 0, 1 and 7) are hidden; 零售价 in column 5 is shown with two
            ' decimals, so 3.5 appears as 3.50.
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Width = 140
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Visible = False
            DataGridView3.Columns(5).DefaultCellStyle.Format = "N2"
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This default text is replaced in every branch below; Args stays empty only when the
        ' start date is after the end date.
        Dim Sqls As String = "Select 日期,票号,姓名,应收金额 From 划价收费  group by 日期,票号,姓名,应收金额   ORDER BY  日期 DESC"
        Dim Args As Object() = {}
        ' ToShortDateString followed by CDate drops the time of day, so a picker value of 15:30
        ' becomes midnight of the same day and the comparisons are by calendar day only.
        If CDate(DateTimePicker1.Value.ToShortDateString) = CDate(DateTimePicker2.Value.ToShortDateString) Then
            Sqls = "Select 日期,票号,姓名,应收金额 From 划价收费 where 退票=0 and 是否付款='否' and 日期 like ?  group by 日期,票号,姓名,应收金额  ORDER BY  日期 DESC"
            ' For a single day the date is turned back into text with a trailing %, so LIKE
            ' matches any 日期 whose text begins with that day in the current culture's short date
            ' form.
            Args = New Object() {CDate(DateTimePicker1.Value.ToShortDateString) & "%"}
        Else
            If CDate(DateTimePicker1.Value.ToShortDateString) < CDate(DateTimePicker2.Value.ToShortDateString) Then
                Sqls = "Select 日期,票号,姓名,应收金额 From 划价收费 where 退票=0 and 是否付款='否' and " & _
                            " 日期 between ? and ?  group by 日期,票号,姓名,应收金额 ORDER BY  日期 DESC"
                ' Both ends are midnight values, so the range ends at the start of the end day.
                Args = New Object() {CDate(DateTimePicker1.Value.ToShortDateString), CDate(DateTimePicker2.Value.ToShortDateString)}
            Else
                ' When the start date is after the end date, the rows with 退票 = 2 are asked for
                ' instead, with no date filter and no parameters.
                Sqls = "Select 日期,票号,姓名,应收金额 From 划价收费 where 退票=2"

            End If
        End If
        Cmd = New OleDbCommand(Sqls, Conn)
        ' OleDb binds ? placeholders by position, not by name, so Args must list its values in the
        ' order the placeholders appear in the SQL.
        For Each Arg As Object In Args
            Cmd.Parameters.AddWithValue("?", Arg)
        Next
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With tsct.ColumnMappings
            .Add("日期", "收费日期")
            .Add("票号", "收费票号")
            .Add("姓名", "姓名")
            .Add("应收金额", "应收金额")

        End With
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        DataGridView2.DataSource = ds
        DataGridView2.DataMember = "mapcust"
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(1).Width = 100
        DataGridView2.Columns(2).Width = 80
        DataGridView2.Columns(3).Visible = False
        ' An empty result leaves SelectionChanged nothing to load, so DataGridView3 is rebound
        ' here; without it the grid would keep showing the items of the ticket that was selected
        ' before.
        If DataGridView2.RowCount = 0 Then
            Dim Sqls1 As String, Cmds1 As OleDbCommand
            Sqls1 = "Select ID,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Cmds1 = New OleDbCommand(Sqls1, Conn)
            Dim das1 As New OleDbDataAdapter
            das1.SelectCommand = Cmds1
            Dim tsct1 As New DataTableMapping("customerss", "mapcusts")
            Dim ds1 As New DataSet

            With tsct1.ColumnMappings
                .Add("ID", "ID")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            das1.TableMappings.Add(tsct1)
            das1.Fill(ds1, "customerss")
            DataGridView3.DataSource = ds1
            DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Width = 140
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Visible = False
            DataGridView3.Columns(5).DefaultCellStyle.Format = "N2"
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Nothing is settled when no ticket is selected, for example when F3 is pressed on an
        ' empty list.
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        ' Every item row carrying this ticket number is updated, not just one; once 是否付款 is '是'
        ' the ticket no longer matches the unpaid filter of the reload below.
        Dim Sqls As String = "update 划价收费 set 是否付款='是',回收=1,login=1,开票=1" & _
               "  where 票号=?"
        Dim comd As OleDbCommand
        comd = New OleDbCommand(Sqls, Conn)
        ' Cells(1) holds the ticket number; appending an empty string turns a Nothing cell value
        ' into an empty string.
        comd.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(1).Value & "")
        comd.ExecuteNonQuery()
        comd.Dispose()


        ' This runs after the update and has no 是否付款 filter, so it still finds the rows just
        ' marked paid; it sums 合计金额 and 退款金额 for each distinct combination of 姓名, 科室, 日期, 项目类型,
        ' 收费员 and 票号.
        Dim SqlPrint As String = "select 姓名,科室,日期,sum(合计金额) as 合计金额,项目类型,sum(退款金额) as 退款金额,收费员,票号 from 划价收费 where 票号=? group by 姓名,科室,日期,项目类型,收费员,票号"
        Dim CmdPrint As OleDbCommand
        CmdPrint = New OleDbCommand(SqlPrint, Conn)
        CmdPrint.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(1).Value & "")

        Dim DaD As OleDbDataAdapter
        Dim dsTicket As DataSet
        Dim tsct As DataTableMapping
        DaD = New OleDbDataAdapter
        DaD.SelectCommand = CmdPrint

        tsct = New DataTableMapping("customersg1", "mapcustg1")
        dsTicket = New DataSet
        With tsct.ColumnMappings
            .Add("姓名", "姓名")
            .Add("科室", "科室")
            .Add("日期", "日期")
            .Add("合计金额", "合计金额")
            .Add("项目类型", "项目类型")
            .Add("退款金额", "退款金额")
            .Add("收费员", "收费员")
            .Add("票号", "票号")


        End With
        DaD.TableMappings.Add(tsct)
        DaD.Fill(dsTicket, "customersg1")
        ' The ticket's rows are bound to BindingSource1 and DataGridView4 before the modal dialog
        ' opens, so they are in place while it is shown; the reload below waits until the dialog
        ' closes.
        BindingSource1.DataSource = dsTicket
        BindingSource1.DataMember = "mapcustg1"
        DataGridView4.DataSource = BindingSource1

        Formjizhanhuikuanprint.ShowDialog()

        ' The reload repeats Load's unpaid query, not Button1's date filter, so any date range
        ' applied before is dropped after a ticket is settled.
        Sql = "Select 日期,票号,姓名,应收金额 From 划价收费 where 退票=0 and 是否付款='否' group by 日期,票号,姓名,应收金额  ORDER BY 日期 DESC"
        Cmd = New OleDbCommand(Sql, Conn)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim tsct1 As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With tsct1.ColumnMappings
            .Add("日期", "收费日期")
            .Add("票号", "收费票号")
            .Add("姓名", "姓名")
            .Add("应收金额", "应收金额")

        End With
        da.TableMappings.Add(tsct1)
        da.Fill(ds, "customers")
        DataGridView2.DataSource = ds
        DataGridView2.DataMember = "mapcust"
        DataGridView2.Columns(0).Visible = False
        DataGridView2.Columns(1).Width = 100
        DataGridView2.Columns(2).Width = 80
        DataGridView2.Columns(3).Visible = False
        ' Settling the last listed ticket empties the list, and DataGridView3 then falls back to
        ' the rows whose 退票 is 2.
        If DataGridView2.RowCount = 0 Then
            Dim Sqls1 As String, Cmds1 As OleDbCommand
            Sqls1 = "Select ID,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=2 ORDER BY ID DESC"
            Cmds1 = New OleDbCommand(Sqls1, Conn)
            Dim das1 As New OleDbDataAdapter
            das1.SelectCommand = Cmds1
            Dim tsct2 As New DataTableMapping("customerss", "mapcusts")
            Dim ds1 As New DataSet

            With tsct2.ColumnMappings
                .Add("ID", "ID")
                .Add("是否付款", "是否付款")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            das1.TableMappings.Add(tsct2)
            das1.Fill(ds1, "customerss")
            DataGridView3.DataSource = ds1
            DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Width = 140
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Visible = False
            DataGridView3.Columns(5).DefaultCellStyle.Format = "N2"
        End If
        ' The cash fields are cleared so the next ticket starts with no amount carried over. The
        ' amount due is the next ticket's, set when the reload selected it, or empty when none is left.
        ComboBox1.Text = ""
        TextBox2.Text = ""
        If DataGridView2.CurrentRow Is Nothing Then TextBox1.Text = ""
    End Sub


    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Draws a 1-based row number near the left edge of each row, 10 pixels right and 4 down from
    ''' the row's top-left corner, so row index 0 shows 1. sender is typed Object, so its Font is
    ''' resolved late-bound.
    ''' </summary>
    Private Sub DataGridView2_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView2.RowPostPaint
        Dim brush As Object
        brush = Brushes.Black
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' The item grid gets the same row numbering.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView3.RowPostPaint
        Dim brush As Object
        brush = Brushes.Black
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    ''' <summary>
    ''' This runs when a rebinding changes the current row as well as on user clicks, so Load and
    ''' both buttons reach it through DataGridView2. With no current row it does nothing, leaving
    ''' DataGridView3 and TextBox1 as they were.
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged
        If DataGridView2.CurrentRow IsNot Nothing Then

            ' The change in TextBox2 is recomputed only when ComboBox1's text changes, not when
            ' the amount due is set here.
            TextBox1.Text = DataGridView2.CurrentRow.Cells(3).Value & ""
            ' The filters are the same as the ticket list, narrowed to the selected ticket number,
            ' so paid items and items whose 退票 is not 0 are left out.
            Dim Sqld As String = "Select ID,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 划价收费 where 退票=0 and 是否付款='否' and 票号=? ORDER BY ID DESC"
            Dim Cmdd As OleDbCommand, DaD As OleDbDataAdapter
            Dim dsTicket As DataSet
            Dim tsct As DataTableMapping

            Cmdd = New OleDbCommand(Sqld, Conn)
            Cmdd.Parameters.AddWithValue("?", DataGridView2.CurrentRow.Cells(1).Value & "")
            DaD = New OleDbDataAdapter
            DaD.SelectCommand = Cmdd

            tsct = New DataTableMapping("customerss", "mapcusts")
            dsTicket = New DataSet
            With tsct.ColumnMappings
                .Add("ID", "ID")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")

            End With
            DaD.TableMappings.Add(tsct)
            DaD.Fill(dsTicket, "customerss")
            DataGridView3.DataSource = dsTicket
            DataGridView3.DataMember = "mapcusts"
            DataGridView3.Columns(0).Visible = False
            DataGridView3.Columns(1).Visible = False
            DataGridView3.Columns(2).Width = 140
            DataGridView3.Columns(3).Width = 70
            DataGridView3.Columns(4).Width = 70
            DataGridView3.Columns(5).Width = 70
            DataGridView3.Columns(6).Width = 70
            DataGridView3.Columns(7).Visible = False
            DataGridView3.Columns(5).DefaultCellStyle.Format = "N2"
        End If
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        If TextBox1.Text <> "" Then
            ' Change is the tendered amount minus the amount due. Val reads only the leading
            ' number, so 100 against 85.5 gives 14.50, and text such as 100元 still counts as 100.
            TextBox2.Text = Format(Val(ComboBox1.Text) - Val(TextBox1.Text), "0.00")
        Else
            ' With no amount due shown, Val of the empty TextBox1 is 0, so the tendered amount is
            ' ignored and a zero amount is written.
            TextBox2.Text = Format(-Val(TextBox1.Text), "0.00")
        End If
    End Sub
End Class

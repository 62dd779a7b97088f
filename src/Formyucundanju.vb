' Lets the user pick a ticket held in the 预存划价 table, view its item rows, delete selected items,
' or move the whole ticket into the 收费划价 table and hand it to Formhuajiasf. DataGridView1 lists
' one row per ticket header. Its SelectionChanged handler reloads DataGridView2 with that ticket's
' items, using the hidden 票号 in column 0 as the key. All handlers share one OleDbConnection that
' Load opens and FormClosed closes, so they depend on Load having run first. F2, F3 and Escape go
' through ProcessCmdKey to the same actions as the buttons.
Imports System.Data.OleDb
Public Class Formyucundanju
    ''' <summary>
    ''' Shared by every handler. It is created and opened in Load and closed in FormClosed, and no
    ''' other handler opens or closes it.
    ''' </summary>
    Dim Conn As OleDbConnection
    ''' <summary>
    ''' Declared without a type, so both are Object. Load joins them with a semicolon to form the
    ''' connection string.
    ''' </summary>
    Dim Provider, Database
    Sub New()
        Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
        ' Built from Application.StartupPath, so the accdb file is expected in a database folder
        ' next to the executable.
        Database = "Data Source=" + Application.StartupPath + "\database\menzhen.accdb;" + "Jet OLEDB:Database password=YOUR_DATABASE_PASSWORD"
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' No return value is assigned, so the function returns False and the key still goes on to
    ''' normal processing after the action runs. F2 and F3 pass Nothing as sender and args, which
    ''' neither click handler reads.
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

    Private Sub Formyucundanju_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Button1 and Button4 both end by calling Me.Close, so each of them reaches this handler
        ' and ends the shared connection.
        Conn.Close()
    End Sub

    Private Sub Formyucundanju_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before anything touches Conn, including SelectionChanged, which can fire during
        ' the first grid binding below.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        'datagridview1=========================================================

        Dim Sqlstatement1 As String = "Select 票号,姓名,性别,年龄,医生,科室,日期,应收金额 From 预存划价 group by 票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款 ORDER BY 日期 DESC"
        ' GROUP BY over all header columns collapses a ticket's many item rows into one row per
        ' distinct header. 是否付款 is grouped but not selected, so a ticket whose rows differ only in
        ' it appears twice with identical visible values. Newest 日期 comes first.
        Dim myCommand1 As New OleDb.OleDbCommand(Sqlstatement1, Conn)
        Dim myDataAdapter1 As New OleDbDataAdapter
        myDataAdapter1.SelectCommand = myCommand1
        ' Fill with the source name customerss is renamed to mapcusts through this mapping, which
        ' is why DataMember below must be mapcusts. The column mappings keep every name unchanged.
        Dim myTableMapping1 As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
        Dim myDataSet1 As New DataSet
        With myTableMapping1.ColumnMappings
            .Add("票号", "票号")
            .Add("姓名", "姓名")
            .Add("性别", "性别")
            .Add("年龄", "年龄")
            .Add("医生", "医生")
            .Add("科室", "科室")
            .Add("日期", "日期")
            .Add("应收金额", "应收金额")
        End With
        myDataAdapter1.TableMappings.Add(myTableMapping1)
        myDataAdapter1.Fill(myDataSet1, "customerss")

        DataGridView1.DataSource = myDataSet1
        DataGridView1.DataMember = "mapcusts"
        ' Column 0 is 票号. It is hidden from view but read as the ticket key through Cells(0) by
        ' the other handlers.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 100
        DataGridView1.Columns(2).Width = 70
        DataGridView1.Columns(3).Width = 70
        DataGridView1.Columns(4).Width = 90
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 100
        ' N2 shows 应收金额 with two decimals and group separators, so 1234.5 displays as 1,234.50
        ' under an en-US style culture.
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N2"


        ' With no tickets, SelectionChanged never loads DataGridView2. It is bound here instead to
        ' a query filtered on a fixed 票号 literal, which gives it the same columns, widths and
        ' hiding as the per-ticket view.
        If DataGridView1.RowCount = 0 Then
            Dim Sqlstatement2 As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 预存划价 where 票号='有的' ORDER BY ID DESC"
            Dim myCommand2 As New OleDb.OleDbCommand(Sqlstatement2, Conn)
            Dim myDataAdapter2 As New OleDbDataAdapter
            myDataAdapter2.SelectCommand = myCommand2
            Dim myTableMapping2 As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim myDataSet2 As New DataSet
            With myTableMapping2.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            myDataAdapter2.TableMappings.Add(myTableMapping2)
            myDataAdapter2.Fill(myDataSet2, "customersg")

            DataGridView2.DataSource = myDataSet2
            DataGridView2.DataMember = "mapcustg"
            ' ID, 票号, 项目ID and, at index 8, 合计金额 are hidden, leaving name, spec, unit, price and
            ' quantity visible. The price at index 6 gets N2.
            DataGridView2.Columns(0).Visible = False
            DataGridView2.Columns(1).Visible = False
            DataGridView2.Columns(2).Visible = False
            DataGridView2.Columns(3).Width = 190
            DataGridView2.Columns(4).Width = 110
            DataGridView2.Columns(5).Width = 110
            DataGridView2.Columns(6).Width = 110
            DataGridView2.Columns(7).Width = 110
            DataGridView2.Columns(8).Visible = False
            DataGridView2.Columns(6).DefaultCellStyle.Format = "N2"
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Without a ticket there is no CurrentRow to read, so the whole transfer is skipped.
        If DataGridView1.RowCount <> 0 Then
            '将预存划价表里的一组病人数据复制到收费划价表里
            Dim Sqlstr1 As String = "insert into 收费划价([票号],[姓名],[性别],[年龄],[医生],[科室],[日期],[应收金额],[是否付款],[项目ID],[项目名称],[规格],[单位],[零售价],[数量],[合计金额],[开票],[退票],[记账],[回收],[打印次数],[login],[项目类型],[有效日期],[批号],[退款数量],[退款金额],[管理员],[收费员],[供药单位]) select 票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款,项目ID,项目名称,规格,单位,零售价,数量,合计金额,开票,退票,记账,回收,打印次数,login,项目类型,有效日期,批号,退款数量,退款金额,管理员,收费员,供药单位 from 预存划价 where 票号=?"
            ' INSERT ... SELECT copies every item row of the chosen ticket in one statement. The
            ' two column lists pair by position, so a column added to one must be added at the
            ' same place in the other.
            Dim myCommand1a As New OleDb.OleDbCommand(Sqlstr1, Conn)
            ' OleDb binds ? placeholders by order, not by name. This single parameter fills the 票号
            ' filter.
            myCommand1a.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value.ToString())
            myCommand1a.ExecuteNonQuery()
            myCommand1a.Dispose()
            ' Header values are read back from 收费划价 after the copy, so this finds rows only if the
            ' insert added them.
            Dim Sqlstr7 As String = "select 票号,姓名,性别,年龄,医生,科室,应收金额,是否付款 from 收费划价 where 票号=?"
            Dim myCommand7 As New OleDbCommand(Sqlstr7, Conn)
            myCommand7.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value.ToString())
            Dim dbread7 As OleDbDataReader
            dbread7 = myCommand7.ExecuteReader

            ' Only the first matching row is read, on the expectation that all rows of a ticket
            ' share these header fields. Item indexes follow the select list, from Item(1) for 姓名
            ' through Item(7) for 是否付款.
            If dbread7.Read() Then
                Formhuajiasf.Label17.Text = DataGridView1.CurrentRow.Cells(0).Value
                Formhuajiasf.TextBox1.Text = dbread7.Item(1)
                Formhuajiasf.ComboBox1.Text = dbread7.Item(2)
                Formhuajiasf.TextBox2.Text = dbread7.Item(3)
                Formhuajiasf.TextBox3.Text = dbread7.Item(4)
                Formhuajiasf.TextBox4.Text = dbread7.Item(5)
                Formhuajiasf.TextBox10.Text = dbread7.Item(6)
                Formhuajiasf.ComboBox4.Text = dbread7.Item(7)
            End If
            ' The reader must be closed before the next commands run on Conn, because an OleDb
            ' connection allows no other command while a reader is open.
            dbread7.Close()
            Dim Sqlstatement1 As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 收费划价 where 票号=? ORDER BY ID DESC"
            Dim myCommand1 As New OleDb.OleDbCommand(Sqlstatement1, Conn)
            myCommand1.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value.ToString())
            Dim myDataAdapter1 As New OleDbDataAdapter
            myDataAdapter1.SelectCommand = myCommand1
            Dim myTableMapping1 As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim myDataSet1 As New DataSet
            With myTableMapping1.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            myDataAdapter1.TableMappings.Add(myTableMapping1)
            myDataAdapter1.Fill(myDataSet1, "customersg")
            ' The same mapping and column layout as DataGridView2 on this form are applied here to
            ' the other form's grid.
            Formhuajiasf.DataGridView1.DataSource = myDataSet1
            Formhuajiasf.DataGridView1.DataMember = "mapcustg"
            Formhuajiasf.DataGridView1.Columns(0).Visible = False
            Formhuajiasf.DataGridView1.Columns(1).Visible = False
            Formhuajiasf.DataGridView1.Columns(2).Visible = False
            Formhuajiasf.DataGridView1.Columns(3).Width = 190
            Formhuajiasf.DataGridView1.Columns(4).Width = 110
            Formhuajiasf.DataGridView1.Columns(5).Width = 110
            Formhuajiasf.DataGridView1.Columns(6).Width = 110
            Formhuajiasf.DataGridView1.Columns(7).Width = 110
            Formhuajiasf.DataGridView1.Columns(8).Visible = False
            Formhuajiasf.DataGridView1.Columns(6).DefaultCellStyle.Format = "N2"

            ' The delete comes after the copy and the reads, so if any of those throws, the ticket
            ' remains in 预存划价. Cells(0) is still valid here because DataGridView1 has not been
            ' rebound.
            Dim myCmd1 As New OleDbCommand
            myCmd1.CommandText = "DELETE * from 预存划价 where 票号=?"
            myCmd1.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value.ToString())
            myCmd1.Connection = Conn
            myCmd1.ExecuteNonQuery()
            myCmd1.Dispose()

            ' Formhuajiasf is used through its default instance, so the controls filled above
            ' belong to the same form shown here as a child of Formadmin.
            Formhuajiasf.MdiParent = Formadmin
            Formhuajiasf.Show()
            Formhuajiasf.Select()
            Formhuajiasf.TextBox5.Focus()
            ' Closing this form raises FormClosed, which closes Conn.
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the deletes depend on the answer. The reload of both grids below runs on Cancel as
        ' well.
        Dim answer As Microsoft.VisualBasic.MsgBoxResult = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "预存单据")
        If answer = MsgBoxResult.Ok Then

            For Each SelectDgr As DataGridViewRow In DataGridView2.SelectedRows

                If Not SelectDgr.IsNewRow Then

                    Dim myCmd1 As New OleDbCommand
                    ' val(?) turns the string parameter into a number for comparison with ID in
                    ' Access SQL.
                    myCmd1.CommandText = "DELETE * from 预存划价 where ID=val(?)"
                    myCmd1.Parameters.AddWithValue("?", SelectDgr.Cells(0).Value.ToString())
                    myCmd1.Connection = Conn
                    myCmd1.ExecuteNonQuery()
                    ' Removes the row from the bound DataTable too, so the grid drops it without a
                    ' reload. The database row was already deleted by the command above.
                    CType(SelectDgr.DataBoundItem, DataRowView).Delete()
                    myCmd1.Dispose()

                End If
            Next
        End If

        ' Rebinding DataGridView1 reflects the deletions, so a ticket whose last item was removed
        ' no longer appears. The new binding raises SelectionChanged, which reloads DataGridView2
        ' for the current ticket.
        Dim Sqlstatement7 As String = "Select 票号,姓名,性别,年龄,医生,科室,日期,应收金额 From 预存划价 group by 票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款 ORDER BY 日期 DESC"
        Dim myCommand7 As New OleDb.OleDbCommand(Sqlstatement7, Conn)
        Dim myDataAdapter7 As New OleDbDataAdapter
        myDataAdapter7.SelectCommand = myCommand7
        Dim myTableMapping7 As New System.Data.Common.DataTableMapping("customerss", "mapcusts")
        Dim myDataSet7 As New DataSet
        With myTableMapping7.ColumnMappings
            .Add("票号", "票号")
            .Add("姓名", "姓名")
            .Add("性别", "性别")
            .Add("年龄", "年龄")
            .Add("医生", "医生")
            .Add("科室", "科室")
            .Add("日期", "日期")
            .Add("应收金额", "应收金额")
        End With
        myDataAdapter7.TableMappings.Add(myTableMapping7)
        myDataAdapter7.Fill(myDataSet7, "customerss")
        DataGridView1.DataSource = myDataSet7
        DataGridView1.DataMember = "mapcusts"
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 100
        DataGridView1.Columns(2).Width = 70
        DataGridView1.Columns(3).Width = 70
        DataGridView1.Columns(4).Width = 90
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 100
        DataGridView1.Columns(7).DefaultCellStyle.Format = "N2"
        ' As in Load, an empty ticket list binds DataGridView2 to the fixed-literal query. The
        ' grid then keeps its layout instead of showing the last ticket's items.
        If DataGridView1.RowCount = 0 Then
            Dim Sqlstatement8 As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 预存划价 where 票号='有的' ORDER BY ID DESC"
            Dim myCommand8 As New OleDb.OleDbCommand(Sqlstatement8, Conn)
            Dim myDataAdapter8 As New OleDbDataAdapter
            myDataAdapter8.SelectCommand = myCommand8
            Dim myTableMapping8 As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim myDataSet8 As New DataSet
            With myTableMapping8.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            myDataAdapter8.TableMappings.Add(myTableMapping8)
            myDataAdapter8.Fill(myDataSet8, "customersg")

            DataGridView2.DataSource = myDataSet8
            DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Visible = False
            DataGridView2.Columns(1).Visible = False
            DataGridView2.Columns(2).Visible = False
            DataGridView2.Columns(3).Width = 190
            DataGridView2.Columns(4).Width = 110
            DataGridView2.Columns(5).Width = 110
            DataGridView2.Columns(6).Width = 110
            DataGridView2.Columns(7).Width = 110
            DataGridView2.Columns(8).Visible = False
            DataGridView2.Columns(6).DefaultCellStyle.Format = "N2"
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Has the same effect as Escape, and FormClosed then closes Conn.
        Me.Close()
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' The guard matters because this event also fires while the grid is being bound, and then
        ' there is no current row to read Cells(0) from.
        If DataGridView1.CurrentRow IsNot Nothing Then
            '显示被选中病人的note数据

            Dim Sqlstatement1 As String = "Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 预存划价 where 票号=? ORDER BY ID DESC"
            ' Runs on every selection change and builds a fresh DataSet each time. DataGridView2
            ' therefore shows the current ticket's rows straight from the database, newest ID
            ' first.
            Dim myCommand1 As New OleDb.OleDbCommand(Sqlstatement1, Conn)
            myCommand1.Parameters.AddWithValue("?", DataGridView1.CurrentRow.Cells(0).Value.ToString())
            Dim myDataAdapter1 As New OleDbDataAdapter
            myDataAdapter1.SelectCommand = myCommand1
            Dim myTableMapping1 As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim myDataSet1 As New DataSet
            With myTableMapping1.ColumnMappings
                .Add("ID", "ID")
                .Add("票号", "票号")
                .Add("项目ID", "项目ID")
                .Add("项目名称", "项目名称")
                .Add("规格", "规格")
                .Add("单位", "单位")
                .Add("零售价", "零售价")
                .Add("数量", "数量")
                .Add("合计金额", "合计金额")
            End With
            myDataAdapter1.TableMappings.Add(myTableMapping1)
            myDataAdapter1.Fill(myDataSet1, "customersg")

            ' Reassigning DataSource replaces the previous DataSet. Columns are restyled every
            ' time because each new binding regenerates them.
            DataGridView2.DataSource = myDataSet1
            DataGridView2.DataMember = "mapcustg"
            DataGridView2.Columns(0).Visible = False
            DataGridView2.Columns(1).Visible = False
            DataGridView2.Columns(2).Visible = False
            DataGridView2.Columns(3).Width = 190
            DataGridView2.Columns(4).Width = 110
            DataGridView2.Columns(5).Width = 110
            DataGridView2.Columns(6).Width = 110
            DataGridView2.Columns(7).Width = 110
            DataGridView2.Columns(8).Visible = False
            DataGridView2.Columns(6).DefaultCellStyle.Format = "N2"
        End If

    End Sub
End Class

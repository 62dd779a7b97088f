Imports System.Data.OleDb
Imports System.Data.Common

''' <summary>
''' Prices a ticket item by item in 收费划价, then saves it to 预存划价 (存单) or charges it into
''' 划价收费 (收费). 预存单据's 导入 and the item lookup Formxmzjmhjsf fill this form's controls.
''' </summary>
Public Class Formhuajiasf
    ''' <summary>
    ''' Opened in Load and used by every query here. It is closed in FormClosed after the unfinished
    ''' ticket's rows are removed.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' F2 charges, F3 removes the selected items, F4 saves the ticket and Escape closes, each as
    ''' its button does.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.F4
                Button3_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    ''' <summary>
    ''' The connection must be open before NewTicket, which queries both ticket tables and rebinds
    ''' the grid.
    ''' </summary>
    Private Sub Formhuajiasf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' 预存单据's 导入 fills the ticket in before Show, so only an empty form starts a new one.
        If Label17.Text = "" Then NewTicket()
    End Sub

    ''' <summary>The unfinished ticket is dropped, as the sibling forms drop their working rows.</summary>
    Private Sub Formhuajiasf_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This runs before Conn.Close because it needs the connection. A ticket just charged or
        ' saved already lost its rows in Done, so only what was added to the newer number is
        ' removed.
        Dim cmd As New OleDbCommand("DELETE * from 收费划价 where 票号=?", Conn)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.ExecuteNonQuery()
        Conn.Close()
    End Sub

    ''' <summary>A 票号 from the clock that no charged or saved ticket has yet, and an empty screen.</summary>
    Private Sub NewTicket()
        ' The clock gives 14 digits, year to second. If the number for 10:30:00 is already in
        ' either table, the loop tries 10:30:01, then 10:30:02, until Used finds none. The working
        ' table 收费划价 itself is not checked.
        Dim t As Date = Now
        Do
            Label17.Text = Format(t, "yyyyMMddHHmmss")
            t = t.AddSeconds(1)
        Loop Until Used(Label17.Text) Is Nothing
        TextBox1.Clear()
        ComboBox1.Text = ""
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        ' The payment box starts on its first entry and the total on 0.00 before the grid is
        ' rebound for the new, empty ticket.
        ComboBox4.SelectedIndex = 0
        TextBox10.Text = "0.00"
        ClearItem()
        BindGrid()
    End Sub

    ''' <summary>
    ''' Returns the matching 票号 from 划价收费 or 预存划价, or Nothing when neither holds it; both ? markers
    ''' take the same ticket.
    ''' </summary>
    Private Function Used(ByVal ticket As String) As Object
        Dim cmd As New OleDbCommand("select 票号 from 划价收费 where 票号=? union select 票号 from 预存划价 where 票号=?", Conn)
        cmd.Parameters.AddWithValue("?", ticket)
        cmd.Parameters.AddWithValue("?", ticket)
        Return cmd.ExecuteScalar()
    End Function

    ''' <summary>
    ''' Empties the item fields. An empty Label16 makes the quantity handler ask for an item to be
    ''' picked first.
    ''' </summary>
    Private Sub ClearItem()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        ComboBox2.Text = ""
        Label16.Text = ""
        Label18.Text = ""
        Label19.Text = ""
        Label20.Text = ""
        Label21.Text = ""
    End Sub

    ''' <summary>The items of the ticket, in the column layout that 预存单据's 导入 also gives the grid.</summary>
    Private Sub BindGrid()
        ' Newest item comes first by ID DESC. The nine columns are addressed by index below, so
        ' their order here must stay.
        Dim cmd As New OleDbCommand("Select ID,票号,项目ID,项目名称,规格,单位,零售价,数量,合计金额 From 收费划价 where 票号=? ORDER BY ID DESC", Conn)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        da.TableMappings.Add(New DataTableMapping("customersg", "mapcustg"))
        Dim ds As New DataSet
        da.Fill(ds, "customersg")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcustg"
        ' ID, 票号 and 项目ID are hidden, but the remove handler still reads ID from cell 0 of each
        ' selected row.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 190
        DataGridView1.Columns(4).Width = 110
        DataGridView1.Columns(5).Width = 110
        DataGridView1.Columns(6).Width = 110
        DataGridView1.Columns(7).Width = 110
        ' 合计金额 stays hidden; the ticket total shows in TextBox10 instead.
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(6).DefaultCellStyle.Format = "N2"
    End Sub

    ''' <summary>
    ''' Puts the header, today's date and the ticket total on every item row of the ticket (the
    ''' readers group a ticket by them), then shows the total and the items.
    ''' </summary>
    Private Sub SaveTicket()
        ' With no items the sum is DBNull; appending an empty string turns it into text, and Val
        ' gives 0. Items of 2 × 12.50 and 1 × 8.00 give 33.00.
        Dim sum As New OleDbCommand("select sum(合计金额) from 收费划价 where 票号=?", Conn)
        sum.Parameters.AddWithValue("?", Label17.Text)
        Dim total As Decimal = Val(sum.ExecuteScalar() & "")
        ' Each item row stores its own copy of the header, so header fields typed after the items
        ' were added reach every row here.
        Dim cmd As New OleDbCommand("update 收费划价 set 姓名=?,性别=?,年龄=?,医生=?,科室=?,日期=?,应收金额=?,是否付款=?,收费员=? where 票号=?", Conn)
        cmd.Parameters.AddWithValue("?", TextBox1.Text)
        cmd.Parameters.AddWithValue("?", ComboBox1.Text)
        cmd.Parameters.AddWithValue("?", TextBox2.Text)
        cmd.Parameters.AddWithValue("?", TextBox3.Text)
        cmd.Parameters.AddWithValue("?", TextBox4.Text)
        ' Each save restamps the rows with today's date, so a ticket finished after midnight
        ' carries the later day.
        cmd.Parameters.AddWithValue("?", Today)
        cmd.Parameters.AddWithValue("?", total)
        cmd.Parameters.AddWithValue("?", ComboBox4.Text)
        ' The cashier is the name in the login form's user box.
        cmd.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.ExecuteNonQuery()
        TextBox10.Text = Format(total, "0.00")
        BindGrid()
    End Sub

    ''' <summary>存单 and 收费 need a name and at least one item.</summary>
    Private Function Ready() As Boolean
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入姓名", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Return False
        End If
        ' The grid count reflects the ticket's rows as last bound by BindGrid.
        If DataGridView1.RowCount = 0 Then
            MsgBox("请添加收费项目", MsgBoxStyle.Exclamation, "操作提示")
            TextBox5.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 收费: the ticket goes into 划价收费 as paid (开票 1, login 1) or on credit (记账 1, login 0)
    ''' by 是否付款, each batch's stock drops by its quantity, and a new ticket starts.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Not Ready() Then Exit Sub
        ' SaveTicket runs first so the rows copied below carry the final header and 应收金额.
        SaveTicket()
        ' Only the exact text 是 counts as paid; anything else goes on credit.
        Dim paid As Integer = If(ComboBox4.Text = "是", 1, 0)
        Dim cmd As New OleDbCommand("insert into 划价收费([票号],[姓名],[性别],[年龄],[医生],[科室],[日期],[应收金额],[是否付款],[项目ID],[项目名称],[规格],[单位],[零售价],[数量],[合计金额],[开票],[退票],[记账],[回收],[打印次数],[login],[项目类型],[有效日期],[批号],[退款数量],[退款金额],[管理员],[收费员]) select 票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款,项目ID,项目名称,规格,单位,零售价,数量,合计金额,?,0,?,0,0,?,项目类型,有效日期,批号,0,0,管理员,收费员 from 收费划价 where 票号=?", Conn)
        ' The three values go to the 開票, 记账 and login placeholders in that order. The query and
        ' summary forms show only login=1 rows.
        cmd.Parameters.AddWithValue("?", paid)
        cmd.Parameters.AddWithValue("?", 1 - paid)
        cmd.Parameters.AddWithValue("?", paid)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.ExecuteNonQuery()

        ' The working rows are read again here because Done deletes them only afterwards.
        Dim items As New OleDbCommand("select 数量,项目ID,批号,有效日期 from 收费划价 where 票号=?", Conn)
        items.Parameters.AddWithValue("?", Label17.Text)
        Dim rd As OleDbDataReader = items.ExecuteReader()
        ' Each item row subtracts its own quantity, so two rows of the same batch subtract twice.
        ' Every 库存明细 row matching item, batch and expiry date is reduced.
        While rd.Read()
            Dim stock As New OleDbCommand("update 库存明细 set 库存数量=库存数量-? where 项目ID=? and 批号=? and 有效日期=?", Conn)
            stock.Parameters.AddWithValue("?", rd.Item(0))
            stock.Parameters.AddWithValue("?", rd.Item(1))
            stock.Parameters.AddWithValue("?", rd.Item(2))
            stock.Parameters.AddWithValue("?", rd.Item(3))
            stock.ExecuteNonQuery()
        End While
        Done()
    End Sub

    ''' <summary>Takes the selected items off the ticket.</summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' CurrentRow is Nothing when the grid is empty, so there is nothing to remove.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "操作提示") = MsgBoxResult.Ok Then
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                ' The ID goes in as text, and val() turns it back into a number inside the SQL.
                Dim cmd As New OleDbCommand("DELETE * from 收费划价 where ID=val(?)", Conn)
                cmd.Parameters.AddWithValue("?", Convert.ToString(row.Cells(0).Value))
                cmd.ExecuteNonQuery()
            Next
            ' Re-totals the remaining items and rebinds; removing every item leaves a total of
            ' 0.00.
            SaveTicket()
        End If
    End Sub

    ''' <summary>存单: the ticket moves to 预存划价 as it is, stock untouched, and a new ticket starts.</summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Not Ready() Then Exit Sub
        SaveTicket()
        ' Every column is copied as stored, so the saved ticket keeps the zero flags and login 0
        ' it had while being priced.
        Dim cmd As New OleDbCommand("insert into 预存划价([票号],[姓名],[性别],[年龄],[医生],[科室],[日期],[应收金额],[是否付款],[项目ID],[项目名称],[规格],[单位],[零售价],[数量],[合计金额],[开票],[退票],[记账],[回收],[打印次数],[login],[项目类型],[有效日期],[批号],[退款数量],[退款金额],[管理员],[收费员],[供药单位]) select 票号,姓名,性别,年龄,医生,科室,日期,应收金额,是否付款,项目ID,项目名称,规格,单位,零售价,数量,合计金额,开票,退票,记账,回收,打印次数,login,项目类型,有效日期,批号,退款数量,退款金额,管理员,收费员,供药单位 from 收费划价 where 票号=?", Conn)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.ExecuteNonQuery()
        Done()
    End Sub

    Private Sub Done()
        ' Once the ticket sits in 划价收费 or 预存划价, Used refuses its number, so NewTicket cannot hand
        ' it out again.
        Dim cmd As New OleDbCommand("DELETE * from 收费划价 where 票号=?", Conn)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.ExecuteNonQuery()
        NewTicket()
        TextBox1.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Formxingmingset.MdiParent = Formadmin
        Formxingmingset.Show()
        Formxingmingset.Select()
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        ' Enter looks the typed 助记码 up; the picked batch comes back into the item fields.
        If e.KeyChar = ChrW(13) Then
            ' Marking the key handled keeps Enter from reaching the text box.
            e.Handled = True
            Formxmzjmhjsf.MdiParent = Formadmin
            Formxmzjmhjsf.Show()
            Formxmzjmhjsf.Select()
        End If
    End Sub

    ''' <summary>
    ''' Enter adds the picked batch with the typed quantity: a whole number above 0 that, with what
    ''' the ticket already holds of the batch, its stock in 库存明细 covers.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        ' Any other key passes through to the box unchanged.
        If e.KeyChar <> ChrW(13) Then Exit Sub
        e.Handled = True
        ' Label16 holds the picked item's 项目ID. Label20, Label19, Label18 and Label21 carry its
        ' 批号, 有效日期, 项目类型 and 供药单位, as the insert below shows.
        If Label16.Text = "" Then
            MsgBox("请选择项目", MsgBoxStyle.Exclamation, "操作提示")
            TextBox5.Focus()
            Exit Sub
        End If
        If Trim(TextBox8.Text) = "" Then
            MsgBox("请输入数量", MsgBoxStyle.Exclamation, "操作提示")
            TextBox8.Focus()
            Exit Sub
        End If
        If Not IsNumeric(TextBox8.Text) Then
            MsgBox("输入的不是数字，请重新输入！ ", MsgBoxStyle.Exclamation, "错误 ")
            TextBox8.Clear()
            TextBox8.Focus()
            Exit Sub
        End If
        Dim quantity As Double = CDbl(TextBox8.Text)
        ' "3" passes. "0" and "-1" fail the first test, and "2.5" fails the second, since Int
        ' gives 2.
        If quantity <= 0 Or quantity <> Int(quantity) Then
            MsgBox("数量应为大于0的整数", MsgBoxStyle.Exclamation, "操作提示")
            TextBox8.Clear()
            TextBox8.Focus()
            Exit Sub
        End If
        ' Stock sums all 库存明细 rows of the same item, batch and expiry date. Label19 must hold text
        ' that CDate can read.
        Dim stock As New OleDbCommand("select sum(库存数量) from 库存明细 where 项目ID=? and 批号=? and 有效日期=?", Conn)
        stock.Parameters.AddWithValue("?", Label16.Text)
        stock.Parameters.AddWithValue("?", Label20.Text)
        stock.Parameters.AddWithValue("?", CDate(Label19.Text))
        Dim held As New OleDbCommand("select sum(数量) from 收费划价 where 票号=? and 项目ID=? and 批号=? and 有效日期=?", Conn)
        held.Parameters.AddWithValue("?", Label17.Text)
        held.Parameters.AddWithValue("?", Label16.Text)
        held.Parameters.AddWithValue("?", Label20.Text)
        held.Parameters.AddWithValue("?", CDate(Label19.Text))
        ' Empty sums count as 0. With stock 10 and 7 already on the ticket, typing 4 gives 11 and
        ' is refused, while 3 gives 10 and is taken.
        If quantity + Val(held.ExecuteScalar() & "") > Val(stock.ExecuteScalar() & "") Then
            MsgBox("库存不足", MsgBoxStyle.Exclamation, "操作提示")
            TextBox8.Focus()
            Exit Sub
        End If

        ' The literal zeros set 开票, 退票, 记账, 回收, 打印次数, login and the refund fields. 应收金额 is left
        ' out here and filled in by SaveTicket.
        Dim cmd As New OleDbCommand("INSERT into 收费划价([票号],[姓名],[性别],[年龄],[医生],[科室],[日期],[是否付款],[项目ID],[项目名称],[规格],[单位],[零售价],[数量],[合计金额],[开票],[退票],[记账],[回收],[打印次数],[login],[项目类型],[有效日期],[批号],[退款数量],[退款金额],[管理员],[收费员],[供药单位]) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,0,0,0,0,0,0,?,?,?,0,0,?,?,?)", Conn)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.Parameters.AddWithValue("?", TextBox1.Text)
        cmd.Parameters.AddWithValue("?", ComboBox1.Text)
        cmd.Parameters.AddWithValue("?", TextBox2.Text)
        cmd.Parameters.AddWithValue("?", TextBox3.Text)
        cmd.Parameters.AddWithValue("?", TextBox4.Text)
        cmd.Parameters.AddWithValue("?", Today)
        cmd.Parameters.AddWithValue("?", ComboBox4.Text)
        cmd.Parameters.AddWithValue("?", Label16.Text)
        cmd.Parameters.AddWithValue("?", TextBox5.Text)
        cmd.Parameters.AddWithValue("?", TextBox6.Text)
        cmd.Parameters.AddWithValue("?", ComboBox2.Text)
        ' Val reads the leading number of the price text, so text that starts with no digits
        ' prices the item at 0.
        cmd.Parameters.AddWithValue("?", CDec(Val(TextBox7.Text)))
        cmd.Parameters.AddWithValue("?", CInt(quantity))
        ' The line total is price times quantity, so 12.50 × 3 gives 37.50.
        cmd.Parameters.AddWithValue("?", CDec(Val(TextBox7.Text)) * CInt(quantity))
        cmd.Parameters.AddWithValue("?", Label18.Text)
        cmd.Parameters.AddWithValue("?", CDate(Label19.Text))
        cmd.Parameters.AddWithValue("?", Label20.Text)
        ' The same login name goes to both 管理员 and 收费员.
        cmd.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        cmd.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        cmd.Parameters.AddWithValue("?", Label21.Text)
        cmd.ExecuteNonQuery()
        ' The item fields clear for the next pick, then SaveTicket re-totals and shows the new
        ' row.
        ClearItem()
        SaveTicket()
        TextBox5.Focus()
    End Sub
End Class

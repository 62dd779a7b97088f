' Keeps a scratch purchase-plan list in the Access table 采购计划 and shows it in DataGridView1. The
' table is emptied when the form loads and again on every way out (Escape, Button4, FormClosed),
' so it only ever holds rows entered during the current session. Button1 inserts a row from the
' text boxes, Button2 deletes the selected grid rows, editing column 8 writes the quantity back,
' and Button3 opens the print form. All handlers share the single connection Conn, which Load
' opens and FormClosed closes, and every rebind reloads the whole table into a fresh DataSet.
Imports System.Data.OleDb


Public Class Formcaigoujh
    ''' <summary>
    ''' Opened in Formcaigoujh_Load and closed only in Formcaigoujh_FormClosed. Every command in the
    ''' form runs on this one connection, so none of the handlers can work before Load has run.
    ''' </summary>
    Dim Conn As OleDbConnection
    Private Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' The database file is found relative to Application.StartupPath, in its database subfolder.
    ''' This string is joined to Provider with ";" when the connection is built.
    ''' </summary>
    Private Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' Opens the default Formgongyingset instance as an MDI child of Formadmin. Select brings it to
    ''' the front if it was already open.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Formgongyingset.MdiParent = Formadmin
        Formgongyingset.Show()
        Formgongyingset.Select()

    End Sub


    ''' <summary>
    ''' F2, F3 and F4 call the button handlers with Nothing arguments, which works because those
    ''' handlers never read sender or e. Every path exits without setting a return value, so the
    ''' function returns False and the key is reported as unhandled.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2 '添加
                Call Button1_Click(Nothing, Nothing)
                Exit Function
            Case Keys.F3 '删除
                Call Button2_Click(Nothing, Nothing)
                Exit Function
            Case Keys.F4 '打印
                Call Button3_Click(Nothing, Nothing)
                Exit Function
            Case Keys.Escape  '退出
                ' Empties the table before closing. FormClosed then runs the same delete again on
                ' the already empty table.
                Dim qx = "delete * from 采购计划 "
                Dim metqx As New OleDbCommand(qx, Conn)
                metqx.ExecuteNonQuery()
                metqx.Dispose()
                Me.Close()

        End Select


    End Function

    ''' <summary>
    ''' The delete has to run before Conn.Close, because it uses the open connection.
    ''' </summary>
    Private Sub Formcaigoujh_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim qx = "delete * from 采购计划 "
        Dim metqx As New OleDbCommand(qx, Conn)
        metqx.ExecuteNonQuery()
        metqx.Dispose()
        Conn.Close()

    End Sub

    Private Sub Formcaigoujh_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        ' Clearing at load means the grid always starts empty, whatever an earlier session left in
        ' the table.
        Dim delarh = "delete * from 采购计划 "
        Dim metdelrh As New OleDbCommand(delarh, Conn)
        metdelrh.ExecuteNonQuery()
        metdelrh.Dispose()

        Dim fsh = "Select ID,计划日期,项目名称,规格,单位,生产厂家,供药单位,上次进价,数量,管理员 From 采购计划"
        Dim mmetg As New OleDbCommand(fsh, Conn)
        Dim daag As New OleDbDataAdapter
        daag.SelectCommand = mmetg
        ' Fill with source table "customersg" creates a DataTable named "mapcustg" in mdsg. That
        ' is why DataMember below is "mapcustg" and not "customersg". The column mappings are
        ' one-to-one and keep the database names.
        Dim tmapg As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim mdsg As New DataSet
        With tmapg.ColumnMappings
            .Add("ID", "ID")
            .Add("计划日期", "计划日期")
            .Add("项目名称", "项目名称")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("供药单位", "供药单位")
            .Add("上次进价", "上次进价")
            .Add("数量", "数量")
            .Add("管理员", "管理员")
        End With
        daag.TableMappings.Add(tmapg)
        daag.Fill(mdsg, "customersg")
        Me.BindingSource1.DataSource = mdsg
        Me.BindingSource1.DataMember = "mapcustg"
        Me.DataGridView1.DataSource = BindingSource1
        ' Column indexes 0–9 follow the SELECT order. Changing the column list shifts every
        ' Columns(n) setting here and in the two reload copies in Button1_Click and Reload.
        Me.DataGridView1.Columns(0).Visible = False
        Me.DataGridView1.Columns(1).Width = 80
        Me.DataGridView1.Columns(2).Width = 90
        Me.DataGridView1.Columns(3).Width = 80
        Me.DataGridView1.Columns(4).Width = 60
        Me.DataGridView1.Columns(5).Width = 80
        Me.DataGridView1.Columns(6).Width = 80
        Me.DataGridView1.Columns(7).Width = 80 '进价
        Me.DataGridView1.Columns(8).Width = 80 '数量
        ' Column 9 (管理员) is hidden. Column 0 (ID) is also hidden, but Button2 and CellEndEdit
        ' still read it from Cells(0).
        Me.DataGridView1.Columns(9).Visible = False
        Me.DataGridView1.Columns(7).DefaultCellStyle.Format = "N2" '以小数位二的数字格式。

        '设置格子行背景颜色
        Me.DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.Bisque
        ' Columns 1–7 are read-only and column 8 (数量) is left editable. Column 8 is therefore the
        ' only cell whose edit reaches DataGridView1_CellEndEdit and is written back.
        Me.DataGridView1.Columns(1).ReadOnly = True
        Me.DataGridView1.Columns(2).ReadOnly = True
        Me.DataGridView1.Columns(3).ReadOnly = True
        Me.DataGridView1.Columns(4).ReadOnly = True
        Me.DataGridView1.Columns(5).ReadOnly = True
        Me.DataGridView1.Columns(6).ReadOnly = True
        Me.DataGridView1.Columns(7).ReadOnly = True

    End Sub

    '添加按钮点击事件
    Private Sub Button1_Click(ByVal s As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Checks run in order: 项目名称, then 供药单位, then 数量. The first empty field shows a message,
        ' takes the focus and stops the insert.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入项目名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Trim(TextBox4.Text) = "" Then
            MsgBox("请输入供药单位", MsgBoxStyle.Exclamation, "操作提示")
            TextBox4.Focus()
            Exit Sub
        End If
        If Trim(TextBox6.Text) = "" Then
            MsgBox("请输入入库数量", MsgBoxStyle.Exclamation, "操作提示")
            TextBox6.Focus()
            Exit Sub
        End If
        ' Empty input was already rejected above, so only non-numeric text reaches this branch.
        ' For example, "abc" clears the box, while "12.5" passes.
        If IsNumeric(TextBox6.Text) = False And TextBox6.Text <> "" Then
            MsgBox("输入的不是数字，请重新输入！ ", MsgBoxStyle.Exclamation, "错误 ")
            TextBox6.Clear()
            TextBox6.Focus()
            Exit Sub
        End If

        ' OleDb ignores the parameter names and binds the ? markers by position, so the
        ' AddWithValue calls must stay in the same order as the column list. ID is not supplied.
        Dim sqlcm As String = "INSERT into 采购计划([计划日期],[项目名称],[规格],[单位],[生产厂家],[供药单位],[上次进价],[数量],[管理员]) values(?,?,?,?,?,?,?,?,?)"
        Dim met As New OleDbCommand(sqlcm, Conn)
        ' The date goes in as a short-date string in the current culture. 上次进价 and 数量 are also
        ' passed as raw text, so converting them to the column types is left to the provider.
        met.Parameters.AddWithValue("@计划日期", Now.ToShortDateString)
        met.Parameters.AddWithValue("@项目名称", TextBox1.Text)
        met.Parameters.AddWithValue("@规格", TextBox2.Text)
        met.Parameters.AddWithValue("@单位", ComboBox1.Text)
        met.Parameters.AddWithValue("@生产厂家", TextBox3.Text)
        met.Parameters.AddWithValue("@供药单位", TextBox4.Text)
        met.Parameters.AddWithValue("@上次进价", TextBox5.Text)
        met.Parameters.AddWithValue("@数量", TextBox6.Text)
        ' The administrator name is read from the login form's default instance.
        met.Parameters.AddWithValue("@管理员", Formlogin.UsernameTextBox.Text)
        met.ExecuteNonQuery()
        met.Dispose()

        '重新装载数据
        Dim fsh = "Select ID,计划日期,项目名称,规格,单位,生产厂家,供药单位,上次进价,数量,管理员 From 采购计划"
        Dim mmetg As New OleDbCommand(fsh, Conn)
        Dim daag As New OleDbDataAdapter
        daag.SelectCommand = mmetg
        Dim tmapg As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim mdsg As New DataSet
        With tmapg.ColumnMappings
            .Add("ID", "ID")
            .Add("计划日期", "计划日期")
            .Add("项目名称", "项目名称")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("供药单位", "供药单位")
            .Add("上次进价", "上次进价")
            .Add("数量", "数量")
            .Add("管理员", "管理员")
        End With
        daag.TableMappings.Add(tmapg)
        daag.Fill(mdsg, "customersg")
        Me.BindingSource1.DataSource = mdsg
        Me.BindingSource1.DataMember = "mapcustg"
        Me.DataGridView1.DataSource = BindingSource1
        Me.DataGridView1.Columns(0).Visible = False
        Me.DataGridView1.Columns(1).Width = 80
        Me.DataGridView1.Columns(2).Width = 90
        Me.DataGridView1.Columns(3).Width = 80
        Me.DataGridView1.Columns(4).Width = 60
        Me.DataGridView1.Columns(5).Width = 80
        Me.DataGridView1.Columns(6).Width = 80
        Me.DataGridView1.Columns(7).Width = 80 '进价
        Me.DataGridView1.Columns(8).Width = 80 '数量
        Me.DataGridView1.Columns(9).Visible = False
        Me.DataGridView1.Columns(7).DefaultCellStyle.Format = "N2" '以小数位二的数字格式。
        '设置格子行背景颜色
        Me.DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(1).ReadOnly = True
        Me.DataGridView1.Columns(2).ReadOnly = True
        Me.DataGridView1.Columns(3).ReadOnly = True
        Me.DataGridView1.Columns(4).ReadOnly = True
        Me.DataGridView1.Columns(5).ReadOnly = True
        Me.DataGridView1.Columns(6).ReadOnly = True
        Me.DataGridView1.Columns(7).ReadOnly = True


        ' The inputs are cleared only after a successful insert. A failed validation returns
        ' earlier and keeps what the user typed.
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        ComboBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Each selected row except the new-row placeholder is deleted from the database by the ID in
    ''' cell 0, then removed from the bound DataRowView, so the grid updates without a reload. For
    ''' example, ID 17 produces "where ID=val('17')".
    ''' </summary>
    Private Sub Button2_Click(ByVal s As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim msg As MsgBoxResult = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "采购计划")

        If msg = vbOK Then
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                If row.IsNewRow = False Then
                    Dim CmdItem As New OleDbCommand
                    CmdItem.CommandText = "DELETE * from 采购计划 where ID=val('" & (row.Cells(0).Value) & "')"
                    CmdItem.Connection = Conn
                    CmdItem.ExecuteNonQuery()
                    CType(row.DataBoundItem, DataRowView).Delete()
                    CmdItem.Dispose()
                End If
            Next row
        End If
    End Sub

    ''' <summary>
    ''' The print form is shown modally and only when the grid has rows.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.RowCount = 0 Then
            Exit Sub
        Else
            Formcaigoujhprint.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Does the same as the Escape key: empties the table, then closes the form.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim qx = "delete * from 采购计划 "
        Dim metqx As New OleDbCommand(qx, Conn)
        metqx.ExecuteNonQuery()
        metqx.Dispose()
        Me.Close()


    End Sub

    '行内容被编辑
    Dim x1 As Integer
    ''' <summary>
    ''' The row comes from CurrentCell. Appending "" turns a DBNull or Nothing cell into a string,
    ''' so Val returns 0 for it. Val also reads leading digits, so "12abc" gives 12.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        x1 = DataGridView1.CurrentCell.RowIndex

        ' Assigning the Double from Val to an Integer rounds to even. For example, "2.6" becomes
        ' 3, "2.5" becomes 2 and "3.5" becomes 4.
        Dim a As Integer = Val(DataGridView1.Item(8, x1).Value & "") '数量
        Dim b As Double = Val(DataGridView1.Item(0, x1).Value & "")
        ' Any nonzero result, including a negative one, takes the quoted-value branch. Zero, or
        ' text Val cannot read, writes a literal 0.
        If a <> 0 Then
            Dim sqlm As String = "update 采购计划 set [数量]='" & a & " ' where ID=val('" & b & "')"
            Dim m As New OleDbCommand(sqlm, Conn)
            m.ExecuteNonQuery()
            m.Dispose()

        Else
            Dim sqlm As String = "update 采购计划 set [数量]=0 where ID=val('" & b & "')"
            Dim m As New OleDbCommand(sqlm, Conn)
            m.ExecuteNonQuery()
            m.Dispose()
        End If
        ' Mono enters the next cell after this event, so the grid is rebound only after that.
        BeginInvoke(New MethodInvoker(AddressOf Reload))
    End Sub

    ''' <summary>
    ''' Rebinding DataSource regenerates the grid's columns. That is why widths, the N2 format,
    ''' colours and read-only flags are applied again after every bind.
    ''' </summary>
    Private Sub Reload()
        '重新装载数据
        Dim fsh = "Select ID,计划日期,项目名称,规格,单位,生产厂家,供药单位,上次进价,数量,管理员 From 采购计划"
        Dim mmetg As New OleDbCommand(fsh, Conn)
        Dim daag As New OleDbDataAdapter
        daag.SelectCommand = mmetg
        Dim tmapg As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim mdsg As New DataSet
        With tmapg.ColumnMappings
            .Add("ID", "ID")
            .Add("计划日期", "计划日期")
            .Add("项目名称", "项目名称")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("供药单位", "供药单位")
            .Add("上次进价", "上次进价")
            .Add("数量", "数量")
            .Add("管理员", "管理员")
        End With
        daag.TableMappings.Add(tmapg)
        daag.Fill(mdsg, "customersg")
        Me.BindingSource1.DataSource = mdsg
        Me.BindingSource1.DataMember = "mapcustg"
        Me.DataGridView1.DataSource = BindingSource1
        Me.DataGridView1.Columns(0).Visible = False
        Me.DataGridView1.Columns(1).Width = 80
        Me.DataGridView1.Columns(2).Width = 90
        Me.DataGridView1.Columns(3).Width = 80
        Me.DataGridView1.Columns(4).Width = 60
        Me.DataGridView1.Columns(5).Width = 80
        Me.DataGridView1.Columns(6).Width = 80
        Me.DataGridView1.Columns(7).Width = 80 '进价
        Me.DataGridView1.Columns(8).Width = 80 '数量
        Me.DataGridView1.Columns(9).Visible = False
        Me.DataGridView1.Columns(7).DefaultCellStyle.Format = "N2" '以小数位二的数字格式。
        '设置格子行背景颜色
        Me.DataGridView1.Columns(1).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(2).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(3).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(4).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(5).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(6).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(7).DefaultCellStyle.BackColor = Color.Bisque
        Me.DataGridView1.Columns(1).ReadOnly = True
        Me.DataGridView1.Columns(2).ReadOnly = True
        Me.DataGridView1.Columns(3).ReadOnly = True
        Me.DataGridView1.Columns(4).ReadOnly = True
        Me.DataGridView1.Columns(5).ReadOnly = True
        Me.DataGridView1.Columns(6).ReadOnly = True
        Me.DataGridView1.Columns(7).ReadOnly = True
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' Draws a 1-based row number near the top-left of each row's bounds, 10 pixels in and 4
        ' down. For example, RowIndex 0 is drawn as "1". Font is read late-bound from sender,
        ' which is the grid.
        Dim brush As Object = Brushes.Black
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Setting e.Handled keeps the Enter character out of the box. The default
        ' Formxiangmuzjmcgjh instance is then opened as an MDI child of Formadmin.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Formxiangmuzjmcgjh.MdiParent = Formadmin
            Formxiangmuzjmcgjh.Show()
            Formxiangmuzjmcgjh.Select()
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        ' Works the same way as TextBox1's Enter handling, but opens Formgongyaocgjh.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Formgongyaocgjh.MdiParent = Formadmin
            Formgongyaocgjh.Show()
            Formgongyaocgjh.Select()
        End If
    End Sub
End Class

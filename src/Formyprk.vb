Imports System.Data.OleDb

''' <summary>
''' Stock-in screen. Lines of one 入库单 are written to 药品入库 with 过账=0; posting adds them to
''' 库存明细 and sets 过账=1. Lines still unposted when the window closes are deleted.
''' </summary>
Public Class Formyprk
    ''' <summary>
    ''' Opened in Load. The cleanup delete in FormClosed runs on it before it is closed.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2 '添加
                Call Button1_Click(Nothing, Nothing)
            Case Keys.F3 '删除
                Call Button2_Click(Nothing, Nothing)
            Case Keys.F4 '打印
                Call Button3_Click(Nothing, Nothing)
            Case Keys.F5 '过账
                Call Button4_Click(Nothing, Nothing)
            Case Keys.Escape '退出
                Me.Close()
        End Select
    End Function

    Private Sub Formyprk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' 入库日期 starts as today, and it is kept for every line of this receipt.
        DateTimePicker1.Value = Today
        ' One 入库单 per opening of the window; the grid lists its lines, posted or not.
        Label14.Text = Format(Now, "yyyyMMddHHmmss")
        ' The stamp has 14 digits, running from year down to second. Each Add writes it as 入库单号,
        ' and Reload and posting filter on it.
        Reload()
    End Sub

    Private Sub Formyprk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The delete must run before Conn.Close, since it needs the open connection.
        Dim cmd As New OleDbCommand("delete * from 药品入库 where 过账=0", Conn)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        Conn.Close()
    End Sub

    ''' <summary>
    ''' The print form reads the grid's BindingSource, so the columns keep the typed 药品入库 names.
    ''' </summary>
    Private Sub Reload()
        ' The full column list is read so that ID, used by delete, and the posting fields stay in
        ' the bound table even though they are hidden.
        Dim cmd As New OleDbCommand("Select ID,入库单号,供药单位,入库日期,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,进货价,零售价,入库数量,过账,项目ID,库存底限,助记码,管理员 From 药品入库 where 入库单号=? ORDER BY ID", Conn)
        cmd.Parameters.AddWithValue("?", Label14.Text)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        da.TableMappings.Add(New System.Data.Common.DataTableMapping("customers", "mapcust"))
        Dim ds As New DataSet
        da.Fill(ds, "customers")
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' These columns stay in the data but are hidden from the grid. They are addressed by name,
        ' not position.
        For Each c As String In {"ID", "入库单号", "过账", "项目ID", "库存底限", "助记码", "管理员"}
            DataGridView1.Columns(c).Visible = False
        Next
        DataGridView1.Columns("入库日期").DefaultCellStyle.Format = "d"
        DataGridView1.Columns("有效日期").DefaultCellStyle.Format = "d"
        DataGridView1.Columns("进货价").DefaultCellStyle.Format = "N2"
        DataGridView1.Columns("零售价").DefaultCellStyle.Format = "N2"
    End Sub

    '添加
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Checks run in screen order: supplier, item, batch, purchase price and quantity. The
        ' first failure shows a message, focuses that field and stops the add.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入供药单位", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        ' Label15 (项目ID) is set only by the item lookup.
        If Trim(Label15.Text) = "" Then
            MsgBox("请输入项目名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            Exit Sub
        End If
        If Trim(TextBox3.Text) = "" Then
            MsgBox("请输入批号", MsgBoxStyle.Exclamation, "操作提示")
            TextBox3.Focus()
            Exit Sub
        End If
        ' Only the purchase price and the quantity must be numeric. 零售价 and 库存底限 go through Val,
        ' which reads a leading number and gives 0 otherwise: Val("12abc") is 12 and Val("") is 0.
        If Not IsNumeric(TextBox6.Text) Then
            MsgBox("请输入进货价", MsgBoxStyle.Exclamation, "操作提示")
            TextBox6.Focus()
            Exit Sub
        End If
        If Not IsNumeric(TextBox8.Text) Then
            MsgBox("请输入入库数量", MsgBoxStyle.Exclamation, "操作提示")
            TextBox8.Focus()
            Exit Sub
        End If

        ' The seventeen placeholders bind by position. 过账 is the literal 0 between 入库数量 and 项目ID,
        ' so the parameter list skips it.
        Dim sql As String = "INSERT into 药品入库([入库单号],[供药单位],[入库日期],[项目类型],[项目名称],[批号],[有效日期],[生产厂家],[规格],[单位],[进货价],[零售价],[入库数量],[过账],[项目ID],[库存底限],[助记码],[管理员]) values(?,?,?,?,?,?,?,?,?,?,?,?,?,0,?,?,?,?)"
        Dim cmd As New OleDbCommand(sql, Conn)
        cmd.Parameters.AddWithValue("?", Label14.Text)
        cmd.Parameters.AddWithValue("?", TextBox1.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker1.Value.Date)
        cmd.Parameters.AddWithValue("?", Label17.Text)
        cmd.Parameters.AddWithValue("?", TextBox2.Text)
        cmd.Parameters.AddWithValue("?", TextBox3.Text)
        cmd.Parameters.AddWithValue("?", DateTimePicker2.Value.Date)
        cmd.Parameters.AddWithValue("?", TextBox4.Text)
        cmd.Parameters.AddWithValue("?", TextBox5.Text)
        cmd.Parameters.AddWithValue("?", ComboBox1.Text)
        cmd.Parameters.AddWithValue("?", CDec(TextBox6.Text))
        cmd.Parameters.AddWithValue("?", Val(TextBox7.Text))
        ' CInt rounds ties to even, so a quantity of 2.5 is stored as 2.
        cmd.Parameters.AddWithValue("?", CInt(TextBox8.Text))
        cmd.Parameters.AddWithValue("?", Label15.Text)
        cmd.Parameters.AddWithValue("?", Val(Label16.Text))
        cmd.Parameters.AddWithValue("?", Label18.Text)
        cmd.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Reloading shows the new line in the grid at once. The grid is also what the print form
        ' reads.
        Reload()

        ' Supplier and dates stay for the next line of the same 入库单.
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        TextBox6.Clear()
        TextBox7.Clear()
        TextBox8.Clear()
        ComboBox1.Text = ""
        ' Clearing Label15 means the next line must come through the item lookup again, because
        ' Add refuses an empty Label15.
        Label15.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Label18.Text = ""
        TextBox2.Focus()
    End Sub

    '删除: posted lines stay
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "操作提示") <> MsgBoxResult.Ok Then Exit Sub
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            ' The 过账=0 condition leaves posted lines in place even when they are selected. The
            ' Reload that follows shows which rows were really removed.
            Dim cmd As New OleDbCommand("delete * from 药品入库 where ID=? and 过账=0", Conn)
            cmd.Parameters.AddWithValue("?", row.Cells("ID").Value)
            cmd.ExecuteNonQuery()
            cmd.Dispose()
        Next
        Reload()
    End Sub

    '打印
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' ShowDialog blocks this form until the print form closes. With an empty grid nothing
        ' opens.
        If DataGridView1.RowCount <> 0 Then Formyprkprint.ShowDialog()
    End Sub

    ''' <summary>
    ''' 过账: each unposted line adds its quantity to the 库存明细 row of its 项目ID+批号+有效日期,
    ''' made when there is none. Posted lines are not read again, so a second press does nothing.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The order of these columns matters: the first twelve feed the 库存明细 insert by index.
        Dim cmd As New OleDbCommand("Select 供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,入库数量,项目ID,库存底限,助记码 From 药品入库 where 入库单号=? and 过账=0", Conn)
        cmd.Parameters.AddWithValue("?", Label14.Text)
        Dim rd As OleDbDataReader = cmd.ExecuteReader()
        While rd.Read()
            ' Stock is keyed by 项目ID, 批号 and 有效日期. The update's row count tells whether that key
            ' already exists.
            Dim up As New OleDbCommand("update 库存明细 set 库存数量=库存数量+? where 项目ID=? and 批号=? and 有效日期=?", Conn)
            up.Parameters.AddWithValue("?", rd("入库数量"))
            up.Parameters.AddWithValue("?", rd("项目ID"))
            up.Parameters.AddWithValue("?", rd("批号"))
            up.Parameters.AddWithValue("?", rd("有效日期"))
            ' Zero rows updated means a new batch. For example, 10 units of a batch not yet in
            ' stock insert a row of 10, and a later 5 of the same key raise it to 15.
            If up.ExecuteNonQuery() = 0 Then
                Dim ins As New OleDbCommand("INSERT into 库存明细([供药单位],[项目类型],[项目名称],[批号],[有效日期],[生产厂家],[规格],[单位],[库存数量],[项目ID],[库存底限],[助记码],[管理员]) values(?,?,?,?,?,?,?,?,?,?,?,?,?)", Conn)
                ' rd(0) to rd(11) map in order onto the insert's first twelve columns, so 入库数量
                ' lands in 库存数量.
                For i As Integer = 0 To 11
                    ins.Parameters.AddWithValue("?", rd(i))
                Next
                ' The 13th value, 管理员, is the user currently logged in, not the one who entered
                ' the line.
                ins.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
                ins.ExecuteNonQuery()
                ins.Dispose()
            End If
            up.Dispose()
        End While
        rd.Close()
        cmd.Dispose()

        ' The flag is set only after every line has been applied, and only for this receipt's
        ' unposted lines.
        Dim post As New OleDbCommand("update 药品入库 set 过账=1 where 入库单号=? and 过账=0", Conn)
        post.Parameters.AddWithValue("?", Label14.Text)
        post.ExecuteNonQuery()
        post.Dispose()
        ' The reload shows the lines with their new posted state.
        Reload()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter opens the supplier lookup, which writes the chosen name back into TextBox1.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Formgongyao.MdiParent = Formadmin
            Formgongyao.Show()
            Formgongyao.Select()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Enter opens the item lookup, which fills the item fields and Label15-18.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Formxiangmuzjm.MdiParent = Formadmin
            Formxiangmuzjm.Show()
            Formxiangmuzjm.Select()
        End If
    End Sub
End Class

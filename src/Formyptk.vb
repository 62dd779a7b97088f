' Keeps a list of drug-return entries in the 药品退库 table of an Access database, using one OleDb
' connection that the form opens on load and closes when it closes. Entries typed into the input
' boxes are inserted with the 退库 flag at 0, and the grid is reloaded to list every flag-0 row. F2
' or Button2 sets the flag to 1 on every row of the table. Closing the form by Button3, by Esc or
' in any other way deletes the rows whose flag is still 0. Each grid reload builds a new adapter
' and DataSet with the same layout, so the column indexes used for hiding and sizing depend on the
' SELECT column order.
Imports System.Data.Common
Imports System.Data.OleDb

Public Class Formyptk
    ''' <summary>
    ''' Every handler shares this connection. It is opened in Formyptk_Load and closed only in
    ''' Formyptk_FormClosed, so any command run before Load or after FormClosed would find it not
    ''' open.
    ''' </summary>
    Dim Conn As OleDb.OleDbConnection
    ''' <summary>
    ''' The ACE OLEDB 12.0 provider, which can open the .accdb format named in Database.
    ''' </summary>
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' The path is relative to Application.StartupPath, so the .accdb file must sit in a database
    ''' subfolder beside the executable. Load joins this string to Provider with a semicolon.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' Shows Formlb as an MDI child of Formadmin. Select gives it focus even when it was already
    ''' open.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Formlb.MdiParent = Formadmin
        Formlb.Show()
        Formlb.Select()
    End Sub

    ''' <summary>
    ''' Runs on every close path, including after Button3 and Esc have already run the same delete.
    ''' The delete must come before Conn.Close because its command uses the shared connection.
    ''' </summary>
    Private Sub Formyptk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim command3 As OleDb.OleDbCommand
        command3 = New OleDb.OleDbCommand
        ' Removes entries that were entered but never confirmed, because F2 and Button2 move every
        ' row's flag to 1.
        command3.CommandText = "DELETE * from 药品退库 where 退库=0"
        command3.Connection = Conn
        command3.ExecuteNonQuery()

        command3.Dispose()

        Conn.Close()
    End Sub

    Private Sub Formyptk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every other handler relies on this open. The connection then stays open for the life of
        ' the form.
        Conn = New OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        ' Fills the type drop-down with one item per row of the 类别 table. Text is then blanked so
        ' that no type is preselected.
        ComboBox1.Items.Clear()
        Dim sqlString As String = "Select * From 类别"
        Dim command As OleDb.OleDbCommand = New OleDb.OleDbCommand(sqlString, Conn)
        Dim dataReader As OleDb.OleDbDataReader = command.ExecuteReader()
        While dataReader.Read()
            ComboBox1.Items.Add(dataReader.Item("类别"))
        End While
        dataReader.Close()
        command.Dispose()
        ComboBox1.Text = ""

        ' The first grid lists only rows whose flag is 2, highest ID first. The entry, F2 and
        ' delete paths instead reload the rows with flag 0.
        Dim sqlString5 As String = "Select ID,类型,项目名称,单位,库存数量,批号,有效日期,数量,退库 From 药品退库 where 退库=2 ORDER BY ID DESC"
        Dim command5 As System.Data.OleDb.OleDbCommand
        command5 = New System.Data.OleDb.OleDbCommand(sqlString5, Conn)
        Dim dataAdaptercx As New System.Data.OleDb.OleDbDataAdapter()
        dataAdaptercx.SelectCommand = command5
        ' The adapter fills a source table named customersg, and this mapping renames it to
        ' mapcustg inside the DataSet. DataMember must therefore name mapcustg. The column
        ' mappings keep every name unchanged.
        Dim myDataTableMappingcx As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim dataSetcx As New DataSet()
        With myDataTableMappingcx.ColumnMappings
            .Add("ID", "ID")
            .Add("类型", "类型")
            .Add("项目名称", "项目名称")
            .Add("单位", "单位")
            .Add("库存数量", "库存数量")
            .Add("批号", "批号")
            .Add("有效日期", "有效日期")
            .Add("数量", "数量")
            .Add("退库", "退库")

        End With



        dataAdaptercx.TableMappings.Add(myDataTableMappingcx)
        dataAdaptercx.Fill(dataSetcx, "customersg")
        DataGridView1.DataSource = dataSetcx
        DataGridView1.DataMember = "mapcustg"
        ' The indexes follow the SELECT order: 0 is ID and 8 is 退库, and both are hidden, while 1
        ' to 7 get fixed widths. Adding or reordering columns in the query shifts these indexes.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 90
        DataGridView1.Columns(2).Width = 110
        DataGridView1.Columns(3).Width = 80
        DataGridView1.Columns(4).Width = 90
        DataGridView1.Columns(5).Width = 90
        DataGridView1.Columns(6).Width = 90
        DataGridView1.Columns(7).Width = 80
        DataGridView1.Columns(8).Visible = False
    End Sub


    ''' <summary>
    ''' Discards the unconfirmed flag-0 entries and then closes the form. FormClosed then runs the
    ''' same delete again before closing the connection.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim commandmddl As OleDb.OleDbCommand
        commandmddl = New OleDb.OleDbCommand
        commandmddl.CommandText = "DELETE * from 药品退库 where 退库=0"
        commandmddl.Connection = Conn
        commandmddl.ExecuteNonQuery()

        commandmddl.Dispose()

        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 and Esc are handled here and go no further; any other key goes on to normal
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F2 and Esc fall through to Return True, so the key is consumed there, while Case Else
        ' returns the base result directly. Button2_Click is called with Nothing for both
        ' arguments, which it does not use.
        Select Case keyData
            Case Keys.F2
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Dim commandmddl As OleDb.OleDbCommand
                commandmddl = New OleDb.OleDbCommand
                ' Esc performs the same discard as Button3 before closing the form.
                commandmddl.CommandText = "DELETE * from 药品退库 where 退库=0"
                commandmddl.Connection = Conn
                commandmddl.ExecuteNonQuery()

                commandmddl.Dispose()
                '关闭窗口
                Me.Close()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function

    ''' <summary>
    ''' Enter in the name box opens Formxiangmuzjmtk as an MDI child of Formadmin. Other keys are
    ''' left to the text box.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Formxiangmuzjmtk.MdiParent = Formadmin
            Formxiangmuzjmtk.Show()
            Formxiangmuzjmtk.Select()
        End If
    End Sub


    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every row in 药品退库 is set to flag 1 whatever its current
    ''' flag. The grid is then rebuilt with the same layout as the other reloads.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sqlString2 As String = "UPDATE 药品退库 set [退库]=1"
        Dim command2 As System.Data.OleDb.OleDbCommand
        command2 = New System.Data.OleDb.OleDbCommand(sqlString2, Conn)
        command2.ExecuteNonQuery()

        command2.Dispose()


        ' Because every row was just set to 1, this query for flag 0 normally returns nothing,
        ' leaving the grid with its columns but no rows.
        Dim sqlString4 As String = "Select ID,类型,项目名称,单位,库存数量,批号,有效日期,数量,退库 From 药品退库 where 退库=0 ORDER BY ID DESC"
        Dim command4 As System.Data.OleDb.OleDbCommand
        command4 = New System.Data.OleDb.OleDbCommand(sqlString4, Conn)
        Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter()
        dataAdapter.SelectCommand = command4
        Dim myDataTableMapping As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim dataSet As New DataSet()
        With myDataTableMapping.ColumnMappings
            .Add("ID", "ID")
            .Add("类型", "类型")
            .Add("项目名称", "项目名称")
            .Add("单位", "单位")
            .Add("库存数量", "库存数量")
            .Add("批号", "批号")
            .Add("有效日期", "有效日期")
            .Add("数量", "数量")
            .Add("退库", "退库")
        End With

        dataAdapter.TableMappings.Add(myDataTableMapping)
        dataAdapter.Fill(dataSet, "customersg")
        DataGridView1.DataSource = dataSet
        DataGridView1.DataMember = "mapcustg"
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 90
        DataGridView1.Columns(2).Width = 110
        DataGridView1.Columns(3).Width = 80
        DataGridView1.Columns(4).Width = 90
        DataGridView1.Columns(5).Width = 90
        DataGridView1.Columns(6).Width = 90
        DataGridView1.Columns(7).Width = 80
        DataGridView1.Columns(8).Visible = False
    End Sub


    ''' <summary>
    ''' Draws a 1-based row number in the row header. For example, RowIndex 0 is drawn as "1", 10
    ''' pixels right of and 4 pixels below the row's top-left corner, in the grid's font.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint


        Dim brush As Object    'object类型，新建一个实例对象brush
        brush = Brushes.Black    '定义刷子所用颜色
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        '从0向下循环添加行号，偏移量如下，考虑到了行列标题
    End Sub
    ''' <summary>
    ''' Asks once for confirmation, then deletes each selected row from the database unless it is
    ''' the new-row placeholder. The grid is reloaded with the flag-0 rows whether the prompt was
    ''' confirmed or cancelled.
    ''' </summary>
    Private Sub delToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles delToolStripMenuItem.Click
        Dim bs As MsgBoxResult
        bs = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "药品退库")
        Dim commandblscdele As OleDb.OleDbCommand
        If bs = MsgBoxResult.Ok Then
            For Each item As DataGridViewRow In DataGridView1.SelectedRows
                If item.IsNewRow = False Then
                    commandblscdele = New OleDb.OleDbCommand
                    ' The ID is passed as text and turned back into a number by Val in the SQL, so
                    ' an ID of 57 is sent as "57" and the condition becomes ID=57. OleDb binds ?
                    ' placeholders by position, so the name @ID plays no part.
                    commandblscdele.CommandText = "DELETE * from 药品退库 where ID=val(?)"
                    commandblscdele.Parameters.AddWithValue("@ID", Convert.ToString(item.Cells(0).Value))
                    commandblscdele.Connection = Conn
                    commandblscdele.ExecuteNonQuery()
                    ' Removes the row from the bound DataSet as well, so the grid matches the
                    ' database before the reload replaces the DataSet.
                    CType(item.DataBoundItem, DataRowView).Delete()
                    commandblscdele.Dispose()
                End If
            Next
        End If



        Dim sqlString5 As String = "Select ID,类型,项目名称,单位,库存数量,批号,有效日期,数量,退库 From 药品退库 where 退库=0 ORDER BY ID DESC"
        Dim command5 As System.Data.OleDb.OleDbCommand
        command5 = New System.Data.OleDb.OleDbCommand(sqlString5, Conn)
        Dim dataAdaptercx As New System.Data.OleDb.OleDbDataAdapter()
        dataAdaptercx.SelectCommand = command5
        Dim myDataTableMappingcx As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
        Dim dataSetcx As New DataSet()
        With myDataTableMappingcx.ColumnMappings
            .Add("ID", "ID")
            .Add("类型", "类型")
            .Add("项目名称", "项目名称")
            .Add("单位", "单位")
            .Add("库存数量", "库存数量")
            .Add("批号", "批号")
            .Add("有效日期", "有效日期")
            .Add("数量", "数量")
            .Add("退库", "退库")

        End With



        dataAdaptercx.TableMappings.Add(myDataTableMappingcx)
        dataAdaptercx.Fill(dataSetcx, "customersg")
        DataGridView1.DataSource = dataSetcx
        DataGridView1.DataMember = "mapcustg"

        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 90
        DataGridView1.Columns(2).Width = 110
        DataGridView1.Columns(3).Width = 80
        DataGridView1.Columns(4).Width = 90
        DataGridView1.Columns(5).Width = 90
        DataGridView1.Columns(6).Width = 90
        DataGridView1.Columns(7).Width = 80
        DataGridView1.Columns(8).Visible = False
    End Sub


    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab, which moves focus to the next control in tab
    ''' order.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the quantity box validates and saves one entry. Type, name and quantity are
    ''' required and are checked in that order; the first empty one gets focus and stops the save.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True

            If Trim(Me.ComboBox1.Text) = "" Then
                MsgBox("请输入退药类型", MsgBoxStyle.Exclamation, "操作提示")
                ComboBox1.Focus()
                Exit Sub
            End If

            If Trim(Me.TextBox1.Text) = "" Then
                MsgBox("请输入项目名称", MsgBoxStyle.Exclamation, "操作提示")
                TextBox1.Focus()
                Exit Sub
            End If


            If Trim(Me.TextBox5.Text) = "" Then
                MsgBox("请输入数量", MsgBoxStyle.Exclamation, "操作提示")
                TextBox5.Focus()
                Exit Sub
            End If

            '此段判断文本框中是否输入了数字，不是数字弹出错误对话框
            If Not IsNumeric(TextBox5.Text) And TextBox5.Text <> "" Then
                ' This is reached only for a non-numeric quantity such as "abc", while "3" or
                ' "2.5" pass. Only this field is tested, and the other boxes are stored as typed.
                MsgBox("输入的不是数字，请重新输入！ ", vbExclamation, "错误 ")
                TextBox5.Clear()
                TextBox5.Focus()
                Exit Sub
            End If

            '使用INSERT语句，将输入到本地表的数据实时更新到ACCESS数据库
            'VB2005 数据库ACCESS的操作
            Dim sqlStringinsert As String = "INSERT into 药品退库([类型],[项目名称],[单位],[库存数量],[批号],[有效日期],[数量],[退库]) values(?,?,?,?,?,?,?,0)"
            Dim commandinsert As System.Data.OleDb.OleDbCommand
            commandinsert = New System.Data.OleDb.OleDbCommand(sqlStringinsert, Conn)
            ' The insert's last value is a literal 0, so every new entry starts unconfirmed and is
            ' deleted on close unless F2 or Button2 runs first. The seven ? placeholders are bound
            ' by position, so these AddWithValue calls must stay in the column order of the
            ' INSERT. Every value is passed as the control's text.
            commandinsert.Parameters.AddWithValue("@类型", ComboBox1.Text)
            commandinsert.Parameters.AddWithValue("@项目名称", TextBox1.Text)
            commandinsert.Parameters.AddWithValue("@单位", ComboBox2.Text)
            commandinsert.Parameters.AddWithValue("@库存数量", TextBox2.Text)
            commandinsert.Parameters.AddWithValue("@批号", TextBox3.Text)
            commandinsert.Parameters.AddWithValue("@有效日期", TextBox4.Text)
            commandinsert.Parameters.AddWithValue("@数量", TextBox5.Text)
            commandinsert.ExecuteNonQuery()

            commandinsert.Dispose()

            ' Reloads the flag-0 rows, so the new entry appears at the top when its ID is the
            ' highest.
            Dim sqlString4 As String = "Select ID,类型,项目名称,单位,库存数量,批号,有效日期,数量,退库 From 药品退库 where 退库=0 ORDER BY ID DESC"
            Dim command4 As System.Data.OleDb.OleDbCommand
            command4 = New System.Data.OleDb.OleDbCommand(sqlString4, Conn)
            Dim dataAdapter As New System.Data.OleDb.OleDbDataAdapter()
            dataAdapter.SelectCommand = command4
            Dim myDataTableMapping As New System.Data.Common.DataTableMapping("customersg", "mapcustg")
            Dim dataSet As New DataSet()
            With myDataTableMapping.ColumnMappings
                .Add("ID", "ID")
                .Add("类型", "类型")
                .Add("项目名称", "项目名称")
                .Add("单位", "单位")
                .Add("库存数量", "库存数量")
                .Add("批号", "批号")
                .Add("有效日期", "有效日期")
                .Add("数量", "数量")
                .Add("退库", "退库")

            End With

            dataAdapter.TableMappings.Add(myDataTableMapping)
            dataAdapter.Fill(dataSet, "customersg")
            DataGridView1.DataSource = dataSet
            DataGridView1.DataMember = "mapcustg"
            DataGridView1.Columns(0).Visible = False
            DataGridView1.Columns(1).Width = 90
            DataGridView1.Columns(2).Width = 110
            DataGridView1.Columns(3).Width = 80
            DataGridView1.Columns(4).Width = 90
            DataGridView1.Columns(5).Width = 90
            DataGridView1.Columns(6).Width = 90
            DataGridView1.Columns(7).Width = 80
            DataGridView1.Columns(8).Visible = False
            ''重新将清空的textbox 获取焦点
            ComboBox2.Text = ""

            ' ComboBox1 keeps its value, so consecutive entries of the same type need only a new
            ' name and quantity.
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            TextBox5.Clear()


            ' Focus returns to the name box, where Enter opens Formxiangmuzjmtk for the next
            ' entry.
            Me.TextBox1.Focus()

        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
End Class

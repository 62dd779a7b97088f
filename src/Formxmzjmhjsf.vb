' Lets the user pick an in-stock, unexpired inventory batch and sends its details back to
' Formhuajiasf. On load the form opens one OLE DB connection to the Access database and takes the
' search code from Formhuajiasf.TextBox5. It then fills the grid with matching rows of 库存明细, and
' each edit of TextBox1 reruns that query as a prefix match on 助记码. Pressing Enter copies the
' current row into Formhuajiasf, looks up its 零售价 in 项目收费字典, and closes this form, which also
' closes the shared connection.
Imports System.Data.OleDb
Public Class Formxmzjmhjsf
    ''' <summary>
    ''' Shared connection: opened in Load, reused by the TextChanged and KeyDown queries, closed in
    ''' FormClosed.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider As Object = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database As Object = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    '检索所用到的变量
    Dim Cmd As OleDbCommand, Rd As OleDbDataReader, Sql As String

    Private Sub Formxmzjmhjsf_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxmzjmhjsf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Provider and Database are joined with ";" into one connection string, and the database
        ' file sits in a database folder under Application.StartupPath.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()

        ' The connection has to be open before this assignment, because changing TextBox1.Text can
        ' raise TextChanged, which queries through Conn.
        TextBox1.Text = Formhuajiasf.TextBox5.Text

        Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细 where 助记码 like ? and 库存数量>0 and 有效日期>#" & Now.ToShortDateString & "#"
        Cmd = New OleDbCommand(Sql, Conn)
        ' The trailing % turns LIKE into a prefix match: "abc" becomes "abc%" and matches every
        ' code that starts with abc.
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")
        Dim da As New OleDbDataAdapter()
        da.SelectCommand = Cmd
        '1. 创建 DataTableMapping 对象，可看作是针对单个表的映射
        Dim tMap As New System.Data.Common.DataTableMapping("customers", "mapcust")
        '2. 创建 DataSet 对象
        Dim ds As New DataSet()
        '3. 创建列的映射
        With tMap.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("供药单位", "供药单位")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("批号", "批号")
            .Add("有效日期", "有效日期")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("库存数量", "库存数量")
        End With
        '4. 将 DataTableMapping 加入到 DataAdapter 的 TableMappings 中
        da.TableMappings.Add(tMap)
        '5. 填充 DataSet 
        da.Fill(ds, "customers")

        '== 关联 DataGrid 
        DataGridView1.DataSource = ds
        ' The grid binds to the mapped name "mapcust", not to "customers", which is the source
        ' name given to Fill.
        DataGridView1.DataMember = "mapcust"

        ' Indices follow the SELECT column order (0 项目ID … 9 库存数量), so only 项目名称, 批号, 有效日期, 单位 and
        ' 库存数量 stay visible. Reordering the SELECT shifts these indices and the cells read in
        ' KeyDown.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(3).Width = 120
        DataGridView1.Columns(4).Width = 110
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(8).Width = 100
        DataGridView1.Columns(9).Width = 100


    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' With an empty grid there is no current row, so Enter does nothing.
            If DataGridView1.RowCount <> 0 Then
                ' Cells are read by SELECT position: 2 type, 3 name, 7 规格, 8 unit, 0 item ID, 5
                ' expiry date, 4 batch number, 1 supplier.
                Formhuajiasf.Label18.Text = DataGridView1.CurrentRow.Cells(2).Value()
                Formhuajiasf.TextBox5.Text = DataGridView1.CurrentRow.Cells(3).Value()
                Formhuajiasf.TextBox6.Text = DataGridView1.CurrentRow.Cells(7).Value()
                Formhuajiasf.ComboBox2.Text = DataGridView1.CurrentRow.Cells(8).Value()
                Formhuajiasf.Label16.Text = DataGridView1.CurrentRow.Cells(0).Value()
                Formhuajiasf.Label19.Text = DataGridView1.CurrentRow.Cells(5).Value()
                Formhuajiasf.Label20.Text = DataGridView1.CurrentRow.Cells(4).Value()
                Formhuajiasf.Label21.Text = DataGridView1.CurrentRow.Cells(1).Value()


                Dim lsjcount As Double
                Dim cmdcount As OleDbCommand
                cmdcount = New OleDbCommand
                ' count(零售价) counts only rows of this item whose price is not null, so an item
                ' that has no priced row ends up showing "0".
                cmdcount.CommandText = "select count(零售价) From 项目收费字典 where 项目ID=?"
                cmdcount.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                cmdcount.Connection = Conn
                lsjcount = cmdcount.ExecuteScalar
                If lsjcount > 0 Then
                    '查询零售价
                    Dim sqllsj As String
                    Dim cmdlsj As OleDbCommand
                    Dim rdlsj As OleDbDataReader
                    sqllsj = "Select 零售价 From 项目收费字典 where 项目ID=?"
                    cmdlsj = New OleDbCommand(sqllsj, Conn)
                    cmdlsj.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                    rdlsj = cmdlsj.ExecuteReader
                    ' If several rows match the item ID, each one overwrites TextBox7, so the last
                    ' row read supplies the price.
                    Do Until rdlsj.Read = False
                        Formhuajiasf.TextBox7.Text = rdlsj.Item(0)
                    Loop
                    cmdlsj.Dispose()
                Else
                    Formhuajiasf.TextBox7.Text = "0"

                End If
                ' Closing raises FormClosed, which closes Conn, so every query must finish before
                ' this line.
                Me.Close()
                Formhuajiasf.TextBox8.Focus()
            End If
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush As Object = Brushes.Black
        ' Draws a one-based row number (RowIndex 0 shows "1") 10 px right of and 4 px below the
        ' row's top-left corner, in the row-header area.
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细 where 库存数量>0 and 有效日期>?"
        If TextBox1.Text <> "" Then
            ' Prefix match on the typed length. For example, "abc" gives left(助记码,3)='abc'. With
            ' empty text there is no code placeholder, so only the date parameter is added below.
            Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细 where left(助记码," & Len(TextBox1.Text) & ")=?  and 库存数量>0 and 有效日期>?"
        End If

        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If
        ' As at Load, zero-stock and expired batches are left out.
        Cmd.Parameters.AddWithValue("?", Today)
        Dim da As New OleDbDataAdapter()
        da.SelectCommand = Cmd
        '1. 创建 DataTableMapping 对象，可看作是针对单个表的映射
        Dim tMap As New System.Data.Common.DataTableMapping("customers", "mapcust")
        '2. 创建 DataSet 对象
        Dim ds As New DataSet()
        '3. 创建列的映射
        With tMap.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("供药单位", "供药单位")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("批号", "批号")
            .Add("有效日期", "有效日期")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("库存数量", "库存数量")
        End With
        '4. 将 DataTableMapping 加入到 DataAdapter 的 TableMappings 中
        da.TableMappings.Add(tMap)
        '5. 填充 DataSet
        da.Fill(ds, "customers")

        '== 关联 DataGrid 
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"

        ' Each edit binds a fresh DataSet, so the grid's columns are rebuilt, and hiding and
        ' widths must be applied again with the same indices as in Load.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(3).Width = 120
        DataGridView1.Columns(4).Width = 110
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(8).Width = 100
        DataGridView1.Columns(9).Width = 100

    End Sub
End Class

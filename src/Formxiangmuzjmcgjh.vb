' Lets the user choose an entry from 项目收费字典 by a 助记码 prefix for Formcaigoujh and fills in a
' purchase price taken from posted 药品入库 rows. Load opens the connection, seeds the search box from
' Formcaigoujh.TextBox1 and binds the grid, and each edit of the box re-queries. Enter copies the
' row's name, 规格, 单位 and 生产厂家 back, then looks up the price with the same connection. It then
' closes the form, and FormClosed closes the connection.
Imports System.Data.OleDb

Public Class Formxiangmuzjmcgjh
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" + Application.StartupPath + "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Cmd As OleDbCommand, Rd As OleDbDataReader
    Dim Sql As String

    Private Sub Formxiangmuzjmcgjh_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxiangmuzjmcgjh_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider + ";" + Database)
        ' The connection is opened before TextBox1 is assigned, since a changed text raises
        ' TextChanged, which queries through Conn.
        Conn.Open()
        TextBox1.Text = Formcaigoujh.TextBox1.Text

        Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典 where 助记码 like ?"
        Cmd = New OleDbCommand(Sql, Conn)
        ' The parameter is the prefix plus "%", so "ab" lists every code beginning with "ab".
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")

        Dim Da As New OleDbDataAdapter
        Da.SelectCommand = Cmd
        ' Rows from source table "customers" land in DataSet table "mapcust", which DataMember
        ' must name.
        Dim Dm As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim Ds As New DataSet
        With Dm.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("项目名称", "项目名称")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
        End With
        Da.TableMappings.Add(Dm)
        Da.Fill(Ds, "customers")
        DataGridView1.DataSource = Ds
        DataGridView1.DataMember = "mapcust"

        ' Positions follow the SELECT order: 项目ID is hidden but kept for the price lookups in the
        ' Enter handler.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 100
        DataGridView1.Columns(4).Width = 100
        DataGridView1.Columns(5).Width = 100
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim Cmd1 As OleDbCommand
            Dim i As Double
            Dim strSql1 As String
            Dim cmd2 As OleDbCommand
            Dim rd2 As OleDbDataReader
            Dim strSql2 As String

            If DataGridView1.RowCount <> 0 Then
                ' Cells are read by position: cell 1 (name) goes to TextBox1, 3 (规格) to TextBox2,
                ' 4 (单位) to ComboBox1 and 2 (生产厂家) to TextBox3. Appending "" turns a null cell
                ' into an empty string.
                Formcaigoujh.TextBox1.Text = DataGridView1.CurrentRow.Cells(1).Value
                Formcaigoujh.TextBox2.Text = DataGridView1.CurrentRow.Cells(3).Value & ""
                Formcaigoujh.ComboBox1.Text = DataGridView1.CurrentRow.Cells(4).Value & ""
                Formcaigoujh.TextBox3.Text = DataGridView1.CurrentRow.Cells(2).Value & ""

                ' Counts posted (过账=1) 药品入库 rows for the selected 项目ID, which is passed as a
                ' string. The price query runs only when that count is nonzero; with none,
                ' TextBox5 shows "0.00".
                strSql1 = "Select count(*) From 药品入库 where 项目ID=? and 过账=1"
                Cmd1 = New OleDbCommand(strSql1, Conn)
                Cmd1.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                i = Cmd1.ExecuteScalar
                If i = 0 Then
                    Formcaigoujh.TextBox5.Text = "0.00"
                Else
                    ' The Last aggregate returns a single row, and the loop writes it with two
                    ' decimals, so 12.5 shows as "12.50".
                    strSql2 = "Select last(进货价) From 药品入库 where 项目ID=? and 过账=1"
                    cmd2 = New OleDbCommand(strSql2, Conn)
                    cmd2.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                    rd2 = cmd2.ExecuteReader()
                    While (rd2.Read())
                        Formcaigoujh.TextBox5.Text = Format(rd2.Item(0), "0.00")
                    End While
                    rd2.Close()
                    cmd2.Dispose()
                End If
                Cmd1.Dispose()
            End If

            ' This sits outside the RowCount check, so Enter on an empty grid still closes the
            ' form and moves focus to Formcaigoujh.TextBox4.
            Me.Close()
            Formcaigoujh.TextBox4.Focus()
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim linebrush = Brushes.Black
        ' Draws the one-based row number at offset (10, 4) within the row's bounds.
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, linebrush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典"
        ' The prefix length is built into the SQL and the text is bound as a parameter, so "ab"
        ' becomes left(助记码,2)=? with "ab". An empty box drops the WHERE clause and lists every
        ' entry.
        If TextBox1.Text <> "" Then Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典 where left(助记码," & Len(TextBox1.Text) & ")=?"
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then Cmd.Parameters.AddWithValue("?", TextBox1.Text)

        Dim Da As New OleDbDataAdapter
        Da.SelectCommand = Cmd
        Dim Dm As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim Ds As New DataSet
        With Dm.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("项目名称", "项目名称")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
        End With
        Da.TableMappings.Add(Dm)
        Da.Fill(Ds, "customers")
        DataGridView1.DataSource = Ds
        DataGridView1.DataMember = "mapcust"

        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 100
        DataGridView1.Columns(4).Width = 100
        DataGridView1.Columns(5).Width = 100
    End Sub
End Class

' Lets the user pick a 供药单位 record by 助记码 prefix and hands its 名称 back to Formcaigoujh. Load opens
' Conn, copies the prefix from Formcaigoujh.TextBox4 and fills the grid. Each edit of TextBox1
' runs a new query through the same Conn. Pressing Enter in the grid writes the current row's 名称
' into Formcaigoujh.TextBox4, closes this form and moves focus to Formcaigoujh.TextBox6. Conn
' stays open from Load until FormClosed closes it, so every query here runs between those two
' events.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Data
Public Class Formgongyaocgjh
    '实现数据链接
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    ''' <summary>
    ''' Load joins this with Provider to build the connection string; the database file is looked up
    ''' in the database folder under the executable's startup path.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=<DB_PASSWORD>"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    Private Sub Formgongyaocgjh_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closes the connection opened in Load, which every query in this form reuses.
        Conn.Close()
    End Sub

    Private Sub Formgongyaocgjh_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New System.Data.OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' If this changes TextBox1's text, TextChanged fires and queries through Conn, so the
        ' connection has to be opened first.
        TextBox1.Text = Formcaigoujh.TextBox4.Text
        Sql = "Select 编号,名称,ID,助记码 From 供药单位 where 助记码 like ?"
        Cmd = New OleDbCommand(Sql, Conn)
        ' The trailing % turns the text into a prefix match, so ab matches any 助记码 that starts
        ' with ab.
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' --- define a new table mapping named Customers  ---
        Dim mapcust As DataTableMapping = New DataTableMapping("customers", "mapcust")
        Dim myds As DataSet = New DataSet()
        With mapcust.ColumnMappings
            .Add("编号", "编号")
            .Add("名称", "名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
        End With

        da.TableMappings.Add(mapcust)
        ' --- specifies the DataSet and the DataTable to bind to the DataGrid ---
        da.Fill(myds, "customers")
        DataGridView1.DataSource = myds
        DataGridView1.DataMember = "mapcust"
        ' Column indexes follow the select order: 0 is 编号, 1 is 名称, 2 is ID (hidden), and 3 is
        ' 助记码.
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(1).Width = 320
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 100
    End Sub
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Keeps CurrentRow from being read when the filter returned no rows; the form still
            ' closes either way.
            If DataGridView1.RowCount <> 0 Then
                ' Cells(1) is 名称, the value handed back to the calling form.
                Formcaigoujh.TextBox4.Text = DataGridView1.CurrentRow.Cells(1).Value
            End If
            Me.Close()
            Formcaigoujh.TextBox6.Focus()
        End If
    End Sub
    '在数据表格中显示序号
    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim b As Object
        b = Brushes.Black
        ' Draws the 1-based row number, so row index 0 shows 1, at 10 px right and 4 px down from
        ' the row's top-left corner, inside the row header; sender.Font is resolved late-bound
        ' under Option Strict Off.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 编号,名称,ID,助记码 From 供药单位"
        ' An empty box keeps the unfiltered query and lists every row.
        If TextBox1.Text <> "" Then
            ' The prefix length is written into the SQL as a number and the text is passed as a
            ' parameter; for ab the condition becomes left(助记码,2)=? with ab as the value.
            Sql = "Select 编号,名称,ID,助记码 From 供药单位 where left(助记码," & Len(TextBox1.Text) & ")=?"
        End If
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' --- define a new table mapping named Customers  ---
        Dim mapcust As DataTableMapping = New DataTableMapping("customers", "mapcust")
        Dim myds As DataSet = New DataSet()
        With mapcust.ColumnMappings
            .Add("编号", "编号")
            .Add("名称", "名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
        End With

        da.TableMappings.Add(mapcust)
        ' --- specifies the DataSet and the DataTable to bind to the DataGrid ---
        da.Fill(myds, "customers")
        DataGridView1.DataSource = myds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 100
        DataGridView1.Columns(1).Width = 320
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 100
    End Sub
End Class

' Lets the user pick a 供药单位 row by the leading characters of its 助记码 and writes the chosen 名称 back
' into Formyprk.TextBox1. The constructor builds the connection string, and Load opens one
' connection that is shared by every query and stays open until FormClosed. Load seeds TextBox1
' from Formyprk and fills the grid, and each later edit of TextBox1 re-queries through the same
' connection. Pressing Enter in the grid closes the form and moves focus to Formyprk's date
' picker.
Imports System.Data.OleDb 

Public Class Formgongyao
    Dim Conn As System.Data.OleDb.OleDbConnection
    Dim Provider, Database
    Dim Cmd As System.Data.OleDb.OleDbCommand
    Dim Rd As System.Data.OleDb.OleDbDataReader
    Dim Sql As String

    Sub New()

        Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
        Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub Formgongyao_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formgongyao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New System.Data.OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' Setting the text raises TextChanged, which queries through Conn, so the connection has
        ' to be open before this line; the LIKE query below then refills the grid.
        TextBox1.Text = Formyprk.TextBox1.Text
        Sql = "Select 编号,名称,ID,助记码 From 供药单位 where 助记码 like ?"
        Cmd = New System.Data.OleDb.OleDbCommand(Sql, Conn)
        ' The trailing % makes LIKE a prefix match, so an entry of ab finds every code starting
        ' with ab.
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        ' Fill targets the source table customers, which this mapping renames to mapcust in the
        ' DataSet, hence DataMember mapcust.
        Dim map As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet()
        With map.ColumnMappings
            .Add("编号", "编号")
            .Add("名称", "名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
        End With
        da.TableMappings.Add(map)
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 380
        ' Column indexes follow the SELECT order, so column 2 is ID, kept in the data but hidden.
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 70
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' On an empty grid there is no current row, so Enter only closes the form and leaves
            ' Formyprk unchanged; cell 1 is 名称.
            If DataGridView1.RowCount <> 0 Then
                Formyprk.TextBox1.Text = DataGridView1.CurrentRow.Cells(1).Value
            End If
            Me.Close()
            Formyprk.DateTimePicker1.Focus()
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim idx As String = System.Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture)
        Dim b As Brush = Brushes.Black
        e.Graphics.DrawString(idx, sender.Font, b, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 编号,名称,ID,助记码 From 供药单位"
        If TextBox1.Text <> "" Then
            ' Only the text's length is spliced into the SQL and the text itself goes in as a
            ' parameter, so abc gives left(助记码,3) compared with abc.
            Sql = "Select 编号,名称,ID,助记码 From 供药单位 where left(助记码," & Len(TextBox1.Text) & ")=?"
        End If
        Cmd = New System.Data.OleDb.OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If
        Dim da As New OleDbDataAdapter
        da.SelectCommand = Cmd
        Dim map As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet()
        With map.ColumnMappings
            .Add("编号", "编号")
            .Add("名称", "名称")
            .Add("ID", "ID")
            .Add("助记码", "助记码")
        End With
        da.TableMappings.Add(map)
        da.Fill(ds, "customers")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Width = 80
        DataGridView1.Columns(1).Width = 380
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Width = 70
    End Sub
End Class

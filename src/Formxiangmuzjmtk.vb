' Lets the user pick a 库存明细 row by 助记码 prefix, then passes the chosen row back to Formyptk. Load
' opens the shared OleDbConnection, copies Formyptk.TextBox1 into TextBox1 and fills the grid with
' a LIKE query. Every later edit of TextBox1 refills the grid through TextChanged, using a left()
' comparison. Enter in the grid copies five cells of the current row into Formyptk, closes this
' form (which also closes the connection) and moves focus to Formyptk.TextBox5.
Imports System.Data.OleDb
Public Class Formxiangmuzjmtk
    ''' <summary>
    ''' Opened in Load and closed in FormClosed; both Load and TextChanged query through it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String

    Public Sub New()

        ' 此调用是设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。

    End Sub

    Private Sub Formxiangmuzjmtk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxiangmuzjmtk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        ' Opened before TextBox1 is assigned, because that assignment can raise TextChanged, which
        ' queries through Conn.
        Conn.Open()

        TextBox1.Text = Formyptk.TextBox1.Text
        Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细 where 助记码 like ?"
        Cmd = New OleDbCommand(Sql, Conn)
        ' The ? parameter is bound by position, and the trailing % turns the typed text into a
        ' prefix match, so "gm" becomes "gm%".
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")


        Dim da As New OleDbDataAdapter()
        da.SelectCommand = Cmd
        ' Add a DataTableMapping instance to the TableMappings
        ' collection of the OleDbDataAdapater.
        Dim mapping As New System.Data.Common.DataTableMapping("customers", "mapcust")
        ' Map specific columns and column names using DataColumnMapping.
        With mapping.ColumnMappings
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

        ' The mapping sends the source table "customers" into the DataSet table "mapcust", which
        ' is the name the grid's DataMember must use.
        da.TableMappings.Add(mapping)
        Dim ds As New DataSet()
        da.Fill(ds, "customers")


        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        ' Indices follow the SELECT order. Columns 0, 1, 2, 6 and 7 (项目ID, 供药单位, 项目类型, 生产厂家, 规格)
        ' are hidden but stay in the row.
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
            ' An empty grid has no current row, so nothing is copied but the form still closes.
            If DataGridView1.RowCount <> 0 Then
                ' Cells 8, 4 and 5 get "" appended so that a DBNull becomes an empty string; cells
                ' 3 and 9 are assigned directly.
                Formyptk.TextBox1.Text = DataGridView1.CurrentRow.Cells(3).Value
                Formyptk.ComboBox2.Text = DataGridView1.CurrentRow.Cells(8).Value & ""
                Formyptk.TextBox2.Text = DataGridView1.CurrentRow.Cells(9).Value
                Formyptk.TextBox3.Text = DataGridView1.CurrentRow.Cells(4).Value & ""
                Formyptk.TextBox4.Text = DataGridView1.CurrentRow.Cells(5).Value & ""

            End If
            ' Closing raises FormClosed, which closes Conn; focus then goes to Formyptk.TextBox5.
            Me.Close()
            Formyptk.TextBox5.Focus()
        End If

    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        With Me.DataGridView1
            Dim brush As Brush = Brushes.Black
            ' Paints the 1-based row number 10 pixels right of and 4 pixels below the row's
            ' top-left corner, so RowIndex 0 shows "1".
            e.Graphics.DrawString(System.Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End With
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细"
        If TextBox1.Text <> "" Then
            ' The length of the text is written into the SQL and the text itself is bound by
            ' position, so "gm" yields left(助记码,2)=? with "gm". An empty box lists all of 库存明细.
            Sql = "Select 项目ID,供药单位,项目类型,项目名称,批号,有效日期,生产厂家,规格,单位,库存数量 From 库存明细 where left(助记码," & Len(TextBox1.Text) & ")=?"
        End If
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If
        Dim da As New OleDbDataAdapter()
        da.SelectCommand = Cmd
        ' Add a DataTableMapping instance to the TableMappings
        ' collection of the OleDbDataAdapater.
        Dim mapping As New System.Data.Common.DataTableMapping("customers", "mapcust")
        ' Map specific columns and column names using DataColumnMapping.
        With mapping.ColumnMappings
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

        da.TableMappings.Add(mapping)
        Dim ds As New DataSet()
        da.Fill(ds, "customers")


        ' A fresh DataSet is bound on every change, so visibility and widths are applied again
        ' each time.
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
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

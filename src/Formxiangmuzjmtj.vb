' Lets the user pick an entry from 项目收费字典 by typing a 助记码 prefix, then passes the chosen row back
' to Formyptj. Load opens the one OleDbConnection that every handler shares, copies
' Formyptj.TextBox1 into TextBox1 and fills the grid. Each later edit of TextBox1 refills the grid
' through TextChanged. Pressing Enter in the grid copies the current row's cells into Formyptj and
' writes the posted 入库数量 total from 药品入库 for that 项目ID into Formyptj.TextBox3. It then closes this
' form, and FormClosed closes the connection.
Imports System.Data.OleDb
Public Class Formxiangmuzjmtj
    ''' <summary>
    ''' Opened in Load and closed in FormClosed; every query in this form runs on it, so none may
    ''' run before Load or after the form closes.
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
    Private Sub Formxiangmuzjmtj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxiangmuzjmtj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        ' The connection has to be open before TextBox1.Text is assigned on the next line, because
        ' that assignment can raise TextChanged, which queries through Conn.
        Conn.Open()

        TextBox1.Text = Formyptj.TextBox1.Text
        Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典 where 助记码 like ?"
        Cmd = New OleDbCommand(Sql, Conn)
        ' OLE DB binds ? placeholders by position, so the parameter name is ignored. The appended
        ' % makes LIKE match a 助记码 prefix: "ab" becomes "ab%", and an empty box gives "%", which
        ' matches every row whose 助记码 is not Null.
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")


        Dim da As New OleDbDataAdapter()
        da.SelectCommand = Cmd
        ' Add a DataTableMapping instance to the TableMappings
        ' collection of the OleDbDataAdapater.
        Dim mapping As New System.Data.Common.DataTableMapping("customers", "mapcust")
        ' Map specific columns and column names using DataColumnMapping.
        With mapping.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("项目名称", "项目名称")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
        End With

        ' Fill writes the source table "customers" into a DataSet table named "mapcust" through
        ' this mapping, which is why the grid's DataMember below is "mapcust" and not "customers".
        da.TableMappings.Add(mapping)
        Dim ds As New DataSet()
        da.Fill(ds, "customers")


        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        ' Indices follow the SELECT list, so column 0 is 项目ID; it is hidden but still read by
        ' KeyDown.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 100
        DataGridView1.Columns(4).Width = 100
        DataGridView1.Columns(5).Width = 100


    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With no rows there is no current row, so the copy is skipped but the form still
            ' closes.
            If DataGridView1.RowCount <> 0 Then
                ' Cells 3, 4 and 2 are joined with an empty string so that a DBNull becomes "";
                ' cells 1, 5 and 0 are assigned directly.
                Formyptj.TextBox1.Text = DataGridView1.CurrentRow.Cells(1).Value
                Formyptj.TextBox2.Text = DataGridView1.CurrentRow.Cells(3).Value & ""
                Formyptj.ComboBox1.Text = DataGridView1.CurrentRow.Cells(4).Value & ""
                Formyptj.TextBox4.Text = DataGridView1.CurrentRow.Cells(2).Value & ""
                Formyptj.TextBox5.Text = DataGridView1.CurrentRow.Cells(5).Value
                Formyptj.Label14.Text = DataGridView1.CurrentRow.Cells(0).Value
                '--------------------------------基于入库单的项目信息录入-----------------------------------------
                Dim Sql0, sql As String
                ' These locals shadow the class-level Cmd and Rd, leaving the fields that
                ' TextChanged sets untouched.
                Dim Cmd0, Cmd As OleDbCommand
                Dim Rd As OleDbDataReader
                Sql0 = "Select count(*) From 药品入库 where 项目ID=? and 过账=1"
                Cmd0 = New OleDbCommand(Sql0, Conn)
                Cmd0.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                Dim ss As Double
                ss = Cmd0.ExecuteScalar()
                ' Counting first means that an item with no posted rows gets "0", instead of the
                ' Null that SUM returns over an empty set.
                If ss = 0 Then
                    Formyptj.TextBox3.Text = "0"
                Else
                    sql = "Select SUM(入库数量) From 药品入库 where 项目ID=? and 过账=1"
                    Cmd = New OleDbCommand(sql, Conn)
                    Cmd.Parameters.AddWithValue("?", Convert.ToString(DataGridView1.CurrentRow.Cells(0).Value))
                    Rd = Cmd.ExecuteReader()
                    ' The aggregate yields a single row, so this loop sets TextBox3 once.
                    While Rd.Read()
                        Formyptj.TextBox3.Text = Rd.Item(0)
                    End While
                    Rd.Close()
                    Cmd.Dispose()
                End If
                Cmd0.Dispose()
                '-----------------------------END--------------------------------------------------
            End If
            ' The queries above must finish first, because closing raises FormClosed, which closes
            ' Conn.
            Me.Close()
            Formyptj.RadioButton1.Focus()
        End If

    End Sub
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        With Me.DataGridView1
            Dim brush As Brush = Brushes.Black
            ' Draws the 1-based row number near the row's left edge: RowIndex 0 is drawn as "1" at
            ' X+10, Y+4.
            e.Graphics.DrawString(System.Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
        End With
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典"
        If TextBox1.Text <> "" Then
            ' The length goes into the SQL as a literal and the text is bound as a parameter, so
            ' "zb" gives left(助记码,2)=? with "zb". An empty box keeps the unfiltered query and
            ' lists every row.
            Sql = "Select 项目ID,项目名称,生产厂家,规格,单位,零售价 From 项目收费字典 where left(助记码," & Len(TextBox1.Text) & ")=?"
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
            .Add("项目名称", "项目名称")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
        End With

        da.TableMappings.Add(mapping)
        Dim ds As New DataSet()
        da.Fill(ds, "customers")


        ' Each call binds a new DataSet, so the hidden 项目ID column and the widths are set again
        ' after every bind.
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "mapcust"
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Width = 120
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Width = 100
        DataGridView1.Columns(4).Width = 100
        DataGridView1.Columns(5).Width = 100
    End Sub
End Class

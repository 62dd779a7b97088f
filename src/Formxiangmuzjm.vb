' Lets the user pick an entry from 项目收费字典 by a 助记码 prefix and copies the chosen row back into
' Formyprk. Load opens the form's connection, seeds the search box from Formyprk.TextBox2 and
' fills the grid. Each later edit of the box re-queries and rebinds the grid through the same
' connection. Pressing Enter on a row writes its fields into Formyprk's controls and closes this
' form, whose FormClosed handler closes the connection.
Imports System.Data.OleDb

Public Class Formxiangmuzjm
    ''' <summary>
    ''' Opened in Load, used by every query in this form and closed in FormClosed, so queries only
    ''' work while the form is open.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" + Application.StartupPath + "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Cmd As OleDbCommand, Rd As OleDbDataReader
    Dim Sql As String

    Private Sub Formxiangmuzjm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxiangmuzjm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Conn = New OleDbConnection(Provider + ";" + Database)
        ' The connection must be open before TextBox1 is assigned, because changing its text
        ' raises TextChanged, and that handler queries through Conn.
        Conn.Open()
        TextBox1.Text = Formyprk.TextBox2.Text

        Sql = "Select 项目ID,项目类型,项目名称,助记码,生产厂家,规格,单位,零售价,库存底限 From 项目收费字典  where 助记码 like ?"
        Cmd = New OleDbCommand(Sql, Conn)
        ' The parameter is the typed prefix plus "%", so "ab" matches every 助记码 starting with
        ' "ab", and an empty box gives "%", which matches every non-null code.
        Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")

        Dim Da As New OleDbDataAdapter
        Da.SelectCommand = Cmd
        ' Fill reads the source table "customers" into the DataSet table "mapcust", so DataMember
        ' below must name "mapcust". Each column mapping keeps its name unchanged.
        Dim Dm As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim Ds As New DataSet
        With Dm.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("助记码", "助记码")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
            .Add("库存底限", "库存底限")
        End With
        Da.TableMappings.Add(Dm)
        Da.Fill(Ds, "customers")
        DataGridView1.DataSource = Ds
        DataGridView1.DataMember = "mapcust"

        ' Indexes follow the SELECT column order. Hidden columns such as 项目ID, 项目类型, 助记码 and 库存底限
        ' still stay in each row, where the Enter handler reads them.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Width = 120
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 100
        DataGridView1.Columns(8).Visible = False
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If DataGridView1.RowCount <> 0 Then
                ' Cells are read by position, so the column order of both SELECT statements must
                ' match this mapping. Appending "" turns a null cell into an empty string.
                Formyprk.Label17.Text = DataGridView1.CurrentRow.Cells(1).Value
                Formyprk.TextBox2.Text = DataGridView1.CurrentRow.Cells(2).Value
                Formyprk.Label18.Text = DataGridView1.CurrentRow.Cells(3).Value & ""
                Formyprk.TextBox4.Text = DataGridView1.CurrentRow.Cells(4).Value & ""
                Formyprk.TextBox5.Text = DataGridView1.CurrentRow.Cells(5).Value & ""
                Formyprk.ComboBox1.Text = DataGridView1.CurrentRow.Cells(6).Value & ""
                Formyprk.TextBox7.Text = DataGridView1.CurrentRow.Cells(7).Value
                Formyprk.Label15.Text = DataGridView1.CurrentRow.Cells(0).Value
                Formyprk.Label16.Text = DataGridView1.CurrentRow.Cells(8).Value & ""
                ' Closing runs FormClosed, which closes Conn, and then focus moves on to
                ' Formyprk.TextBox3.
                Me.Close()
                Formyprk.TextBox3.Focus()
            End If
        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim linebrush = Brushes.Black
        ' Draws the one-based row number 10 pixels right and 4 pixels down from the row's top-left
        ' corner, over the row header, so row index 0 shows "1".
        e.Graphics.DrawString(Convert.ToString((e.RowIndex + 1), System.Globalization.CultureInfo.CurrentUICulture), sender.Font, linebrush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Sql = "Select 项目ID,项目类型,项目名称,助记码,生产厂家,规格,单位,零售价,库存底限 From 项目收费字典"
        ' Only the prefix length is concatenated into the SQL, and the text stays a parameter. For
        ' example, "abc" gives left(助记码,3)=? with "abc". An empty box leaves out the WHERE clause
        ' and lists the whole dictionary.
        If TextBox1.Text <> "" Then Sql = "Select 项目ID,项目类型,项目名称,助记码,生产厂家,规格,单位,零售价,库存底限 From 项目收费字典 where left(助记码," & Len(TextBox1.Text) & ")=?"
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then Cmd.Parameters.AddWithValue("?", TextBox1.Text)

        Dim Da As New OleDbDataAdapter
        Da.SelectCommand = Cmd
        Dim Dm As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim Ds As New DataSet
        With Dm.ColumnMappings
            .Add("项目ID", "项目ID")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("助记码", "助记码")
            .Add("生产厂家", "生产厂家")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("零售价", "零售价")
            .Add("库存底限", "库存底限")
        End With
        Da.TableMappings.Add(Dm)
        Da.Fill(Ds, "customers")
        DataGridView1.DataSource = Ds
        DataGridView1.DataMember = "mapcust"

        ' Repeats Load's layout, because each rebind builds fresh columns that lose the earlier
        ' widths and visibility.
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Width = 120
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Width = 120
        DataGridView1.Columns(5).Width = 100
        DataGridView1.Columns(6).Width = 100
        DataGridView1.Columns(7).Width = 100
        DataGridView1.Columns(8).Visible = False
    End Sub
End Class

' Implements a searchable grid over the 项目收费字典 table in an Access database, reached through one
' OleDb connection that opens when the form loads and closes when it closes. Load and both search
' paths build their own adapter and DataSet, map the source table to "mapcust", and bind the grid
' through BindingSource1. Button handlers open add, edit and print forms, delete the selected
' rows, or export the grid to Excel. Function keys F2–F7 fire the same handlers as
' Button1–Button6.
Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Globalization
Imports Microsoft.Office.Interop

Public Class Formxiangmuzd
    ''' <summary>
    ''' Shared by every handler below. It must be opened by Formxiangmuzd_Load before any query or
    ''' delete runs.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider, Database
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    ''' <summary>
    ''' Set by Button3_Click to the grid row index of the current cell when the edit form is filled.
    ''' </summary>
    Public x1 As Integer
    ''' <summary>
    ''' Only builds the connection-string pieces here. The connection itself is created and opened
    ''' in Formxiangmuzd_Load.
    ''' </summary>
    Sub New()
        Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
        Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub
    Private Sub Formxiangmuzd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub
    Private Sub Formxiangmuzd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The initial fill filters 项目ID on a fixed literal rather than on the search box. Button1
        ' or typing in TextBox1 replaces this result.
        Sql = "Select ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员 From 项目收费字典 where 项目ID='有的有的'"
        Cmd = New OleDbCommand(Sql, Conn)

        Dim MyAdapter As New OleDbDataAdapter
        MyAdapter.SelectCommand = Cmd

        ' Rows that Fill loads under the source name "customers" are stored in a DataTable named
        ' "mapcust". That is why BindingSource1.DataMember must be "mapcust" and not "customers".
        Dim MyMapping As New DataTableMapping("customers", "mapcust")
        Dim MyDataset As New DataSet()

        With MyMapping.ColumnMappings
            .Add("ID", "ID")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("助记码", "助记码")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("零售价", "零售价")
            .Add("库存底限", "库存底限")
            .Add("管理员", "管理员")
        End With

        MyAdapter.TableMappings.Add(MyMapping)
        MyAdapter.Fill(MyDataset, "customers")

        BindingSource1.DataSource = MyDataset
        BindingSource1.DataMember = "mapcust"

        DataGridView1.DataSource = BindingSource1

        ' Column indices follow the SELECT order: index 0 is ID and index 9 is 管理员. Both are
        ' hidden, and indices 1–8 are sized for display.
        DataGridView1.Columns.Item(0).Visible = False
        DataGridView1.Columns.Item(1).Width = 90
        DataGridView1.Columns.Item(2).Width = 150
        DataGridView1.Columns.Item(3).Width = 90
        DataGridView1.Columns.Item(4).Width = 90
        DataGridView1.Columns.Item(5).Width = 85
        DataGridView1.Columns.Item(6).Width = 150
        DataGridView1.Columns.Item(7).Width = 90
        DataGridView1.Columns.Item(8).Width = 90
        DataGridView1.Columns.Item(9).Visible = False

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Formxiangmuzdtj.MdiParent = Formadmin

        Formxiangmuzdtj.Show()

        Formxiangmuzdtj.Select()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Formxiangmuzdxg.MdiParent = Formadmin
        Formxiangmuzdxg.Show()
        Formxiangmuzdxg.Select()
        ' The RowCount check stops the copy on an empty grid, but the edit form is still shown.
        ' Columns read with & "" turn a DBNull cell into an empty string before it reaches the
        ' text box.
        If DataGridView1.RowCount <> 0 Then
            Formxiangmuzdxg.Label9.Text = DataGridView1.SelectedRows(0).Cells(0).Value
            Formxiangmuzdxg.ComboBox1.Text = DataGridView1.SelectedRows(0).Cells(1).Value
            Formxiangmuzdxg.TextBox1.Text = DataGridView1.SelectedRows(0).Cells(2).Value
            Formxiangmuzdxg.TextBox2.Text = DataGridView1.SelectedRows(0).Cells(3).Value & ""
            Formxiangmuzdxg.TextBox3.Text = DataGridView1.SelectedRows(0).Cells(4).Value & ""
            Formxiangmuzdxg.ComboBox2.Text = DataGridView1.SelectedRows(0).Cells(5).Value & ""
            Formxiangmuzdxg.TextBox4.Text = DataGridView1.SelectedRows(0).Cells(6).Value & ""
            Formxiangmuzdxg.TextBox5.Text = DataGridView1.SelectedRows(0).Cells(7).Value
            Formxiangmuzdxg.TextBox6.Text = DataGridView1.SelectedRows(0).Cells(8).Value & ""
            x1 = DataGridView1.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim Result = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "项目收费字典")
        If Result = MsgBoxResult.Ok Then
            '选择整行处理
            Dim row As DataGridViewRow
            Dim ocm As OleDbCommand
            ' Each selected row is deleted in the database first and then removed from the bound
            ' DataSet. The grid updates without a refill, and the adapter never pushes the change
            ' back a second time.
            For Each row In Me.DataGridView1.SelectedRows
                If row.IsNewRow = False Then
                    '防止删除为空的行[即新行,因为删除新行时出错]
                    ocm = New OleDbCommand
                    ' The ID is passed as a string and converted by Access's val(). For example, a
                    ' cell holding 12 becomes the parameter "12" and matches ID 12.
                    ocm.CommandText = "DELETE * from 项目收费字典 where ID=val(?)"
                    ocm.Parameters.AddWithValue("?", "" & row.Cells(0).Value)
                    ocm.Connection = Conn
                    ocm.ExecuteNonQuery()
                    '删除记录并释放资源
                    CType(row.DataBoundItem, DataRowView).Delete()
                    ocm.Dispose()
                End If
            Next   '删除的整行处理完毕
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Not (DataGridView1.RowCount = 0) Then
            Dim sfd As New SaveFileDialog
            sfd.Filter = ("Excel文件(.xls)|*.xls")
            ' Cancelling the dialog returns before Excel is started.
            If sfd.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            Dim xlsfile As String = sfd.FileName
            Dim xls As New Excel.ApplicationClass
            xls.DisplayAlerts = False
            xls.Workbooks.Add()
            xls.Visible = False
            Timer1.Interval = 10
            Timer1.Start()
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.PerformStep()
            ' Headers go in worksheet row 1, with Excel's 1-based column ii + 1. Hidden grid
            ' columns are exported too, because the loop covers every column.
            For ii As Integer = 0 To DataGridView1.Columns.Count - 1

                xls.Cells(1, ii + 1) = DataGridView1.Columns(ii).HeaderText
                xls.Cells(1, ii + 1).ColumnWidth = 15
                xls.Cells(1, ii + 1).HorizontalAlignment = 3

            Next

            ' Data starts at worksheet row 2. Grid row 0, column 0 lands in cell (2, 1), and grid
            ' row 3, column 5 lands in cell (5, 6).
            For i1 As Integer = 0 To DataGridView1.Rows.Count - 1
                For ii As Integer = 0 To DataGridView1.Columns.Count - 1
                    xls.Cells(i1 + 2, ii + 1) = DataGridView1.Item(ii, i1).Value
                Next
            Next
            ' SaveCopyAs writes the workbook to the chosen path without renaming the open
            ' workbook. Quit then closes the hidden Excel instance.
            xls.Workbooks(1).SaveCopyAs(xlsfile)
            xls.Quit()
            ProgressBar1.Visible = False
            MsgBox("你已成功将数据导出到Excel文件", MsgBoxStyle.Information, "信息")
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The print form opens modally, and only when the grid has rows.
        If DataGridView1.RowCount <> 0 Then

            Formxiangmuzdprint.ShowDialog()

        End If
    End Sub

    Private Sub DataGridView1_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint

        '填充行号,主要是下面这段主要代码

        Dim brush As Brush = Brushes.Black
        ' Draws a 1-based row number 10 px right and 4 px down from the row's top-left corner.
        ' RowIndex 0 shows "1" and RowIndex 9 shows "10".
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, CultureInfo.CurrentUICulture), sender.Font, brush, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)

    End Sub

    ''' <summary>
    ''' F2–F7 call Button1_Click through Button6_Click, passing Nothing as sender and args, which
    ''' those handlers never read. Escape closes the form. No value is returned, so the result is
    ''' False and the key is still processed normally afterward.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Me.Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Me.Button2_Click(Nothing, Nothing)
            Case Keys.F4
                Me.Button3_Click(Nothing, Nothing)
            Case Keys.F5
                Me.Button4_Click(Nothing, Nothing)
            Case Keys.F6
                Me.Button5_Click(Nothing, Nothing)
            Case Keys.F7
                Me.Button6_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With an empty search box, every row of the table is listed.
        Sql = "Select ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员 From 项目收费字典"
        If TextBox1.Text <> "" Then
            Sql = "Select ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员 From 项目收费字典 where 助记码 like ?"
        End If
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            ' Appending % makes this a prefix match under the OLE DB wildcard. For example, "zx"
            ' becomes "zx%", which matches 助记码 values starting with zx.
            Cmd.Parameters.AddWithValue("?", TextBox1.Text & "%")
        End If

        Dim MyAdapter As New OleDbDataAdapter
        MyAdapter.SelectCommand = Cmd
        Dim MyMapping As New DataTableMapping("customers", "mapcust")
        Dim MyDataset As New DataSet()


        With MyMapping.ColumnMappings
            .Add("ID", "ID")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("助记码", "助记码")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("零售价", "零售价")
            .Add("库存底限", "库存底限")
            .Add("管理员", "管理员")
        End With

        ' Each refill builds a new adapter, mapping and DataSet, then rebinds them. The column
        ' hiding and widths are therefore reapplied after every bind.
        MyAdapter.TableMappings.Add(MyMapping)
        MyAdapter.Fill(MyDataset, "customers")

        BindingSource1.DataSource = MyDataset
        BindingSource1.DataMember = "mapcust"

        DataGridView1.DataSource = BindingSource1

        DataGridView1.Columns.Item(0).Visible = False
        DataGridView1.Columns.Item(1).Width = 90
        DataGridView1.Columns.Item(2).Width = 150
        DataGridView1.Columns.Item(3).Width = 90
        DataGridView1.Columns.Item(4).Width = 90
        DataGridView1.Columns.Item(5).Width = 85
        DataGridView1.Columns.Item(6).Width = 150
        DataGridView1.Columns.Item(7).Width = 90
        DataGridView1.Columns.Item(8).Width = 90
        DataGridView1.Columns.Item(9).Visible = False

    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so the grid re-queries as the user types. Clearing the box lists
    ''' all rows again.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Sql = "Select ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员 From 项目收费字典"
        If TextBox1.Text <> "" Then
            ' The prefix length is written into the SQL as a number, while the text itself stays a
            ' parameter. For example, "abc" gives left(助记码,3)=? with the parameter "abc".
            Sql = "Select ID,项目类型,项目名称,助记码,规格,单位,生产厂家,零售价,库存底限,管理员 From 项目收费字典 where left(助记码," & Len(TextBox1.Text) & ")=?"
        End If
        Cmd = New OleDbCommand(Sql, Conn)
        If TextBox1.Text <> "" Then
            Cmd.Parameters.AddWithValue("?", TextBox1.Text)
        End If

        Dim MyAdapter As New OleDbDataAdapter
        MyAdapter.SelectCommand = Cmd

        Dim MyMapping As New DataTableMapping("customers", "mapcust")
        Dim MyDataset As New DataSet()

        With MyMapping.ColumnMappings
            .Add("ID", "ID")
            .Add("项目类型", "项目类型")
            .Add("项目名称", "项目名称")
            .Add("助记码", "助记码")
            .Add("规格", "规格")
            .Add("单位", "单位")
            .Add("生产厂家", "生产厂家")
            .Add("零售价", "零售价")
            .Add("库存底限", "库存底限")
            .Add("管理员", "管理员")
        End With
        MyAdapter.TableMappings.Add(MyMapping)
        MyAdapter.Fill(MyDataset, "customers")

        BindingSource1.DataSource = MyDataset
        BindingSource1.DataMember = "mapcust"

        DataGridView1.DataSource = BindingSource1

        DataGridView1.Columns.Item(0).Visible = False
        DataGridView1.Columns.Item(1).Width = 90
        DataGridView1.Columns.Item(2).Width = 150
        DataGridView1.Columns.Item(3).Width = 90
        DataGridView1.Columns.Item(4).Width = 90
        DataGridView1.Columns.Item(5).Width = 85
        DataGridView1.Columns.Item(6).Width = 150
        DataGridView1.Columns.Item(7).Width = 90
        DataGridView1.Columns.Item(8).Width = 90
        DataGridView1.Columns.Item(9).Visible = False
    End Sub

End Class

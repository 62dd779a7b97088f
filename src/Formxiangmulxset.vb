' Shows the 项目类型 table from the Access database in a grid and lets the user delete rows from it.
' On load, one OleDb connection is opened and stays open until the form closes. The 编号, 名称 and ID
' columns are read and bound through a table mapping. Deleting runs a parameterized DELETE for
' each selected row on that shared connection, then removes the row from the bound DataSet. F2, F3
' and Escape call the add, delete and close handlers.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Color
Imports System.Runtime.InteropServices
Public Class Formxiangmulxset
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Dim Cmd As OleDbCommand
    Dim Rd As OleDbDataReader
    Dim Sql As String
    '关闭窗体时关闭数据库
    Private Sub Formxiangmulxset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Conn is created only in Load, so this relies on Load having run before the form closes.
        Conn.Close()
    End Sub
 
    Private Sub Formxiangmulxset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim sql As String
        sql = "Select 编号,名称,ID From 项目类型"
        Dim cmd As New OleDbCommand(sql, Conn)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd

        '建立表映射的表名  
        Dim tbmap As System.Data.Common.DataTableMapping
        ' "customers" is only the source name passed to Fill below. The mapping renames it to
        ' "mapcust" and renames its columns to the display headers, so DataMember must use
        ' "mapcust".
        tbmap = New System.Data.Common.DataTableMapping("customers", "mapcust")
        '建立DataSet和表映射
        Dim ds As New DataSet
        '与DataTable的列名一致，否则无效。 
        With tbmap.ColumnMappings
            .Add("编号", "项目类型编号")   '自动创建列,若列名与数据表相同，不添加也可；
            .Add("名称", "项目类型名称")
            .Add("ID", "ID")
        End With
        da.TableMappings.Add(tbmap)
        '填充数据集，表名映射为"mapcust"
        da.Fill(ds, "customers")
        '显示填入的表数据 
        With DataGridView1
            .DataSource = ds   '设置数据源。
            .DataMember = "mapcust"   '设置表名。
            .Columns(0).Width = 200
            .Columns(1).Width = 325
            ' Column 2 is the mapped ID column; it stays hidden, but the delete handler reads it
            ' by this index.
            .Columns(2).Visible = False
        End With

    End Sub
    '添加按钮事件
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Formxiangmulxsettj.MdiParent = Formadmin
        Formxiangmulxsettj.Show()
        Formxiangmulxsettj.Select()
    End Sub
    '删除操作
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim value As MsgBoxResult = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "项目类型")
        If value = MsgBoxResult.Ok Then
            ' 用 Foreach 遍历集合  
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                ' 检查是否是新行  
                If Not row.IsNewRow Then
                    Dim CMD As New OleDbCommand
                    ' The ID cell is sent as text, and Access's Val turns it back into a number
                    ' for the comparison.
                    CMD.CommandText = "DELETE * from 项目类型 where ID=val(?)"
                    CMD.Parameters.AddWithValue("@ID", Convert.ToString(row.Cells(2).Value))
                    CMD.Connection = Conn
                    CMD.ExecuteNonQuery()
                    ' Once the database row is gone, deleting the bound DataRowView makes the grid
                    ' drop the row as well.
                    CType(row.DataBoundItem, DataRowView).Delete()
                    CMD.Dispose()
                End If
            Next
        End If
    End Sub
    '行号
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        Dim brush = Brushes.Black
        ' RowIndex is zero-based, so the first row is labeled 1, drawn 10 px right and 4 px down
        ' from the row's top-left corner.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), _
        sender.Font, brush, e.RowBounds.Location.X + 10, _
        e.RowBounds.Location.Y + 4)
    End Sub
    '按键操作
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' No return value is assigned, so the function returns False and each key is still
        ' processed normally after its shortcut runs.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class

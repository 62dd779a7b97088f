Imports System.Data.OleDb
Imports System.Data.Common
Public Class Formkucunpdb
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    ''' <summary>
    ''' 库存盘点 is a scratch table, as 采购计划 is: emptied and filled from 库存明细 here, one row per
    ''' batch with the item's 零售价, 盘点数量 starting at 库存数量, and emptied again on close.
    ''' 库存明细 itself is never changed.
    ''' </summary>
    Private Sub Formkucunpdb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim Cmd As New OleDbCommand("delete * from 库存盘点", Conn)
        Cmd.ExecuteNonQuery()
        Cmd = New OleDbCommand("insert into 库存盘点(项目名称,规格,单位,生产厂家,有效日期,零售价,库存数量,项目ID,盘点数量,盈亏量,盈亏金额,盘点日期,管理员) " & _
            "Select 库存明细.项目名称,库存明细.规格,库存明细.单位,库存明细.生产厂家,库存明细.有效日期,项目收费字典.零售价,库存明细.库存数量,库存明细.项目ID,库存明细.库存数量,0,0,?,? " & _
            "From 库存明细 inner join 项目收费字典 on 库存明细.项目ID=项目收费字典.项目ID", Conn)
        Cmd.Parameters.AddWithValue("?", Today)
        Cmd.Parameters.AddWithValue("?", Formlogin.UsernameTextBox.Text)
        Cmd.ExecuteNonQuery()
        Dim da As New OleDbDataAdapter
        da.SelectCommand = New OleDbCommand("Select ID,项目名称,规格,单位,生产厂家,有效日期,零售价,库存数量,项目ID,盘点数量,盈亏量,盈亏金额,盘点日期,管理员 From 库存盘点", Conn)
        Dim tsct As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        da.TableMappings.Add(tsct)
        da.Fill(ds, "customers")
        ' The print form reads the grid's DataSource, so the grid is bound through BindingSource1.
        BindingSource1.DataSource = ds
        BindingSource1.DataMember = "mapcust"
        DataGridView1.DataSource = BindingSource1
        ' 盘点数量 (column 9) is the only cell a user can edit.
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.ReadOnly = col.Index <> 9
            col.Width = 64
        Next
        DataGridView1.Columns(1).Width = 100
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(12).Visible = False
        DataGridView1.Columns(13).Visible = False
        DataGridView1.Columns(6).DefaultCellStyle.Format = "N2"
        DataGridView1.Columns(11).DefaultCellStyle.Format = "N2"
        DataGridView1.Columns(9).DefaultCellStyle.BackColor = Color.Bisque
    End Sub

    ''' <summary>
    ''' 盈亏量 = 盘点数量 - 库存数量 and 盈亏金额 = 盈亏量 × 零售价: 18 counted of 20 at 12.50 gives -2 and
    ''' -25.00. The row is saved by ID at once.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        Dim row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
        row.Cells(10).Value = row.Cells(9).Value - row.Cells(7).Value
        row.Cells(11).Value = row.Cells(10).Value * row.Cells(6).Value
        Dim Cmd As New OleDbCommand("update 库存盘点 set 盘点数量=?,盈亏量=?,盈亏金额=? where ID=?", Conn)
        Cmd.Parameters.AddWithValue("?", row.Cells(9).Value)
        Cmd.Parameters.AddWithValue("?", row.Cells(10).Value)
        Cmd.Parameters.AddWithValue("?", row.Cells(11).Value)
        Cmd.Parameters.AddWithValue("?", row.Cells(0).Value)
        Cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' A count that is not a whole number cannot go into 盘点数量: it is refused and the cell keeps
    ''' its old value.
    ''' </summary>
    Private Sub DataGridView1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView1.DataError
        MsgBox("输入的不是数字，请重新输入！", MsgBoxStyle.Exclamation, "操作提示")
        DataGridView1.CancelEdit()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount <> 0 Then Formkucunpdbprint.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Formkucunpdb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Cmd As New OleDbCommand("delete * from 库存盘点", Conn)
        Cmd.ExecuteNonQuery()
        Conn.Close()
    End Sub
End Class

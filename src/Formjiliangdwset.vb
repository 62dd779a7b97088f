Imports System.Data.OleDb
''' <summary>
''' Keeps the list of units in 计量单位. It shows the list numbered in a grid, adds a unit whose name
''' and number are both new, and deletes the selected ones.
''' </summary>
Public Class Formjiliangdwset
    ''' <summary>
    ''' Opened in Load, shared by every command here, and closed in FormClosed.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"
    '关闭窗体时关闭数据库
    Private Sub Formjiliangdwset_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formjiliangdwset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' The connection must be open before Showdata queries the table.
        Showdata()
    End Sub
    '装载单位列表
    Private Sub Showdata()
        ' ID is selected last so it lands in column 2.
        Dim cmd As New OleDbCommand("Select 编号,名称,ID From 计量单位", Conn)
        Dim da As New OleDbDataAdapter
        da.SelectCommand = cmd
        Dim tbmap As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        ' The mapping gives the grid the headers 单位编号 and 单位名称; ID keeps its name.
        With tbmap.ColumnMappings
            .Add("编号", "单位编号")
            .Add("名称", "单位名称")
            .Add("ID", "ID")
        End With
        da.TableMappings.Add(tbmap)
        da.Fill(ds, "customers")
        With DataGridView1
            ' DataMember names the mapped table, since Fill stores the source table customers
            ' under mapcust.
            .DataSource = ds
            .DataMember = "mapcust"
            ' Column 2 is the hidden ID that the delete handler reads.
            .Columns(0).Width = 200
            .Columns(1).Width = 325
            .Columns(2).Visible = False
        End With
    End Sub
    '添加
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Trim makes a field of spaces count as empty.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入单位编号", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Trim(TextBox2.Text) = "" Then
            MsgBox("请输入单位名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            Exit Sub
        End If
        ' The name is checked before the number. Both checks compare the text as typed, untrimmed.
        Dim cmd1 As New OleDbCommand("select count(名称) from 计量单位 where 名称 = ?", Conn)
        cmd1.Parameters.AddWithValue("?", TextBox2.Text)
        If cmd1.ExecuteScalar() > 0 Then
            MsgBox("单位名称" & TextBox2.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            ' Only the duplicated field is cleared, so the other entry can be kept.
            TextBox2.Text = ""
            Exit Sub
        End If
        Dim cmd2 As New OleDbCommand("select count(编号) from 计量单位 where 编号 = ?", Conn)
        cmd2.Parameters.AddWithValue("?", TextBox1.Text)
        If cmd2.ExecuteScalar() > 0 Then
            MsgBox("单位编号" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            TextBox1.Text = ""
            Exit Sub
        End If
        Dim command1 As New OleDbCommand("INSERT into 计量单位([编号],[名称]) values(?,?)", Conn)
        command1.Parameters.AddWithValue("?", TextBox1.Text)
        command1.Parameters.AddWithValue("?", TextBox2.Text)
        command1.ExecuteNonQuery()
        command1.Dispose()
        ' Reloading shows the new row together with its stored ID.
        Showdata()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox1.Focus()
    End Sub
    '删除
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With no rows selected the confirmation still shows, and the loop then deletes nothing.
        Dim value As MsgBoxResult = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "计量单位")
        If value = MsgBoxResult.Ok Then
            For Each row As DataGridViewRow In DataGridView1.SelectedRows
                ' The grid's blank entry row has no data behind it and is skipped.
                If Not row.IsNewRow Then
                    Dim CMD As New OleDbCommand("DELETE * from 计量单位 where ID=val(?)", Conn)
                    ' The hidden ID travels as text, and val() makes it a number again in the SQL.
                    CMD.Parameters.AddWithValue("?", Convert.ToString(row.Cells(2).Value))
                    CMD.ExecuteNonQuery()
                    ' Deleting the bound DataRowView drops the row from the grid without a reload.
                    CType(row.DataBoundItem, DataRowView).Delete()
                    CMD.Dispose()
                End If
            Next
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    '行号
    Private Sub DataGridView1_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1.RowPostPaint
        ' Paints the 1-based row number 10 pixels in and 4 down from each row's top-left corner,
        ' so the first row shows 1.
        e.Graphics.DrawString(Convert.ToString(e.RowIndex + 1, System.Globalization.CultureInfo.CurrentUICulture), _
        sender.Font, Brushes.Black, e.RowBounds.Location.X + 10, e.RowBounds.Location.Y + 4)
    End Sub
    '回车跳到下一项
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress
        ' Enter becomes a Tab, moving focus from the number box to the name box and onward.
        ' Handled keeps the Enter itself out of the box.
        If (e.KeyChar = Chr(13)) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub
    '按键操作
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class

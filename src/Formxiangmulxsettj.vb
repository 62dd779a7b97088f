Imports System.Data.OleDb
Public Class Formxiangmulxsettj
    ''' <summary>
    ''' Opened in Load and closed in FormClosed. The duplicate checks, the insert and the list
    ''' rebind all share it.
    ''' </summary>
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Private Sub Formxiangmulxsettj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formxiangmulxsettj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' F2 saves exactly as the save button does. Escape closes without writing anything.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    '保存
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Blank or space-only code and name are refused before any query runs. The cursor is left
        ' in the box that needs filling.
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入项目类型编号", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        If Trim(TextBox2.Text) = "" Then
            MsgBox("请输入项目类型名称", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            Exit Sub
        End If
        ' The name is checked before the code. A duplicate clears its box and stops before
        ' anything is written. ExecuteScalar returns the count as an Object, and it is compared
        ' with 0 through late binding.
        Dim cmd1 As New OleDbCommand("select count(名称) from 项目类型 where 名称 = ?", Conn)
        cmd1.Parameters.AddWithValue("?", TextBox2.Text)
        If cmd1.ExecuteScalar() > 0 Then
            MsgBox("项目类型名称" & TextBox2.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            TextBox2.Text = ""
            Exit Sub
        End If
        Dim cmd2 As New OleDbCommand("select count(编号) from 项目类型 where 编号 = ?", Conn)
        cmd2.Parameters.AddWithValue("?", TextBox1.Text)
        If cmd2.ExecuteScalar() > 0 Then
            MsgBox("项目类型编号" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            TextBox1.Text = ""
            Exit Sub
        End If
        ' OleDb binds ? by position, so the two values must be added in the order 编号, 名称. Both go
        ' in as typed, without trimming.
        Dim command1 As New OleDbCommand("INSERT into 项目类型([编号],[名称]) values(?,?)", Conn)
        command1.Parameters.AddWithValue("?", TextBox1.Text)
        command1.Parameters.AddWithValue("?", TextBox2.Text)
        command1.ExecuteNonQuery()
        command1.Dispose()
        '以下操作是更新主窗体中的DataGridview
        Dim da As New OleDbDataAdapter
        da.SelectCommand = New OleDbCommand("Select 编号,名称,ID From 项目类型", Conn)
        ' The column mappings rename 编号 and 名称 to the list's headers 项目类型编号 and 项目类型名称. ID keeps
        ' its name.
        Dim tbmap As New System.Data.Common.DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With tbmap.ColumnMappings
            .Add("编号", "项目类型编号")
            .Add("名称", "项目类型名称")
            .Add("ID", "ID")
        End With
        da.TableMappings.Add(tbmap)
        da.Fill(ds, "customers")
        ' The list form's grid gets a freshly filled DataSet rather than one added row, so it
        ' shows the table as it now stands in the database.
        With Formxiangmulxset.DataGridView1
            .DataSource = ds
            .DataMember = "mapcust"
            ' Column 2 is the hidden ID that Formxiangmulxset's delete reads.
            .Columns(0).Width = 200
            .Columns(1).Width = 325
            .Columns(2).Visible = False
        End With
        TextBox1.Clear()
        TextBox2.Clear()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress
        ' Enter is swallowed and turned into Tab, so it moves to the next control in tab order.
        If (e.KeyChar = Chr(13)) Then e.Handled = True : SendKeys.Send("{TAB}")
    End Sub
End Class

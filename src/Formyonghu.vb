Imports System.Data.OleDb
Imports System.Data.Common
Imports System.Web.Security
Public Class Formyonghu
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Private Sub Formyonghu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the user list also closes Formyonghuxg, before Conn is closed.
        Formyonghuxg.Close()
        Conn.Close()
    End Sub

    Private Sub Formyonghu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Showusers()
    End Sub

    '加载用户表格，与Formyonghuxg保存后的重新绑定相同：密码显示为******
    Private Sub Showusers()
        Dim da As New OleDbDataAdapter
        ' Only Name and Password are read. The column mappings rename them to 用户名 and 密码 for the
        ' headers.
        da.SelectCommand = New OleDbCommand("Select Name,Password From 用户管理", Conn)
        Dim tbmap As New DataTableMapping("customers", "mapcust")
        Dim ds As New DataSet
        With tbmap.ColumnMappings
            .Add("Name", "用户名")
            .Add("Password", "密码")
        End With
        da.TableMappings.Add(tbmap)
        da.Fill(ds, "customers")
        With DataGridView1
            .DataSource = ds
            .DataMember = "mapcust"
            .Columns(0).Width = 190
            .Columns(1).Width = 190
        End With
        ' The masking changes only the in-memory DataTable after binding. Nothing here writes it
        ' back, so the stored hashes stay as they are.
        For Each row As DataRow In ds.Tables(0).Rows
            row(1) = "******"
        Next
    End Sub

    '添加用户，密码以Formyonghuxg相同的MD5保存
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(TextBox1.Text) = "" Then
            MsgBox("请输入用户名", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            Exit Sub
        End If
        ' The password is not trimmed, so spaces count. Only a fully empty box is refused, and
        ' both boxes must match exactly.
        If TextBox2.Text = "" Then
            MsgBox("请输入密码", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Focus()
            Exit Sub
        End If
        If TextBox2.Text <> TextBox3.Text Then
            MsgBox("两次密码不一致", MsgBoxStyle.Exclamation, "操作提示")
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox2.Focus()
            Exit Sub
        End If
        Dim cmd As New OleDbCommand("select count(Name) from 用户管理 where Name = ?", Conn)
        ' OleDb ignores the @Name label and binds by position. Any count above zero means the name
        ' is taken.
        cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        If cmd.ExecuteScalar() > 0 Then
            MsgBox("用户名" & TextBox1.Text & " 已经存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Clear()
            TextBox1.Focus()
            Exit Sub
        End If
        Dim command1 As New OleDbCommand("INSERT into 用户管理([Name],[Password]) values(?,?)", Conn)
        command1.Parameters.AddWithValue("@Name", TextBox1.Text)
        ' HashPasswordForStoringInConfigFile returns the MD5 digest as uppercase hexadecimal text.
        ' Password therefore holds 32 characters, never the typed password.
        command1.Parameters.AddWithValue("@Password", FormsAuthentication.HashPasswordForStoringInConfigFile(TextBox2.Text, "MD5"))
        command1.ExecuteNonQuery()
        command1.Dispose()
        ' Reloading rebuilds the grid and masks the passwords again. The boxes are cleared
        ' afterwards for the next user.
        Showusers()
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
    End Sub

    '删除用户，当前登录的用户不能删除
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Names compare without case, as the database's do.
        If StrComp(DataGridView1.CurrentRow.Cells(0).Value, Formlogin.UsernameTextBox.Text, CompareMethod.Text) = 0 Then
            MsgBox("不能删除当前登录的用户", MsgBoxStyle.Exclamation, "操作提示")
            Exit Sub
        End If
        Dim value As MsgBoxResult = MsgBox("确认要删除?", MsgBoxStyle.OkCancel, "操作提示")
        If value = MsgBoxResult.Ok Then
            ' The delete matches on the name shown in cell 0 of the current row.
            Dim CMD As New OleDbCommand("DELETE * from 用户管理 where Name=?", Conn)
            CMD.Parameters.AddWithValue("@Name", DataGridView1.CurrentRow.Cells(0).Value)
            CMD.ExecuteNonQuery()
            CMD.Dispose()
            ' Removing the bound row as well updates the grid without reloading it.
            CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Delete()
        End If
    End Sub

    '修改密码：Formyonghuxg的用户名框不可编辑，由这里填入；保存后它重新绑定本表格
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The edit form opens as an MDI child of Formadmin. Shown first, it then receives the
        ' selected name.
        Formyonghuxg.MdiParent = Formadmin
        Formyonghuxg.Show()
        Formyonghuxg.TextBox1.Text = DataGridView1.CurrentRow.Cells(0).Value
        Formyonghuxg.Select()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox2.KeyPress, TextBox3.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F2 adds a user, F3 deletes and F4 opens the password change. Escape closes the list.
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.F3
                Button2_Click(Nothing, Nothing)
            Case Keys.F4
                Button3_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class

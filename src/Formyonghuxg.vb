Imports System.Web.Security
Imports System.Data.OleDb
Imports System.Data.Common
Public Class Formyonghuxg

    Dim Conn As OleDbConnection '连接变量 
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0" '连接提供程序 
    ''' <summary>
    ''' The database file is looked up in a database folder under the application's startup
    ''' directory.
    ''' </summary>
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD" '数据库路径，请根据实际路径更新 
    ''' <summary>
    ''' Row index of Formyonghu's current grid cell, saved before the grid is rebuilt so the same
    ''' row can be selected again afterwards.
    ''' </summary>
    Dim x1 As Integer

    Private Sub Formyonghuxg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Conn is only created in Load, so this close depends on Load having run first.
        Conn.Close()
    End Sub

    Private Sub Formyonghuxg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Conn = New System.Data.OleDb.OleDbConnection(Provider & ";" & Database)
        Conn.Open()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' F2 runs the same path as the confirm button, passing Nothing for sender and arguments. The
    ''' function never assigns a return value, so it returns False.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Needs Formyonghu's grid to have a current cell. The index is read before any validation.
        x1 = Formyonghu.DataGridView1.CurrentCell.RowIndex
        ' Each failed check shows a message, focuses and clears that box and every box after it,
        ' then exits before any database work.
        If TextBox1.Text = "" Then
            MsgBox("用户名不能为空！", vbInformation, "提示")
            TextBox1.Focus()
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            Exit Sub
        End If
        If TextBox2.Text = "" Then
            MsgBox("用户密码不能为空！", vbInformation, "提示")
            TextBox2.Focus()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            Exit Sub
        End If
        If TextBox3.Text = "" Then
            MsgBox("用户新密码不能为空！", vbInformation, "提示")
            TextBox3.Focus()
            TextBox3.Clear()
            TextBox4.Clear()
            Exit Sub
        End If
        If TextBox4.Text = "" Then
            MsgBox("确认密码不能为空！", vbInformation, "提示")
            TextBox4.Focus()
            TextBox4.Clear()
            Exit Sub
        End If
        ' For example, "abc" and "abd" clear both new-password boxes and return focus to the first
        ' one.
        If TextBox3.Text <> TextBox4.Text Then
            MsgBox("两次密码不一致！", vbInformation, "提示")
            TextBox3.Focus()
            TextBox3.Clear()
            TextBox4.Clear()
            Exit Sub
        End If
        Dim S1 As String = "select * from 用户管理 where Name =?"
        Dim cmd As OleDbCommand = New OleDbCommand(S1, Conn)     '执行查询 
        cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        Dim CMD2 As New OleDbCommand(S1, Conn)
        CMD2.Parameters.AddWithValue("@Name", TextBox1.Text)
        ' ExecuteScalar yields the first column of the first matching row. With no match it yields
        ' Nothing, which CDbl turns into 0, so a result of 0 or less means the name was not found.
        Dim userId As Double = CDbl(CMD2.ExecuteScalar)
        If userId <= 0 Then
            ' The reader opened above is closed before leaving.
            dr.Close()
            MsgBox("用户名" & TextBox1.Text & " 已经不存在", MsgBoxStyle.Exclamation, "操作提示")
            TextBox1.Focus()
            TextBox1.Clear()
            TextBox2.Clear()
            TextBox3.Clear()
            TextBox4.Clear()
            Exit Sub
        End If
        ' Runs once for each row with this name. A matching old-password hash rewrites Password
        ' for every row with the name. A mismatch exits, so the grid is not reloaded and the form
        ' stays open.
        While dr.Read
            Dim db_Pwd As String = dr("Password")

            ' HashPasswordForStoringInConfigFile returns the digest as uppercase hex, so the
            ' stored value must use the same form to match.
            If FormsAuthentication.HashPasswordForStoringInConfigFile(TextBox2.Text, "MD5") = db_Pwd Then
                Dim S3 As String = "UPDATE 用户管理 set [Password]=? where Name =?"
                Dim CMD3 As OleDbCommand
                CMD3 = New OleDbCommand(S3, Conn)
                CMD3.Parameters.AddWithValue("@Password", FormsAuthentication.HashPasswordForStoringInConfigFile(TextBox3.Text, "MD5"))
                CMD3.Parameters.AddWithValue("@Name", TextBox1.Text)
                CMD3.ExecuteNonQuery()
                CMD3.Dispose()
            Else
                dr.Close()
                MsgBox("输入的原密码不正确")
                TextBox2.Focus()
                TextBox2.Clear()
                TextBox3.Clear()
                TextBox4.Clear()
                Exit Sub
            End If
        End While
        dr.Close()
        cmd.Dispose()
        '加载用户表格
        Dim CMD1 As OleDbCommand
        Dim sqlst As String
        Dim varDA As OleDbDataAdapter
        Dim varDS As DataSet
        sqlst = "Select Name,Password From 用户管理"
        CMD1 = New OleDbCommand(sqlst, Conn)
        varDA = New OleDbDataAdapter
        varDA.SelectCommand = CMD1
        ' Renames source table "customers" to "mapcust" and gives the columns display headings.
        ' That is why DataMember below must be "mapcust".
        Dim varCustMap As New DataTableMapping("customers", "mapcust")
        varDS = New DataSet
        With varCustMap.ColumnMappings
            .Add("Name", "用户名")
            .Add("Password", "密码")
        End With
        varDA.TableMappings.Add(varCustMap)
        varDA.Fill(varDS, "customers")
        Formyonghu.DataGridView1.DataSource = varDS
        Formyonghu.DataGridView1.DataMember = "mapcust"
        Formyonghu.DataGridView1.Columns(0).Width = 190
        Formyonghu.DataGridView1.Columns(1).Width = 190
        ' Masks the Password column in the loaded DataSet only. No Update is issued, so the
        ' database keeps the hashes.
        For i As Integer = 0 To (varDS.Tables(0).Rows.Count - 1)
            varDS.Tables(0).Rows(i).Item(1) = "******"
        Next
        CMD1.Dispose()
        '回到修改前的那行
        Formyonghu.DataGridView1.Item(1, x1).Selected = True
        Formyonghu.DataGridView1.CurrentCell = Formyonghu.DataGridView1.Item(1, x1)
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Enter (character 13) is swallowed and replaced with a Tab keystroke, moving focus to the
    ''' next control. The other three text boxes do the same.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class

Imports System.Data.OleDb
''' <summary>
''' Permission editor. It loads the five permission columns of 用户管理 for the chosen user into five
''' check boxes and writes them back as 1 or 0.
''' </summary>
Public Class Formquanxian
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    ''' <summary>
    ''' Closes the connection opened in Load.
    ''' </summary>
    Private Sub Formquanxian_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Conn.Close()
    End Sub

    Private Sub Formquanxian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        ' Adds every Name in 用户管理 to the list. Choosing one then triggers SelectedIndexChanged.
        Dim cmd As New OleDbCommand("select Name from 用户管理", Conn)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        While dr.Read
            ComboBox1.Items.Add(dr("Name"))
        End While
        ' The reader is closed before the other handlers reuse Conn, because an OleDbConnection
        ' allows only one open data reader at a time.
        dr.Close()
        cmd.Dispose()
    End Sub

    '显示所选用户的权限：每个复选框对应用户管理中同名的列，1为可以使用该菜单
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim cmd As New OleDbCommand("select 门诊收费,药品信息,统计报表,基本设置,系统管理 from 用户管理 where Name=?", Conn)
        cmd.Parameters.AddWithValue("@Name", ComboBox1.Text)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' If no row matches the chosen name, the check boxes keep whatever they showed before.
        If dr.Read Then
            CheckBox1.Checked = dr("门诊收费") <> 0
            CheckBox2.Checked = dr("药品信息") <> 0
            CheckBox3.Checked = dr("统计报表") <> 0
            CheckBox4.Checked = dr("基本设置") <> 0
            CheckBox5.Checked = dr("系统管理") <> 0
        End If
        dr.Close()
        cmd.Dispose()
    End Sub

    '保存权限，下次登录时生效
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComboBox1.Text = "" Then
            MsgBox("请选择用户", MsgBoxStyle.Exclamation, "操作提示")
            ComboBox1.Focus()
            Exit Sub
        End If
        ' Without 系统管理 the logged-in user could not reach this window again.
        If Not CheckBox5.Checked AndAlso StrComp(ComboBox1.Text, Formlogin.UsernameTextBox.Text, CompareMethod.Text) = 0 Then
            MsgBox("不能取消当前登录用户的系统管理权限", MsgBoxStyle.Exclamation, "操作提示")
            ' The box is ticked again and the method exits before the UPDATE, so none of the
            ' changes are saved.
            CheckBox5.Checked = True
            Exit Sub
        End If
        Dim cmd As New OleDbCommand("UPDATE 用户管理 set 门诊收费=?,药品信息=?,统计报表=?,基本设置=?,系统管理=? where Name=?", Conn)
        ' Parameters bind by position, so the array order (CheckBox1 to CheckBox5) must match
        ' 门诊收费, 药品信息, 统计报表, 基本设置, 系统管理 in the SET list. The "@" names built from box.Text are only
        ' labels.
        For Each box As CheckBox In {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5}
            cmd.Parameters.AddWithValue("@" & box.Text, If(box.Checked, 1, 0))
        Next
        ' The name is added last to match the ? in the where clause.
        cmd.Parameters.AddWithValue("@Name", ComboBox1.Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Menus are enabled only in Formlogin.OK_Click, which is why a saved change shows only
        ' after logging in again.
        MsgBox("权限已保存，下次登录时生效", MsgBoxStyle.Information, "操作提示")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 saves, the same as Button1. Escape closes the form.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F2
                Button1_Click(Nothing, Nothing)
            Case Keys.Escape
                Me.Close()
        End Select
    End Function
End Class

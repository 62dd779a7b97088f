Imports System.Data.OleDb
Imports System.Web.Security

''' <summary>
''' Login form. On success it is hidden, not closed, and Formadmin is shown with its menus enabled
''' from the user's permission columns.
''' </summary>
Public Class Formlogin
    Dim Conn As OleDbConnection
    Dim Provider = "Provider=Microsoft.ACE.OLEDB.12.0"
    Dim Database = "Data Source=" & Application.StartupPath & "\database\menzhen.accdb;Jet OLEDB:Database password=YOUR_DB_PASSWORD"

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Trim means a name made only of spaces is refused. An empty password is not refused here
        ' and is checked like any other.
        If Trim(UsernameTextBox.Text) = "" Then
            MsgBox("请输入用户名", MsgBoxStyle.Exclamation, "操作提示")
            UsernameTextBox.Focus()
            Exit Sub
        End If
        ' The password is kept as its MD5, as Formyonghuxg stores it.
        Conn = New OleDbConnection(Provider & ";" & Database)
        Conn.Open()
        Dim cmd As New OleDbCommand("select * from 用户管理 where Name =?", Conn)
        ' OLE DB binds parameters by position, so the "@Name" label has no effect. The value fills
        ' the single ?.
        cmd.Parameters.AddWithValue("@Name", UsernameTextBox.Text)
        Dim dr As OleDbDataReader = cmd.ExecuteReader
        ' AndAlso means the password is compared only when a row for the name was read. An unknown
        ' name leaves found False. If several rows share the name, only the first row read is
        ' checked.
        Dim found As Boolean = dr.Read() AndAlso dr("Password") = FormsAuthentication.HashPasswordForStoringInConfigFile(PasswordTextBox.Text, "MD5")
        If found Then
            ' The user's permission columns enable the five top menus and the toolbar buttons under them.
            With Formadmin
                ' Each permission column enables its menu when its value is nonzero. For example,
                ' 统计报表=0 disables sjbbToolStripMenuItem.
                .mzsfToolStripMenuItem.Enabled = dr("门诊收费") <> 0
                .ypxxToolStripMenuItem.Enabled = dr("药品信息") <> 0
                .sjbbToolStripMenuItem.Enabled = dr("统计报表") <> 0
                .jbszToolStripMenuItem.Enabled = dr("基本设置") <> 0
                .xtglToolStripMenuItem.Enabled = dr("系统管理") <> 0
                ' Toolbar buttons 1 to 3 follow the 门诊收费 menu, and buttons 4 and 5 follow 药品信息.
                .ToolStripButton1.Enabled = .mzsfToolStripMenuItem.Enabled
                .ToolStripButton2.Enabled = .mzsfToolStripMenuItem.Enabled
                .ToolStripButton3.Enabled = .mzsfToolStripMenuItem.Enabled
                .ToolStripButton4.Enabled = .ypxxToolStripMenuItem.Enabled
                .ToolStripButton5.Enabled = .ypxxToolStripMenuItem.Enabled
            End With
        End If
        cmd.Dispose()
        ' The connection is closed on both paths, before either the failure message or Formadmin
        ' is shown.
        Conn.Close()
        If Not found Then
            MsgBox("用户名或密码错误", MsgBoxStyle.Exclamation, "操作提示")
            ' Only the password is cleared. The username stays, so the user can retype the
            ' password at once.
            PasswordTextBox.Clear()
            PasswordTextBox.Focus()
            Exit Sub
        End If
        ' Hidden, not closed: the other forms read the user and the lock password from its boxes.
        Me.Hide()
        ' Passes the logged-in username to Formsuoding's TextBox1.
        Formsuoding.TextBox1.Text = UsernameTextBox.Text
        Formadmin.ToolStripStatusLabel1.Text = "当前用户：" & UsernameTextBox.Text
        Formadmin.ToolStripStatusLabel3.Text = "登录时间：" & Now
        Formadmin.Show()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        ' Closing the startup form ends the program.
        Me.Close()
    End Sub
End Class

Imports System.IO
Imports 门诊划价收费系统

Public Class SystemTests
    ''' <summary>
    ''' The stored Password value expected for the password 111111. Seeded users are written with it
    ''' directly.
    ''' </summary>
    Private Const Hash111111 As String = "96E79218965EB72C92A549DD5A330112"

    ''' <summary>Answers a file dialog (a modal form under Mono): types the file into its name box and clicks Save/Open.</summary>
    Private Shared Function Choose(ByVal file As String) As Action(Of Form)
        Return Sub(dialog)
                   ' Needs the dialog's focused control to be its name box and its AcceptButton to
                   ' be a Button; otherwise DirectCast throws.
                   dialog.ActiveControl.Text = file
                   DirectCast(dialog.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private Shared Function OpenUsers(ByVal main As Formadmin) As Formyonghu
        main.yongToolStripMenuItem.PerformClick()
        ' Lets pending messages run so the form opened by the menu click has loaded before it is
        ' returned.
        Application.DoEvents()
        Return App.Formyonghu
    End Function

    Private Shared Sub Add(ByVal form As Formyonghu, ByVal name As String, ByVal password As String, ByVal again As String)
        form.TextBox1.Text = name
        form.TextBox2.Text = password
        form.TextBox3.Text = again
        form.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub AUserIsAddedOnceBothPasswordsAgree()
        Run(Sub()
                Dim form As Formyonghu = OpenUsers(LoggedIn())
                ' Passwords that differ are refused with one message, and the list still holds
                ' only admin.
                Add(form, "user1", "111111", "111112")
                Assert.Equal({"两次密码不一致"}, Messages)
                Assert.Equal(1, form.DataGridView1.RowCount)

                Add(form, "user1", "111111", "111111")
                ' The table stores the hash, not the typed text. The list shows both names, masks
                ' every password as ******, and clears the name box after adding.
                Assert.Equal(Hash111111, Scalar("select Password from 用户管理 where Name='user1'"))
                Assert.Equal({"admin", "user1"}, form.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value))
                Assert.All(form.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.Equal("******", r.Cells(1).Value))
                Assert.Equal("", form.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ADuplicateOrTheLoggedInUserIsRefusedAndAnotherUserIsDeleted()
        Run(Sub()
                Execute("insert into 用户管理(Name,Password) values('user1',?)", Hash111111)
                Dim form As Formyonghu = OpenUsers(LoggedIn())
                ' 'ADMIN' is refused as a duplicate of admin, so names are compared without regard
                ' to case.
                Add(form, "ADMIN", "1", "1")
                form.DataGridView1.CurrentCell = form.DataGridView1(0, 0)
                ' Row 0 is admin, the logged-in user, so its deletion is refused before any
                ' confirmation is asked.
                form.Button2.PerformClick()
                form.DataGridView1.CurrentCell = form.DataGridView1(0, 1)
                ' The queued Cancel answers the first confirmation, so user1 survives it and the
                ' count stays 2.
                Answers.Enqueue(DialogResult.Cancel)
                form.Button2.PerformClick()
                Assert.Equal(2, Scalar("select count(*) from 用户管理"))
                ' F3 deletes the current row, which is still user1. This second confirmation is
                ' not cancelled, so user1 leaves both the table and the list.
                Key(form, Keys.F3)

                Assert.Equal({"用户名ADMIN 已经存在", "不能删除当前登录的用户", "确认要删除?", "确认要删除?"}, Messages)
                Assert.Equal({"admin"}, Query("select Name from 用户管理").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
                Assert.Equal(1, form.DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub ThePasswordChangesInFormyonghuxgAfterTheRightOldPassword()
        Run(Sub()
                Execute("insert into 用户管理(Name,Password) values('user1',?)", Hash111111)
                Dim form As Formyonghu = OpenUsers(LoggedIn())
                form.DataGridView1.CurrentCell = form.DataGridView1(0, 1)
                ' Button3 opens the edit window for the user in the current row.
                form.Button3.PerformClick()
                Dim change As Formyonghuxg = App.Formyonghuxg
                Assert.Equal("user1", change.TextBox1.Text)

                change.TextBox2.Text = "wrong"
                change.TextBox3.Text = "123456"
                change.TextBox4.Text = "123456"
                ' A wrong old password is refused, and the stored hash stays as seeded.
                change.Button1.PerformClick()
                Assert.Equal({"输入的原密码不正确"}, Messages)
                Assert.Equal(Hash111111, Scalar("select Password from 用户管理 where Name='user1'"))

                change.TextBox2.Text = "111111"
                change.TextBox3.Text = "123456"
                change.TextBox4.Text = "123456"
                change.Button1.PerformClick()
                ' With the right old password the stored value changes. The list keeps user1 as
                ' the current row with its password masked, and user1 can then log in with the new
                ' password.
                Assert.Equal("E1DB6F0379E148A24BE84916D1457BD0", Scalar("select Password from 用户管理 where Name='user1'"))
                Assert.Equal(1, form.DataGridView1.CurrentRow.Index)
                Assert.Equal("******", form.DataGridView1(1, 1).Value)
                LoggedIn("user1", "123456")
                Assert.True(App.Formadmin.Visible)
                Assert.False(App.Formlogin.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheUserListClosesItsEditWindow()
        Run(Sub()
                Dim form As Formyonghu = OpenUsers(LoggedIn())
                ' The edit window is opened without choosing a row. Escape on the list must hide
                ' the edit window too.
                form.Button3.PerformClick()
                Dim change As Formyonghuxg = App.Formyonghuxg
                Key(form, Keys.Escape)
                Assert.False(change.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub PermissionsTakeEffectAtTheNextLogin()
        Run(Sub()
                Execute("insert into 用户管理(Name,Password) values('user1',?)", Hash111111)
                Dim main As Formadmin = LoggedIn()
                main.quanToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim form As Formquanxian = App.Formquanxian
                form.ComboBox1.SelectedItem = "user1"
                ' A new user starts with these boxes checked. After they are unchecked and saved,
                ' the row holds 0 for 门诊收费 and 基本设置.
                Assert.True(form.CheckBox1.Checked AndAlso form.CheckBox4.Checked)
                form.CheckBox1.Checked = False
                form.CheckBox4.Checked = False
                form.Button1.PerformClick()
                form.Close()

                Assert.Equal({0, 1, 1, 0, 1}, Query("select 门诊收费,药品信息,统计报表,基本设置,系统管理 from 用户管理 where Name='user1'").Rows(0).ItemArray.Select(Function(v) CInt(v)))
                ' The running admin session keeps its menus, because the change applies only when
                ' user1 logs in.
                Assert.True(main.mzsfToolStripMenuItem.Enabled AndAlso main.jbszToolStripMenuItem.Enabled)

                LoggedIn("user1", "111111")
                Dim menus = {main.mzsfToolStripMenuItem, main.ypxxToolStripMenuItem, main.sjbbToolStripMenuItem, main.jbszToolStripMenuItem, main.xtglToolStripMenuItem}
                Dim buttons = {main.ToolStripButton1, main.ToolStripButton2, main.ToolStripButton3, main.ToolStripButton4, main.ToolStripButton5}
                Assert.Equal({False, True, True, False, True}, menus.Select(Function(m) m.Enabled))
                ' The menus follow the five flags. The first three toolbar buttons are off even
                ' though 药品信息 and 统计报表 are allowed.
                Assert.Equal({False, False, False, True, True}, buttons.Select(Function(b) b.Enabled))
                For Each key As Keys In {Keys.F2, Keys.F3, Keys.F4, Keys.F5, Keys.F6}
                    Desk.Key(main, key)
                Next
                ' Of the shortcut keys F2 to F6 pressed as user1, only two open a child window.
                Assert.Equal({"Formyprk", "Formypyj"}, main.MdiChildren.Select(Function(f) f.Name).OrderBy(Function(n) n))

                LoggedIn()
                ' Logging in as admin again turns every menu and button back on.
                Assert.True(menus.All(Function(m) m.Enabled) AndAlso buttons.All(Function(b) b.Enabled))
            End Sub)
    End Sub

    <Fact>
    Public Sub PermissionsNeedAUserAndKeepTheOwnSystemMenu()
        Run(Sub()
                ' The form is shown before the login. Clicking Button1 with no user chosen asks
                ' for one.
                Dim form As Formquanxian = Shown(App.Formquanxian)
                LoggedIn()
                form.Button1.PerformClick()
                form.ComboBox1.SelectedItem = "admin"
                form.CheckBox5.Checked = False
                ' Clearing CheckBox5 for the logged-in admin is refused: the box is checked again
                ' and the table keeps 1.
                form.Button1.PerformClick()

                Assert.Equal({"请选择用户", "不能取消当前登录用户的系统管理权限"}, Messages)
                Assert.True(form.CheckBox5.Checked)
                Assert.Equal(1, Scalar("select 系统管理 from 用户管理 where Name='admin'"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARestoreBringsBackTheBackupAndAMissingFileIsRefused()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                Dim backup As String = Path.Combine(Folder, "backup.accdb")
                ' File.Delete does nothing when the file is absent, so the backup file is always
                ' written by this run.
                File.Delete(backup)
                main.backToolStripMenuItem.PerformClick()
                Application.DoEvents()
                OnDialog = Choose(backup)
                App.Formback.Button1.PerformClick()
                Assert.Equal({"数据备份成功"}, Messages)
                ' The backup must be a byte-for-byte copy of the database file.
                Assert.Equal(File.ReadAllBytes(Path.Combine(Folder, "menzhen.accdb")), File.ReadAllBytes(backup))

                Dim users As Formyonghu = OpenUsers(main)
                ' user1 is added after the backup, so a successful restore must remove it.
                Add(users, "user1", "111111", "111111")
                main.huanyToolStripMenuItem.PerformClick()
                Application.DoEvents()
                ' Messages are cleared so that only the restore's messages are checked.
                Messages.Clear()
                OnDialog = Choose(Path.Combine(Folder, "missing.accdb"))
                App.Formhuifu.Button1.PerformClick()
                Assert.Single(Messages)
                ' A missing file gives one message naming it. The user list stays open and user1
                ' stays in the table.
                Assert.Contains("missing.accdb", Messages(0))
                Assert.True(users.Visible)
                Assert.Equal(1, Scalar("select count(*) from 用户管理 where Name='user1'"))

                Messages.Clear()
                OnDialog = Choose(backup)
                App.Formhuifu.Button1.PerformClick()
                ' The restore asks for confirmation first. It then closes and disposes the open
                ' user list while the restore window stays open, and the table is back to admin
                ' only.
                Assert.Equal({"还原将覆盖当前的全部数据，确认要还原?", "数据还原成功"}, Messages)
                Assert.True(users.IsDisposed)
                Assert.True(App.Formhuifu.Visible)
                Assert.Equal(0, Scalar("select count(*) from 用户管理 where Name='user1'"))
                Assert.Equal(1, OpenUsers(main).DataGridView1.RowCount)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheAboutWindowShowsNameVersionAndContact()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                main.ruanToolStripMenuItem.PerformClick()
                Application.DoEvents()
                Dim about As Formguanyu = App.Formguanyu
                Assert.True(about.Visible)
                Assert.Equal("门诊划价收费系统", about.Label1.Text)
                Assert.Equal("版本：1.0.0", about.Label2.Text)
                Assert.Contains("咨询电话", about.Label3.Text)
                ' Escape closes the about window.
                Key(about, Keys.Escape)
                Assert.False(about.Visible)
            End Sub)
    End Sub
End Class

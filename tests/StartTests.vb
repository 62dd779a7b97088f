Imports 门诊划价收费系统

Public Class StartTests
    <Fact>
    Public Sub AdminLogsInToTheMainWindow()
        ' Logging in as admin must hide the login form and show the main window. It must also put
        ' the user name and the current year into the status strip, and fill the lock screen's
        ' name box with the user.
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                Assert.True(main.Visible)
                Assert.False(App.Formlogin.Visible)
                Assert.Contains("admin", main.ToolStripStatusLabel1.Text)
                Assert.Contains(Today.Year.ToString(), main.ToolStripStatusLabel3.Text)
                Assert.Equal("admin", App.Formsuoding.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordOrAnUnknownUserIsRefused()
        ' Three refusals in turn: a mistyped password (which also empties the password box), an
        ' unknown name and an empty name. Their messages are checked together in that order, and
        ' the main window must never appear.
        Run(Sub()
                LoggedIn("admin", "admim")
                Assert.Equal("", App.Formlogin.PasswordTextBox.Text)
                LoggedIn("nobody", "admin")
                LoggedIn("", "admin")
                Assert.Equal({"用户名或密码错误", "用户名或密码错误", "请输入用户名"}, Messages)
                Assert.True(App.Formlogin.Visible)
                Assert.False(App.Formadmin.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLockScreenTakesTheLoginPassword()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                Dim locked As Boolean
                ' The lock screen is modal, so the handler does its work while the screen is open.
                ' It records that the main window was hidden, fails once with a wrong password,
                ' then unlocks with the login password.
                OnDialog = Sub(lock)
                               Dim screen = DirectCast(lock, Formsuoding)
                               locked = Not main.Visible
                               screen.TextBox2.Text = "wrong"
                               screen.Button1.PerformClick()
                               screen.TextBox2.Text = "admin"
                               screen.Button1.PerformClick()
                           End Sub
                main.ToolStripButton7.PerformClick()
                Assert.True(locked)
                Assert.Equal({"密码错误，请重新输入"}, Messages)
                Assert.True(main.Visible)
            End Sub)
    End Sub
End Class

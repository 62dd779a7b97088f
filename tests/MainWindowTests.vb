Imports System.IO
Imports 门诊划价收费系统

Public Class MainWindowTests
    ''' <summary>Puts a script of the given name on PATH that records its arguments.</summary>
    Private Shared Function Recorder(ByVal name As String) As String
        ' The scripts live in a temp folder placed at the front of PATH, so the program finds them
        ' by name in place of the real commands. chmod is run because WriteAllText does not set
        ' the execute bit.
        Dim bin As String = Path.Combine(Path.GetTempPath(), "desk-bin")
        Dim log As String = Path.Combine(bin, name & ".log")
        Directory.CreateDirectory(bin)
        ' Deleting the old log makes Recorded wait for this run's output, not an earlier one.
        File.Delete(log)
        File.WriteAllText(Path.Combine(bin, name), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, name)).WaitForExit()
        ' The StartsWith check stops repeated calls from prefixing the folder again. The ":"
        ' separator is the Unix PATH form.
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(bin) Then
            Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        Return log
    End Function

    Private Shared Function Recorded(ByVal log As String) As String
        ' The program starts the process without waiting for it, so the log is polled 50 times at
        ' 100 ms, about 5 s in all. Nothing is returned if no log appears.
        For i As Integer = 1 To 50
            If File.Exists(log) Then Return File.ReadAllText(log).Trim()
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub EveryMenuOpensItsScreen()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                ' Each menu item is paired with the default instance it must show. The Func defers
                ' reading the instance until after the click.
                Dim screens As New Dictionary(Of ToolStripMenuItem, Func(Of Form)) From {
                    {main.huaToolStripMenuItem, Function() App.Formhuajiasf}, {main.ToolStripMenuItem1, Function() App.Formyucundanju},
                    {main.buToolStripMenuItem, Function() App.Formfapiaobuda}, {main.jiToolStripMenuItem, Function() App.Formjizhanhuikuan},
                    {main.piaoToolStripMenuItem, Function() App.Formtuipiao}, {main.jiaoToolStripMenuItem, Function() App.Formshuofeijb},
                    {main.ruToolStripMenuItem, Function() App.Formyprk}, {main.tiaoToolStripMenuItem, Function() App.Formyptj},
                    {main.yuToolStripMenuItem, Function() App.Formypyj}, {main.ToolStripMenuItem2, Function() App.Formcaigoujh},
                    {main.tuiToolStripMenuItem, Function() App.Formyptk}, {main.huiToolStripMenuItem, Function() App.Formkucunhzb},
                    {main.mingToolStripMenuItem, Function() App.Formkucunmxb}, {main.panToolStripMenuItem, Function() App.Formkucunpdb},
                    {main.shouToolStripMenuItem, Function() App.Formshoufeigzb}, {main.kezToolStripMenuItem, Function() App.Formkeshihz},
                    {main.yizToolStripMenuItem, Function() App.Formyishenghz}, {main.kemToolStripMenuItem, Function() App.Formkeshimx},
                    {main.yimToolStripMenuItem, Function() App.Formyishengmx}, {main.huanmToolStripMenuItem, Function() App.Formchaxunjl},
                    {main.rumToolStripMenuItem, Function() App.Formrukumx}, {main.tiaokToolStripMenuItem, Function() App.Formtiaojiayk},
                    {main.lirunToolStripMenuItem, Function() App.Formlirunb}, {main.keToolStripMenuItem, Function() App.Formkeshiset},
                    {main.yiToolStripMenuItem, Function() App.Formyishengset}, {main.gongToolStripMenuItem, Function() App.Formgongyingset},
                    {main.xiangToolStripMenuItem, Function() App.Formxiangmulxset}, {main.jilToolStripMenuItem, Function() App.Formjiliangdwset},
                    {main.ypToolStripMenuItem, Function() App.Formxiangmuzd}, {main.yongToolStripMenuItem, Function() App.Formyonghu},
                    {main.quanToolStripMenuItem, Function() App.Formquanxian}, {main.backToolStripMenuItem, Function() App.Formback},
                    {main.huanyToolStripMenuItem, Function() App.Formhuifu}, {main.ruanToolStripMenuItem, Function() App.Formguanyu}}
                For Each screen In screens
                    screen.Key.PerformClick()
                    Application.DoEvents()
                    Dim form As Form = screen.Value.Invoke()
                    ' The item's text names the failing entry when a screen does not open as an
                    ' MDI child of the main window.
                    Assert.True(form.Visible AndAlso form.MdiParent Is main, screen.Key.Text)
                    ' Closing each screen before the next click keeps every check down to one
                    ' fresh child.
                    form.Close()
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub FunctionKeysOpenTheToolbarScreens()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                Key(main, Keys.F2)
                Key(main, Keys.F3)
                Key(main, Keys.F4)
                Key(main, Keys.F5)
                Key(main, Keys.F6)
                ' Sorting by position in the expected list makes the comparison independent of the
                ' order MdiChildren returns.
                Assert.Equal({"Formhuajiasf", "Formyucundanju", "Formshuofeijb", "Formyprk", "Formypyj"},
                             main.MdiChildren.Select(Function(f) f.Name).OrderBy(Function(n) Array.IndexOf({"Formhuajiasf", "Formyucundanju", "Formshuofeijb", "Formyprk", "Formypyj"}, n)))
            End Sub)
    End Sub

    <Fact>
    Public Sub CalculatorAndUpdateCheckStartTheirPrograms()
        Run(Sub()
                Dim calculator As String = Recorder("CALC.EXE")
                Dim opener As String = Recorder("xdg-open")
                Dim main As Formadmin = LoggedIn()
                main.ToolStripButton6.PerformClick()
                main.updataToolStripMenuItem.PerformClick()
                ' echo with no arguments still writes a newline, so the log exists, and trimmed to
                ' "" it shows the calculator was started with no arguments.
                Assert.Equal("", Recorded(calculator))
                ' The update item is expected to hand its address to xdg-open as the only
                ' argument.
                Assert.Equal("http://www.vendor.example", Recorded(opener))
            End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndTheLayoutsArrangeTheWindows()
        Run(Sub()
                Dim main As Formadmin = LoggedIn()
                ' Cancel answers the toolbar button's prompt, and No answers the one from Close.
                ' The two prompts differ only in an ASCII versus a full-width question mark, so
                ' both texts are expected.
                Answers.Enqueue(DialogResult.Cancel)
                main.ToolStripButton8.PerformClick()
                Answers.Enqueue(DialogResult.No)
                main.Close()
                Assert.Equal({"是否退出?", "是否退出？"}, Messages)
                Assert.True(main.Visible)

                main.piaoToolStripMenuItem.PerformClick()
                main.buToolStripMenuItem.PerformClick()
                main.chuiToolStripMenuItem.PerformClick()
                ' After the first layout the two children sit at different Left positions. After
                ' the second, at different Top. The third layout still leaves both open.
                Assert.NotEqual(App.Formtuipiao.Left, App.Formfapiaobuda.Left)
                main.shuiToolStripMenuItem.PerformClick()
                Assert.NotEqual(App.Formtuipiao.Top, App.Formfapiaobuda.Top)
                main.cengToolStripMenuItem.PerformClick()
                Assert.Equal(2, main.MdiChildren.Length)
            End Sub)
    End Sub
End Class
